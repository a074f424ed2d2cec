''' <summary>
''' The database path shared by frmDelLog and clsGetDataSQLite; Form1_Load sets it.
''' </summary>
Module modDelLog
    Public g_strDBN As String
End Module
