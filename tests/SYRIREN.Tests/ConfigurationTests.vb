Imports SYRIREN

Public Class ConfigurationTests
    ''' <summary>
    ''' Writes the settings record with FilePut in Binary mode into rcps.ini in the test's folder.
    ''' Radio makes that folder the working folder, so the next Main.Show starts from the port and
    ''' speed given here, not from what an earlier test left.
    ''' </summary>
    Private Shared Sub WriteIni(folder As String, port As Integer, speed As Integer)
        Dim ini As New types.IniDataStructure With {.CurrComPort = port, .CurrFingerCode = "ATE", .ModelName = "DTXHPNXDN-X60", .ComSpeed = speed}
        Dim x = FreeFile()
        FileOpen(x, IO.Path.Combine(folder, "rcps.ini"), OpenMode.Binary)
        FilePut(x, ini)
        FileClose(x)
    End Sub

    ' A port that is gone leaves Read Radio off; the dialog's Test finds the radio's speed and OK
    ' keeps port and speed for the next start.
    <Fact>
    Public Sub ProgrammerConfigurationKeepsThePortAndSpeed()
        Using radio As New Radio("config")
            WriteIni(radio.Folder, 7, 9600)
            Ui.Run(Sub()
                       Main.Show()
                       Assert.False(Main.cmdProgRadio.Enabled)
                       Dim tested As String = Nothing
                       ' The first answer drives the configuration dialog. The second presses OK
                       ' on the single dialog that follows it, and a count of two shows that
                       ' nothing else opened.
                       Using d As New Dialogs(Sub(f)
                                                  Dim cfg = DirectCast(f, diaProgCfg)
                                                  cfg.cbComPorts.SelectedItem = "COM 3"
                                                  cfg.cmdTest.PerformClick()
                                                  tested = cfg.cmdTest.Text
                                                  cfg.OK_Button.PerformClick()
                                              End Sub,
                                              Dialogs.Click("OK"))
                           Main.cmdProgCfg.PerformClick()
                           Assert.Equal(2, d.Seen.Count)
                       End Using
                       Assert.Equal("Found at 38400", tested)
                       Assert.True(Main.cmdProgRadio.Enabled)
                   End Sub)
            ' The next start reads rcps.ini back.
            Ui.Run(Sub()
                       ' Zeroed so that 38400 below can only come from rcps.ini read on this
                       ' start, not from the module value the first run left behind.
                       ComSpeed = 0
                       Main.Show()
                       Assert.True(Main.cmdProgRadio.Enabled)
                       Assert.Equal(3, CurrComPort)
                       Assert.Equal(38400, ComSpeed)
                       Assert.Equal("COM 3", diaProgCfg_Text())
                   End Sub)
        End Using
    End Sub

    Private Shared Function diaProgCfg_Text() As String
        Return SYRIREN.My.MyProject.Forms.diaProgCfg.cbComPorts.Text
    End Function

    ' Once a radio has been read, closing asks first: Cancel stays, Exit closes without saving.
    <Fact>
    Public Sub ExitDialogCancelStaysAndExitCloses()
        Ui.Run(Sub()
                   Using radio As New Radio("exit")
                       Ui.ReadRadio()
                       Dim form = Main
                       Using d As New Dialogs(Dialogs.Click("Cancel"))
                           form.Close()
                       End Using
                       Assert.True(form.Visible AndAlso Not form.IsDisposed)
                       Using d As New Dialogs(Dialogs.Click("Exit"))
                           form.Close()
                           ' Only the exit question opens, so Exit closes the form with no further
                           ' prompt.
                           Assert.Single(d.Seen)
                       End Using
                       Assert.True(form.IsDisposed)
                   End Using
               End Sub)
    End Sub
End Class
