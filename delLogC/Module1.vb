' Deletes old files from the folders listed in the DELLOG table of delLog.db, which sits in the
' program's own folder. Main first claims the ACTIVEFLG lock row, then reads the DELLOG rows in
' path order and passes each one to msub_delLog. That routine works out a cutoff time, walks the
' matching files with Dir and removes older ones through DeleteFile. Errors are appended to
' delLogC_Error.log in the current directory as shift-jis. The lock row is removed after the
' deletion pass, but not on the early exits before it.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.IO

Module Module1
  ''' <summary>
  ''' Holds the last row index (Rows.Count - 1), so an empty DELLOG table gives -1 and the loop runs
  ''' zero times.
  ''' </summary>
  Private m_intValueCNT As Integer
  Private Const mcst_strProgramName As String = "ログ削除処理"
  ''' <summary>
  ''' clsGetDataSQLite builds every connection string from this path, so it must be set before any
  ''' database call.
  ''' </summary>
  Public g_strDBN As String

  ''' <summary>
  ''' ACTIVEFLG is used as a run lock: any row means a job is running. This program inserts its own
  ''' name before deleting files and removes it at the end.
  ''' </summary>
  Sub Main()
    Dim ods As System.Data.DataSet      'データバインドオブジェクト'
    Dim i As Integer              'ループカウンタ'
    Dim strPath As String = ""    '対象パス'
    Dim intValue As Integer       '対象時点'
    Dim intUnit As Integer        '単位'
    Dim strWild As String = ""    'ワイルドカード'
    Dim clsSQLite As New clsGetDataSQLite             'SQLite動作DLL'
    Dim clsLog As New clsPutLog               'ログファイルオブジェクト'
    Dim blnSuccess As Boolean     'ロック行登録成否'

    '----------------------------------------------------'
    'エラーログ生成'
    '----------------------------------------------------'
    Dim strErrLOG As String = ""

    '肩固定設定'
    g_strDBN = My.Application.Info.DirectoryPath & "\delLog.db"

    ' gfnc_odsGetData opens its connection outside its own Try, so an open failure lands in the
    ' outer Catch. A failed fill shows a message box and returns a DataSet with no tables, so
    ' Tables(0) then throws into the inner Catch.
    Try
      'アクティブフラグのS+E'
      ods = clsSQLite.gfnc_odsGetData("SELECT PROGRAMNAME FROM ACTIVEFLG")
      Try
        ' Any row counts as busy; only an empty table goes on to the insert.
        If ods.Tables(0).Rows.Count >= 1 Then
          ' Only the first row's name is examined.
          Dim strPGNAME As String = ods.Tables(0).Rows(0).Item(0).ToString.Trim
          ' A first row holding this program's name is logged as a duplicate start, and any other
          ' name as another job at work; both cases stop the run.
          If strPGNAME = mcst_strProgramName Then
            strErrLOG = strErrLOG & "■ " & Format(Now, "yyyy/MM/dd HH:mm:ss") & " =================================" & ControlChars.NewLine
            strErrLOG = strErrLOG & " 重複起動につき処理中断" & ControlChars.NewLine & ControlChars.NewLine
            clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
          Else
            strErrLOG = strErrLOG & "■ " & Format(Now, "yyyy/MM/dd HH:mm:ss") & " =================================" & ControlChars.NewLine
            strErrLOG = strErrLOG & " 他の作業中につき処理中断" & ControlChars.NewLine & ControlChars.NewLine
            clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
          End If
          Exit Sub
        Else
          clsSQLite.gsub_repSQLite("INSERT INTO ACTIVEFLG VALUES ('" & mcst_strProgramName & "')", blnSuccess)
          ' A failed insert has been shown already; without the lock row nothing is deleted.
          If Not blnSuccess Then
            Exit Sub
          End If
        End If
      Catch ex As Exception
        ' An error here is logged and stops the run, as the lock row has not been inserted.
        strErrLOG = strErrLOG & "■ " & Format(Now, "yyyy/MM/dd HH:mm:ss") & " =================================" & ControlChars.NewLine
        strErrLOG = strErrLOG & ex.Message.ToString & ControlChars.NewLine & ControlChars.NewLine
        clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
        Exit Sub
      End Try
    Catch ex As Exception
      strErrLOG = strErrLOG & "■ " & Format(Now, "yyyy/MM/dd HH:mm:ss") & " =================================" & ControlChars.NewLine
      strErrLOG = strErrLOG & ex.Message.ToString & ControlChars.NewLine & ControlChars.NewLine
      clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
      Exit Sub
    End Try

    ' An exception here ends the loop at that row, so later DELLOG rows are skipped, yet the lock
    ' row is still removed below.
    Try
      'データ取込'
      ods = clsSQLite.gfnc_odsGetData(mfnc_sqlGetData)

      m_intValueCNT = ods.Tables(0).Rows.Count - 1

      For i = 0 To m_intValueCNT
        'パス取込'
        strPath = ods.Tables(0).Rows(i).Item(0).ToString
        ' A non-numeric INTERVAL or UNIT makes CType throw, which stops the whole loop.
        intValue = CType(ods.Tables(0).Rows(i).Item(1).ToString, Integer)
        intUnit = CType(ods.Tables(0).Rows(i).Item(2).ToString, Integer)
        strWild = ods.Tables(0).Rows(i).Item(3).ToString

        ' Errors inside msub_delLog are caught and logged there, so one bad folder does not stop
        ' the following rows.
        msub_delLog(strPath, intValue, intUnit, strWild)
      Next i
    Catch ex As Exception
      strErrLOG = strErrLOG & "■ " & Format(Now, "yyyy/MM/dd HH:mm:ss") & " =================================" & ControlChars.NewLine
      strErrLOG = strErrLOG & ex.Message.ToString & ControlChars.NewLine & ControlChars.NewLine
      clsLog.gsub_addLog(".\delLogC_Error.log", strErrLOG, "shift-jis")
    End Try
    ' This runs whatever the deletion pass did. If it fails, the row stays and every later run
    ' stops as busy.
    clsSQLite.gsub_repSQLite("DELETE FROM ACTIVEFLG WHERE PROGRAMNAME = '" & mcst_strProgramName & "'")
  End Sub
  'データ取得SQL'
  Private Function mfnc_sqlGetData() As String
    Dim strRetSQL As String = ""

    strRetSQL = strRetSQL & "SELECT   D.PATH" & ControlChars.NewLine
    strRetSQL = strRetSQL & "        ,D.INTERVAL" & ControlChars.NewLine
    strRetSQL = strRetSQL & "        ,D.UNIT" & ControlChars.NewLine
    strRetSQL = strRetSQL & "        ,D.WILDCARD" & ControlChars.NewLine
    strRetSQL = strRetSQL & "FROM     DELLOG D" & ControlChars.NewLine
    strRetSQL = strRetSQL & "ORDER BY D.PATH"

    mfnc_sqlGetData = strRetSQL
  End Function

  '--------------------------------------------------------------------'
  'ログ削除処理'
  '--------------------------------------------------------------------'
  Private Sub msub_delLog(ByVal strPath As String, _
                          ByVal intValue As Integer, _
                          ByVal intUnit As Integer, _
                          ByVal strWild As String)
    Dim intDate As DateInterval
    Dim clsLog As New clsPutLog       'ログファイルオブジェクト'
    Dim strTarget As String
    Dim strLOG As String = ""
    Dim strNowDay As String
    Dim strFileLastWriteDay As String

    Try
      '対象時点取得'
      Select Case intUnit
        Case 0
          intDate = DateInterval.Minute
        Case 1
          intDate = DateInterval.Hour
        Case 2
          intDate = DateInterval.Day
        Case 3
          intDate = DateInterval.Day
        Case 4
          intDate = DateInterval.Month
        Case 5
          intDate = DateInterval.Year
      End Select

      ' Unit 3 counts weeks through days, so INTERVAL 2 with UNIT 3 becomes 14 days.
      If intUnit = 3 Then
        intValue = intValue * 7
      End If

      '日付属性設定'
      strNowDay = Format(DateAdd(intDate, intValue * -1, Now), "yyyy/MM/dd HH:mm:ss")

      '対象ファイル取込'
      strTarget = Dir(strPath & "\" & strWild, FileAttribute.Normal)
      Do Until strTarget = ""
        strFileLastWriteDay = Format(File.GetLastWriteTime(strPath & "\" & strTarget), "yyyy/MM/dd HH:mm:ss")
        ' The fixed-width, zero-padded format makes string order match time order to the second. A
        ' file written in the same second as the cutoff compares equal and is kept.
        If strFileLastWriteDay < strNowDay Then
          DeleteFile(strPath & "\" & strTarget)
        End If
        strTarget = Dir()
      Loop
    Catch ex As Exception
      strLOG = strLOG & "■ " & Format(Now, "yyyy/MM/dd HH:mm:ss") & " =================================" & ControlChars.NewLine
      strLOG = strLOG & ex.Message.ToString & ControlChars.NewLine & ControlChars.NewLine
      clsLog.gsub_addLog(".\delLogC_Error.log", strLOG, "shift-jis")
    End Try
  End Sub

  ''' <summary>
  ''' A path that no longer exists is skipped silently.
  ''' </summary>
  Public Sub DeleteFile(ByVal stFilePath As String)

    Dim fi As New FileInfo(stFilePath)

    If fi.Exists Then
      ' 読み取り専用属性がある時は、読み取り専用属性を解除する
      If (fi.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
        ' FileInfo.Delete fails on a read-only file, so the attribute is cleared first. Setting
        ' Normal also drops every other attribute.
        fi.Attributes = FileAttributes.Normal
      End If
      fi.Delete()
    End If

  End Sub

End Module
