Namespace My

    Partial Friend Class MyApplication

        'frmMain is the main form, so My.Forms.frmMain is the window that runs
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FENBEVIO.frmMain
        End Sub

    End Class

End Namespace
