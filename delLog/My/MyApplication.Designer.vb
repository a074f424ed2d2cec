Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZenvaVex.frmDelLog
        End Sub
    End Class
End Namespace
