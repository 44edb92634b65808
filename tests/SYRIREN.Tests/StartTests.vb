Imports SYRIREN

Public Class StartTests
    ' The program's own start: My.MyApplication makes frmMain the main form and runs it.
    <Fact>
    Public Sub ProgramStartsOnTheSplash()
        Ui.Run(Sub()
                   Using radio As New Radio("start")
                       Dim shown As String = Nothing
                       ' Fires once after 500 ms inside the application's own message loop. It
                       ' records the two buttons' texts only if the form, the splash panel and
                       ' both buttons are visible, then closes Main, which ends app.Run.
                       Dim check As New Timer With {.Interval = 500}
                       AddHandler check.Tick, Sub()
                                                  check.Stop()
                                                  If Main.Visible AndAlso Main.pnlSplash.Visible AndAlso Main.cmdProgRadio.Visible AndAlso Main.cmdProgCfg.Visible Then
                                                      shown = Main.cmdProgRadio.Text & "|" & Main.cmdProgCfg.Text
                                                  End If
                                                  Main.Close()
                                              End Sub
                       check.Start()
                       ' Run blocks until the main form closes.
                       Dim app As New SYRIREN.My.MyApplication()
                       app.Run(New String() {})
                       ' shown is still Nothing if anything was hidden, so the test fails.
                       Assert.Equal("Read Radio|Programmer Configuration", shown)
                   End Using
               End Sub)
    End Sub
End Class
