Imports SYRIREN

Public Class ReadRadioTests
    ' Read Radio on the splash shows what the radio's memory holds, with the status box up
    ' while it reads.
    <Fact>
    Public Sub ReadRadioShowsTheRadio()
        Ui.Run(Sub()
                   Using radio As New Radio("read", image:=Sub(m) Text.Encoding.ASCII.GetBytes("452500000").CopyTo(m, 7516 + 9))
                       Dim status As New List(Of String)
                       Main.Show()
                       AddHandler Main.gbStatus.VisibleChanged, Sub() If Main.gbStatus.Visible Then status.Add(Main.lblProg.Text)
                       AddHandler Main.lblProg.TextChanged, Sub() If Main.gbStatus.Visible Then status.Add(Main.lblProg.Text)
                       Ui.ReadRadio()
                       Assert.Contains("Reading Radio", status)
                       Assert.False(Main.gbStatus.Visible)
                       Assert.Equal("Model: DTX-NXDN-360-GBN9D-NXDN", Main.lblModel.Text)
                       Assert.Equal("SN: 0000012345", Main.lblSN.Text)
                       Assert.Equal("51.17", Main.lblFirmware.Text)
                       Assert.Equal("01/2025", Main.lblSUM_DOM.Text)
                       Assert.Equal("451.000000", Main.rtbTXFreq_1.Text)
                       Assert.Equal("452.500000", Main.rtbRXFreq_1.Text)
                   End Using
               End Sub)
    End Sub

    ' Every channel's row shows on the Frequency tab: channel 3's below the table of channels
    ' 1 and 2, channel 8's inside the tab page.
    <Fact>
    Public Sub FrequencyTabShowsEveryRow()
        Using radio As New Radio("rows")
            Ui.Run(Sub()
                       Ui.ReadRadio()
                       Main.tcMain.SelectedTab = Main.tpFrequency
                       Ui.Pump(300)
                       Dim onPage = Function(box As Control) Main.tpFrequency.RectangleToClient(box.RectangleToScreen(box.ClientRectangle))
                       Assert.True(onPage(Main.rtbTXFreq_3).Top >= Main.tlpFrequency_1.Bottom, "channel 3's row lies under channels 1 and 2")
                       Assert.True(Main.tpFrequency.ClientRectangle.Contains(onPage(Main.rtbTXFreq_8)), "channel 8's row lies outside the tab")
                   End Sub)
        End Using
    End Sub
End Class
