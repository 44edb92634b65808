Imports System.Text
Imports SYRIREN

Public Class FormJobsTests
    Private Const Channel3 As Integer = 7516 + 2 * 80

    ' Checking channel 2's Analog button writes "A" into byte 78 of its record, and the next
    ' start reads channel 2 as Analog.
    <Fact>
    Public Sub ChannelModeGoesToTheRadio()
        Using radio As New Radio("mode")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Main.rbANALOGCH2.Checked = True
                       Assert.Equal(AscW("A"), CInt(radio.Image()(7516 + 80 + 78)))
                   End Sub)
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Assert.True(Main.rbANALOGCH2.Checked)
                   End Sub)
        End Using
    End Sub

    ' Radio > Read Radio reads the radio again and puts its values back on the form.
    <Fact>
    Public Sub ReadRadioMenuReloadsTheForm()
        Using radio As New Radio("reread")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Main.rtbTXFreq_1.Text = "999.999999"
                       Main.ReadRadioToolStripMenuItem.PerformClick()
                       Assert.Equal("451.000000", Main.rtbTXFreq_1.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateRadioCommitsWithStar04()
        Using radio As New Radio("commit")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       radio.Commands()
                       Main.cmdCommitROM.PerformClick()
                       Assert.Contains("*04", radio.Commands())
                   End Sub)
        End Using
    End Sub

    ' File > Save EE to File writes the radio's memory; File > Restore EE from File writes a
    ' changed copy back into the radio, power and LED words low byte first, and reads it again.
    <Fact>
    Public Sub SaveAndRestoreEE()
        Using radio As New Radio("cfg", image:=Sub(m) m(7384) = 0)
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Dim saved = IO.Path.Combine(radio.Folder, "saved.cfg")
                       Using d As New Dialogs(Dialogs.File(saved))
                           Main.SaveFile.PerformClick()
                       End Using
                       Dim lines = File.ReadAllLines(saved)
                       Assert.Equal("rrcp2", lines(0))
                       Dim at = Channel3 * 2
                       Assert.Equal(Hex9("451025000"), lines(2).Substring(at, 18))

                       lines(2) = lines(2).Remove(at, 18).Insert(at, Hex9("455500000"))
                       lines(2) = lines(2).Remove(7384 * 2, 4).Insert(7384 * 2, "0100")
                       lines(2) = lines(2).Remove(8280 * 2, 8).Insert(8280 * 2, "EE02E204")
                       Dim changed = IO.Path.Combine(radio.Folder, "changed.cfg")
                       File.WriteAllLines(changed, lines)
                       Using d As New Dialogs(Dialogs.File(changed))
                           Main.OpenFile.PerformClick()
                           Assert.Single(d.Seen)
                       End Using
                       Assert.Equal("455500000", Encoding.ASCII.GetString(radio.Image(), Channel3, 9))
                       Assert.Equal("455.500000", Main.rtbTXFreq_3.Text)
                       Assert.Equal({1, 0}, radio.Image().Skip(7384).Take(2).Select(Function(b) CInt(b)))
                       Assert.Equal({&HEE, 2, &HE2, 4}, radio.Image().Skip(8280).Take(4).Select(Function(b) CInt(b)))
                   End Sub, 400)
        End Using
    End Sub

    Private Shared Function Hex9(digits As String) As String
        Return String.Concat(digits.Select(Function(c) AscW(c).ToString("X2")))
    End Function

    ' Radio > Terminal Mode shows the terminal; what is typed goes to the radio and its answer
    ' shows; choosing it again goes back to the tabs.
    <Fact>
    Public Sub TerminalShowsTheRadiosAnswer()
        Using radio As New Radio("terminal")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Main.TerminalModeToolStripMenuItem.PerformClick()
                       Assert.Equal(0, Main.flpMain.Controls.GetChildIndex(Main.gbterminal))
                       Ui.Press(Main.rtbTerminal, "$")
                       Ui.Pump(1500)
                       Assert.Contains("$OK", Main.rtbTerminal.Text)
                       Main.TerminalModeToolStripMenuItem.PerformClick()
                       Assert.False(Main.Timer1.Enabled)
                       Assert.NotEqual(0, Main.flpMain.Controls.GetChildIndex(Main.gbterminal))
                   End Sub)
        End Using
    End Sub

    ' A full customer ID box still commits on Enter, its first 35 characters; an edit left
    ' without Enter is dropped, from the box and from what is saved.
    <Fact>
    Public Sub CustomerIdCommitsWhenFull()
        Using radio As New Radio("custid")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Dim id = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
                       Ui.Enter(Main.rtbCustID, id)
                       Assert.Equal(id.Substring(0, 35), Encoding.ASCII.GetString(radio.Image(), 7476, 35))
                       Main.rtbCustID.Text = "XYZ"
                       Ui.Press(Main.rtbCustID, "Q")
                       GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.rtbCustID, New Object() {EventArgs.Empty})
                       Assert.Equal(id.Substring(0, 35), Main.rtbCustID.Text)
                       Assert.Equal(id.Substring(0, 35), RadioData.ProductID.CustomerIDNum)
                   End Sub)
        End Using
    End Sub

    ' After a TX frequency is entered, the channel's balance and deviation are read back from
    ' the radio, not from an old reply.
    <Fact>
    Public Sub TxFrequencyKeepsBalanceAndDeviation()
        Using radio As New Radio("enterfreq", image:=Sub(m)
                                                          m(7516 + 80 + 52) = &H55
                                                          m(7516 + 80 + 54) = &H66
                                                          m(7516 + 80 + 72) = &H77
                                                      End Sub)
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Ui.Enter(Main.rtbTXFreq_2, "451.5")
                       Assert.Equal("451500000", Encoding.ASCII.GetString(radio.Image(), 7516 + 80, 9))
                       Assert.Equal(&H55, CInt(currAlignmentData.MODBAL(1)))
                       Assert.Equal(&H66, CInt(currAlignmentData.DEVIATIONA(1)))
                       Assert.Equal(&H77, CInt(currAlignmentData.DEVIATIONN(1)))
                       ' Ten digits, as when the point is taken out and a digit typed, are out of
                       ' band: Cancel on the warning puts the channel's frequency back.
                       Using d As New Dialogs(Dialogs.Click("Cancel"))
                           Ui.Enter(Main.rtbTXFreq_2, "4515000001")
                       End Using
                       Assert.Equal("451.500000", Main.rtbTXFreq_2.Text)
                       Assert.Equal("451500000", Encoding.ASCII.GetString(radio.Image(), 7516 + 80, 9))
                   End Sub)
        End Using
    End Sub
End Class
