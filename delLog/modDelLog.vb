''' <summary>
''' The database path shared by frmDelLog and clsGetDataSQLite; frmDelLog_Load sets it.
''' </summary>
Module modDelLog
    Public g_strDBN As String
End Module
