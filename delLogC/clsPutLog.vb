' Reads, overwrites or appends to a text log file using an encoding chosen by name, which defaults
' to Shift-JIS. The three methods share no state: each one opens the file, does its work and
' closes the file on its own. Every failure is caught at the level where it happens and shown in a
' critical message box titled with mcst_strProgramName. Nothing is rethrown, so callers get no
' return value or exception that tells them a call failed.
Imports System.IO

Public Class clsPutLog
#Region "定数(Constants)"
    Const mcst_strProgramName As String = "ログ入出力"
#End Region

#Region "パブリックメソッド(Public Function)"
    'ログから文字を取得する関数'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能    ：ログから文字列を取得する
    '引数    ：strFileName As String       ファイル名
    '          strEncoding As String       エンコーディング
    '戻り値  ：文字列
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function gfnc_strLog(ByVal strFileName As String _
                              , Optional ByVal strEncoding As String = "shift-jis" _
                               ) As String
        ' Stays empty unless a read succeeds. The caller gets "" for a missing file, an unreadable
        ' file, an empty file or a bad encoding name, and cannot tell these cases apart.
        Dim strPutLog As String = ""

        Try
            ' If GetEncoding rejects strEncoding, control jumps to this block's handler and the
            ' file is never opened.
            Try
                'Encode取得
                Dim objCd As System.Text.Encoding = System.Text.Encoding.GetEncoding(strEncoding)
                Dim objStreamReader As StreamReader

                Try
                    ' The constructor throws for a missing file or an inaccessible path; the
                    ' handler below shows the error and the function still returns "".
                    objStreamReader = New StreamReader(strFileName, objCd)
                    ' Peek returns -1 when the file has no characters, so ReadToEnd is skipped and
                    ' strPutLog stays "".
                    Try
                        '記録がなかった場合の処理
                        If (objStreamReader.Peek() <> -1) Then
                            strPutLog = objStreamReader.ReadToEnd()
                        End If
                    Catch ex As Exception
                        ' A read error is reported here, and execution then falls through, so the
                        ' reader is still closed on the next step.
                        MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                    End Try
                    'ストリームを閉じる
                    objStreamReader.Close()
                Catch ex As Exception
                    MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                Finally
                    objStreamReader = Nothing
                End Try

            Catch ex As Exception
                MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
        End Try

        ' Holds the whole file text, or "" on an empty file or any failure.
        gfnc_strLog = strPutLog

    End Function

    'ログに記入する関数'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能    ：ログに記入する
    '引数    ：strFileName As String       ファイル名
    '          strLog As String            ログ内容
    '          strEncoding As String       エンコーディング
    '戻り値  ：なし
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub gsub_putLog(ByVal strFileName As String _
                          , ByVal strLog As String _
                          , Optional ByVal strEncoding As String = "shift-jis" _
                           )
        ' Replaces the file's contents; gsub_addLog is the variant that keeps them.
        Try
            Try
                Dim objCd As System.Text.Encoding
                ' FileMode.Create creates the file or truncates it before the encoding is looked
                ' up, so a rejected encoding name still leaves the target file empty.
                Dim objFileStream As Stream = New FileStream(strFileName, FileMode.Create)
                Try
                    'Encode取得
                    objCd = System.Text.Encoding.GetEncoding(strEncoding)
                    Try
                        ' Failures are caught at four levels, each by its own handler: writing,
                        ' creating the writer, looking up the encoding and opening the file.
                        Dim objStreamWriter As StreamWriter = New StreamWriter(objFileStream, objCd)
                        Try
                            ' strLog is written exactly as given, with no line break added, so
                            ' afterwards the file holds only this text.
                            objStreamWriter.Write(strLog)
                        Catch ex As Exception
                            MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                        Finally
                            ' Closing the writer flushes the buffered text to disk and also closes
                            ' objFileStream.
                            objStreamWriter.Close()
                        End Try
                    Catch ex As Exception
                        MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                    Finally
                        objCd = Nothing
                    End Try
                Catch ex As Exception
                    MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                Finally
                    ' The writer has closed it already, unless the encoding lookup failed first.
                    objFileStream.Close()
                    objFileStream = Nothing
                End Try
            Catch ex As Exception
                MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
        End Try

    End Sub

    'ログに追記する関数'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能    ：ログに追記する
    '引数    ：strFileName As String       ファイル名
    '          strLog As String            ログ内容
    '          strEncoding As String       エンコーディング
    '戻り値  ：なし
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub gsub_addLog(ByVal strFileName As String _
                          , ByVal strLog As String _
                          , Optional ByVal strEncoding As String = "shift-jis" _
                           )
        Try
            Try
                'Encode取得
                Dim objCd As System.Text.Encoding = System.Text.Encoding.GetEncoding(strEncoding)
                Try
                    ' The True argument selects append mode, which keeps existing contents and
                    ' creates the file if it does not exist.
                    Dim objStreamWriter As StreamWriter = New StreamWriter(strFileName, True, objCd)
                    Try
                        ' Write adds no line break, so text from successive calls runs together
                        ' unless each strLog ends with its own newline.
                        objStreamWriter.Write(strLog)
                    Catch ex As Exception
                        MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                    Finally
                        ' Closing flushes the appended text; if the writer's constructor threw
                        ' instead, this block is skipped and the handler below shows the error.
                        objStreamWriter.Close()
                    End Try
                Catch ex As Exception
                    MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
                Finally
                    objCd = Nothing
                End Try
            Catch ex As Exception
                MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
            End Try

        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.Critical, mcst_strProgramName)
        End Try

    End Sub
#End Region
End Class
