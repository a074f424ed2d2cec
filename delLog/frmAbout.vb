''' <summary>
''' Shows the application's product name and its version, prefixed with "Version ", read from the
''' assembly information when the form loads, and closes when OK is clicked. The main form opens it
''' modally through its default instance from a menu item.
''' </summary>
Public Class frmAbout

    ''' ***************************************************************************
    ''' <名称>  frmAbout_Load()
    ''' <機能>  プログラム名とバージョンを表示する
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    ''' ***************************************************************************
    ''' <名称>  cmdOK_Click()
    ''' <機能>  バージョン情報を閉じる
    ''' <返値>  なし
    ''' ***************************************************************************
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Close()
    End Sub

End Class
