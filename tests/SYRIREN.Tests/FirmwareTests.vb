Imports SYRIREN

Public Class FirmwareTests
    ''' <summary>
    ''' Reflected CRC-32 with polynomial EDB88320, starting from all ones and inverted at the end.
    ''' Each byte is shifted out one bit at a time, and the polynomial is XORed in whenever the low
    ''' bit is 1.
    ''' </summary>
    Private Shared Function Crc32(data As IEnumerable(Of Byte)) As UInteger
        Dim crc = &HFFFFFFFFUI
        For Each b In data
            crc = crc Xor b
            For i = 1 To 8
                crc = If((crc And 1UI) <> 0, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
            Next
        Next
        Return Not crc
    End Function

    ''' <summary>
    ''' Builds an S2 line from four parts. The count is the data length plus 4, for three address
    ''' bytes and the checksum. Then come a 24-bit big-endian address, the data, and the low byte of
    ''' the ones' complement of the sum of all of these. For 32 bytes at &amp;H404000 the line
    ''' starts "S224404000". A nonzero spoil shifts the checksum so the record fails its check.
    ''' </summary>
    Private Shared Function SRecord(address As Integer, data As Byte(), Optional spoil As Integer = 0) As String
        Dim raw = {CByte(data.Length + 4), CByte(address >> 16), CByte((address >> 8) And &HFF), CByte(address And &HFF)}.Concat(data).ToArray()
        Dim sum = raw.Sum(Function(b) CInt(b))
        Return "S2" & BitConverter.ToString(raw).Replace("-", "") & (((Not sum) + spoil) And &HFF).ToString("X2")
    End Function

    Private Shared Function S19(folder As String, data As Byte(), Optional spoil As Integer = 0) As String
        Dim lines As New List(Of String) From {"RADIOTYPE=DTXNXDN-460"}
        For at = 0 To data.Length - 1 Step 32
            lines.Add(SRecord(&H404000 + at, data.Skip(at).Take(32).ToArray(), If(at = 32, spoil, 0)))
        Next
        Dim name = IO.Path.Combine(folder, "app.S19")
        File.WriteAllLines(name, lines)
        Return name
    End Function

    ' Radio > Upgrade Firmware sends the file's data and four CRC bytes that make the image's
    ' CRC-32 come out as 1, then the closing S5 record.
    <Fact>
    Public Sub UpgradeFirmwareSendsTheImage()
        Using radio As New Radio("firmware")
            Ui.Run(Sub()
                       ' 128 bytes of varied values fill four records. (i * 37 + 11) And &HFF
                       ' gives 11, 48 and 85 for i = 0, 1 and 2.
                       Dim data = Enumerable.Range(0, 128).Select(Function(i) CByte((i * 37 + 11) And &HFF)).ToArray()
                       Dim file = S19(radio.Folder, data)
                       Ui.ReadRadio()
                       Using d As New Dialogs(Dialogs.File(file), Dialogs.Click("OK"))
                           Main.UpgradeFirmwareToolStripMenuItem.PerformClick()
                           Assert.StartsWith("Upgrade Successful!", d.Seen.Last())
                       End Using
                       Dim sent = IO.File.ReadAllBytes(IO.Path.Combine(radio.Folder, "radio_firmware.bin"))
                       Assert.Equal(data, sent.Take(128))
                       ' 128 data bytes plus four CRC bytes, chosen so that Crc32 run over all 132
                       ' bytes gives 1.
                       Assert.Equal(132, sent.Length)
                       Assert.Equal(1UI, Crc32(sent))
                       Dim lines = IO.File.ReadAllLines(IO.Path.Combine(radio.Folder, "Srec_image.txt"))
                       Assert.Equal(SRecord(&H404000, data.Take(32).ToArray()), lines(0))
                       Assert.Equal("S5030005F7", lines.Last())
                   End Sub)
        End Using
    End Sub

    ' A radio that answers from its boot loader is offered the upgrade during Read Radio; the
    ' read then goes on with the new application.
    <Fact>
    Public Sub ReadRadioUpgradesARadioInItsBootLoader()
        Using radio As New Radio("bootloader", "--boot")
            Ui.Run(Sub()
                       Dim file = S19(radio.Folder, Enumerable.Range(0, 128).Select(Function(i) CByte(255 - i)).ToArray())
                       Main.Show()
                       Using d As New Dialogs(AddressOf Ui.PickCom3)
                           Main.cmdProgCfg.PerformClick()
                       End Using
                       ' Yes accepts the offered upgrade, the file answer picks the S19, and OK
                       ' closes the success message. The model and channel asserts then show that
                       ' the read went on after flashing.
                       Using d As New Dialogs(Dialogs.Click("Yes"), Dialogs.File(file), Dialogs.Click("OK"))
                           Main.cmdProgRadio.PerformClick()
                           Assert.StartsWith("Upgrade Successful!", d.Seen.Last())
                       End Using
                       Assert.Equal(132, IO.File.ReadAllBytes(IO.Path.Combine(radio.Folder, "radio_firmware.bin")).Length)
                       Assert.Equal("Model: DTX-NXDN-360-GBN9D-NXDN", Main.lblModel.Text)
                       Assert.Equal("451.000000", Main.rtbTXFreq_1.Text)
                   End Sub)
        End Using
    End Sub

    ' Upgrade Firmware with a file that has a record whose checksum does not add up names the
    ' file's line and sends nothing, not even the image of an earlier upgrade.
    <Fact>
    Public Sub BadChecksumIsRefused()
        Using radio As New Radio("badrecord")
            Ui.Run(Sub()
                       Dim data = Enumerable.Range(0, 96).Select(Function(i) CByte(i)).ToArray()
                       Ui.ReadRadio()
                       Using d As New Dialogs(Dialogs.File(S19(radio.Folder, data)), Dialogs.Click("OK"))
                           Main.UpgradeFirmwareToolStripMenuItem.PerformClick()
                       End Using
                       Dim flashed = IO.File.ReadAllBytes(IO.Path.Combine(radio.Folder, "radio_firmware.bin"))
                       radio.Commands()
                       Using d As New Dialogs(Dialogs.File(S19(radio.Folder, data.Reverse().ToArray(), spoil:=1)), Dialogs.Click("OK"))
                           Main.UpgradeFirmwareToolStripMenuItem.PerformClick()
                           Assert.EndsWith(": Failed Checksum at line = 3. Address =0x404020", d.Seen.Last())
                       End Using
                       Assert.Empty(radio.Commands())
                       Assert.Equal(flashed, IO.File.ReadAllBytes(IO.Path.Combine(radio.Folder, "radio_firmware.bin")))
                   End Sub)
        End Using
    End Sub

    ' The key CRC is the standard CRC-32 of the 32 key bytes.
    <Fact>
    Public Sub KeyCrcIsStandardCrc32()
        Ui.Run(Sub()
                   Dim key = Enumerable.Range(0, 32).Select(Function(i) CByte(i)).ToArray()
                   key.CopyTo(Key_image, 0)
                   Main.Calc_Crc32_for_Key()
                   ' Hex drops leading zeros, so padding with eight zeros and keeping the right
                   ' eight digits gives a fixed width; for example, &H1A becomes 0000001A.
                   Assert.Equal("91267E8A", Microsoft.VisualBasic.Right("00000000" & Hex(Main.crc32Result), 8))
               End Sub)
    End Sub
End Class
