Imports SYRIREN

Public Class SlipTests
    Private Shared Function Saved(folder As String) As Byte()
        Dim cfg = IO.Path.Combine(folder, "saved.cfg")
        Using d As New Dialogs(Dialogs.File(cfg))
            Main.SaveFile.PerformClick()
        End Using
        Dim hex = File.ReadAllLines(cfg)(2)
        Return Enumerable.Range(0, hex.Length \ 2).Select(Function(i) Convert.ToByte(hex.Substring(2 * i, 2), 16)).ToArray()
    End Function

    ' Common low power, carrier detect on and the NXDN pre-amp gain, edited on their tabs, are
    ' saved in the radio's own byte order.
    <Fact>
    Public Sub EditsAreSavedInTheRadiosLayout()
        Using radio As New Radio("edits")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Ui.Enter(Main.rtbCOMNLOPWR, "10")
                       Ui.Enter(Main.rtbHiSq, "-100")
                       Ui.Enter(Main.rtbNXDNGain, "77")
                       Dim image = Saved(radio.Folder)
                       Assert.Equal(1000, image(8281) * 256 + image(8280))
                       Assert.Equal(65536 - 1000, image(7591) * 256 + image(7590))
                       Assert.Equal(77, CInt(image(7516 + 59)))
                       Assert.Equal(100, CInt(image(7516 + 58)))
                   End Sub)
        End Using
    End Sub

    ' Deleting a power level moves the pots of all five frequencies down one column.
    <Fact>
    Public Sub DeletingAPowerLevelMovesEveryFrequencysPots()
        Using radio As New Radio("powertable", image:=Sub(m)
                                                           For f = 0 To 4
                                                               BitConverter.GetBytes(450000000 + 5000000 * f).CopyTo(m, 8260 + 4 * f)
                                                               For l = 0 To 2
                                                                   m(8192 + 13 * f + l) = CByte(16 * f + l + 1)
                                                               Next
                                                           Next
                                                           BitConverter.GetBytes(CShort(1500)).CopyTo(m, 8170)
                                                       End Sub)
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Main.cmbPwrTblPwrLvl.SelectedIndex = 1
                       Main.cmbPwrTblPwrLvl.Text = ""
                       Ui.Press(Main.cmbPwrTblPwrLvl, vbCr)
                       Dim image = radio.Image()
                       For f = 0 To 4
                           Assert.Equal(16 * f + 1, CInt(image(8192 + 13 * f)))
                           Assert.Equal(16 * f + 3, CInt(image(8192 + 13 * f + 1)))
                       Next
                   End Sub)
        End Using
    End Sub

    ' Busy-channel lockout on channel 6 keeps the channel's other option bits.
    <Fact>
    Public Sub BclOnChannel6KeepsTheOtherOptions()
        Using radio As New Radio("options")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Ui.Click(Main.chkBCLTxInhibitCH6)
                       Assert.Equal(&H76, CInt(radio.Image()(8444)))
                   End Sub)
        End Using
    End Sub
End Class
