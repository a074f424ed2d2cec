Option Explicit On

Imports System.Data.SQLite

''' <summary>
''' Each method opens its own connection to the database file named by g_strDBN and closes it before
''' returning, so no connection is held between calls.
''' </summary>
Public Class clsGetDataSQLite
  'SQLite用'
  Dim m_cn As SQLiteConnection
  Dim m_tr As SQLiteTransaction
  Dim m_cmd As SQLiteCommand

  'DataSet作成'
  Public Function gfnc_lngDataCNT(ByVal strSQL As String) As Long
    'SQLiteコネクトオブジェクト'
    Dim sqlcn As New SQLiteConnection("Version=3;Data Source=" & g_strDBN & ";New=True;Compress=True;")
    'SQLiteコマンドオブジェクト'
    Dim sqlcm As SQLiteCommand
    'SQLiteデータアダプター'
    Dim da As SQLiteDataAdapter '※データセットに取り込むために必要'
    'データセット'
    Dim ods As New DataSet  '※データアダプタをフィルするために必要'

    'コネクトオブジェクトオープン'
    sqlcn.Open()

    'コマンドオブジェクトにSQL接続'
    sqlcm = New SQLiteCommand(strSQL, sqlcn)

    'データアダプタオブジェクトにSQL接続（データアダプタにデータ取込）'
    da = New SQLiteDataAdapter(sqlcm)

    Try
      'データセットオブジェクトにデータアダプタオブジェクトからデータを取込'
      da.Fill(ods)

      Try
        gfnc_lngDataCNT = ods.Tables(0).Rows.Count
      Catch ex As Exception
        ' -9 means the fill ran but returned no table; if the fill itself fails, a message box is
        ' shown and the function returns 0.
        gfnc_lngDataCNT = -9
      End Try
    Catch ex As Exception
      MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "MySQL システムエラーメッセージ")
    End Try

    'コネクトオブジェクトクローズ'
    sqlcn.Close()

  End Function

  ''' <summary>
  ''' If the fill fails, the returned DataSet has no tables, so reading Tables(0) throws; check
  ''' blnSuccess to tell a failed query from an empty result.
  ''' </summary>
  Public Function gfnc_odsGetData(ByVal strSQL As String, Optional ByRef blnSuccess As Boolean = False) As DataSet
    'SQLiteコネクトオブジェクト'
    Dim sqlcn As New SQLiteConnection("Version=3;Data Source=" & g_strDBN & ";New=True;Compress=True;")
    'SQLiteコマンドオブジェクト'
    Dim sqlcm As SQLiteCommand
    'SQLiteデータアダプター'
    Dim da As SQLiteDataAdapter '※データセットに取り込むために必要'
    'データセット'
    Dim ods As New DataSet  '※データアダプタをフィルするために必要'

    'コネクトオブジェクトオープン'
    sqlcn.Open()

    'コマンドオブジェクトにSQL接続'
    sqlcm = New SQLiteCommand(strSQL, sqlcn)

    'データアダプタオブジェクトにSQL接続（データアダプタにデータ取込）'
    da = New SQLiteDataAdapter(sqlcm)

    Try
      'データセットオブジェクトにデータアダプタオブジェクトからデータを取込'
      da.Fill(ods)

      '成功フラグをON'
      blnSuccess = True
    Catch ex As Exception
      MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "MySQL システムエラーメッセージ")

      '成功フラグをOFF'
      blnSuccess = False
    End Try

    'コネクトオブジェクトクローズ'
    sqlcn.Close()

    'データセットをリターン'
    Return ods

  End Function

  ''' <summary>
  ''' Runs one statement in its own transaction and rolls it back on error; failures raise a message
  ''' box, and blnSuccess tells the caller whether the statement was committed.
  ''' </summary>
  Public Sub gsub_repSQLite(ByVal strSQL As String, Optional ByRef blnSuccess As Boolean = False)
    '成功フラグをOFF'
    blnSuccess = False
    'コネクトオブジェクト'
    Using cn As New SQLiteConnection("Version=3;Data Source=" & g_strDBN & ";New=True;Compress=True;")
      Try
        'コネクトオブジェクトオープン'
        cn.Open()
        'トランザクションオブジェクト'
        Using tr As SQLiteTransaction = cn.BeginTransaction()
          Try
            Using cmd As New SQLiteCommand(strSQL, cn)
              cmd.Transaction = tr
              cmd.ExecuteNonQuery()
            End Using
            '成功時コミット'
            tr.Commit()
            '成功フラグをON'
            blnSuccess = True
          Catch ex As Exception
            MsgBox(ex.Message.ToString)
            tr.Rollback()
          Finally
          End Try
        End Using
      Catch ex As Exception
        MsgBox(ex.Message.ToString)
      Finally
        Try
          'コネクトオブジェクトクローズ'
          cn.Close()
        Catch ex As Exception
          MsgBox(ex.Message.ToString)
        End Try
      End Try
    End Using
  End Sub

End Class
