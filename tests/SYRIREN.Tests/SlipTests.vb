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

    ' With one power level, typing that level again in the add slot adds nothing, and editing
    ' the last level changes it in place.
    <Fact>
    Public Sub PowerLevelEditsKeepTheTableLength()
        Using radio As New Radio("powerlevels", image:=Sub(m) BitConverter.GetBytes(CShort(0)).CopyTo(m, 8168))
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Main.cmbPwrTblPwrLvl.SelectedIndex = 1
                       Main.cmbPwrTblPwrLvl.Text = "5"
                       Ui.Press(Main.cmbPwrTblPwrLvl, vbCr)
                       Assert.Equal(2, Main.cmbPwrTblPwrLvl.Items.Count)
                       Main.cmbPwrTblPwrLvl.SelectedIndex = 0
                       Main.cmbPwrTblPwrLvl.Text = "3"
                       Ui.Press(Main.cmbPwrTblPwrLvl, vbCr)
                       Assert.Equal({"3", "Not Selected or Add"}, Main.cmbPwrTblPwrLvl.Items.Cast(Of Object).Select(Function(x) x.ToString()))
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

    ' A UHF frequency snaps to whichever grid, 6.25 kHz or 5 kHz, it lies on; one on both
    ' keeps its value.
    <Fact>
    Public Sub UhfFrequencyKeepsItsGrid()
        Using radio As New Radio("uhfgrid")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Using d As New Dialogs()
                           For Each typed In {"452.5625", "452.5125", "452.5"}
                               Ui.Enter(Main.rtbTXFreq_1, typed)
                               Assert.Equal((CDec(typed) * 1000000).ToString("0"), Text.Encoding.ASCII.GetString(radio.Image(), 7516, 9))
                           Next
                       End Using
                   End Sub)
        End Using
    End Sub

    ' Save EE to File keeps each channel's analog flags as the radio holds them.
    <Fact>
    Public Sub SavedFileKeepsTheAnalogFlags()
        Using radio As New Radio("analogflags", image:=Sub(m) m(8444) = &H76)
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Dim image = Saved(radio.Folder)
                       Assert.Equal({&H72, &H72, &H72, &H72, &H72, &H76, &H72, &H72}, Enumerable.Range(0, 8).Select(Function(n) CInt(image(8404 + 8 * n))))
                   End Sub)
        End Using
    End Sub

    ' After a frequency is typed into the power table's list, a power level can still be chosen:
    ' it shows the pot of the slot past the last frequency, which the write left at 0.
    <Fact>
    Public Sub PowerLevelAfterATypedFrequency()
        Using radio As New Radio("typedfreq")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Ui.Enter(Main.cmbPwrTblFreq, "455000000")
                       ' Under Mono the list's edit box takes each key after the list, the Enter
                       ' too, and drops the list's selection, as typing does.
                       Dim edit = GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Main.cmbPwrTblFreq)
                       Ui.Press(DirectCast(edit, Control), vbCr)
                       Main.cmbPwrTblPwrLvl.SelectedIndex = 1
                       Assert.Equal(3, Main.cmbPwrTblFreq.SelectedIndex)
                       Assert.Equal("0", Main.rtbPwrTblPot.Text)
                   End Sub)
        End Using
    End Sub
End Class
