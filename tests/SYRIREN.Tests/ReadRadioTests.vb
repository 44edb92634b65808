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
End Class
