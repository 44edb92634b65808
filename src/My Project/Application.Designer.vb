Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SYRIREN.frmMain
        End Sub

    End Class

End Namespace
