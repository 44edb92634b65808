' Restores a radio's EEPROM from a saved .cfg image. ReadEEFile parses the file's hex text into
' the shared outBuf byte array. EEPROM_Restore then runs the Init routines in turn; each reads
' fixed offsets of outBuf, sends the values to the radio through SendCmd or Comm, and advances
' ProgressBar1. The Init routines depend on outBuf already holding a parsed image, so they must
' run only after ReadEEFile returns True. The key-table handlers at the end share KeyIndex and the
' Reading flag, so filling the combo box from the grid sends no key command.
Imports types.RadioData
Imports types.currTuningData
Imports types.PCPSDLPData
Imports types.currAlignmentData
Imports SYRIREN.RadioSpecific

Imports System.Threading
Imports System.IO
Imports System.IO.FileStream
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a file is chosen and its first line is exactly "rrcp2". The second
    ''' line is skipped, and the third line is decoded two hex characters at a time into outBuf. On
    ''' a cancelled dialog or a wrong header it returns False and leaves outBuf as it was.
    ''' </summary>
    Public Function ReadEEFile() As Boolean
        ''Restore EEPROM from disk
        Dim cpos As Integer
        Dim buffPosition As Integer
        Dim op As Boolean = False

        Me.Refresh()

        OpenFileDialog1.Filter = "Radio Data Files (*.cfg)|*.cfg"
        OpenFileDialog1.FilterIndex = 1

        ' Keeps the two dialogs on the same folder. If neither has one yet, both start at the
        ' program's folder; otherwise the open dialog borrows the save dialog's folder.
        If OpenFileDialog1.InitialDirectory = "" Then
            If SaveFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
            End If
        End If

        ' UCase makes the check case-insensitive, so a save name ending in "cfg" or "CFG" is kept
        ' and any other name is cleared.
        If Not UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 3)) = "CFG" Then
            SaveFileDialog1.FileName = ""
        End If

        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            ' Both dialogs remember the folder just used, so the next open or save starts there.
            SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

            FileName = OpenFileDialog1.FileName

            'Read EEPROM img
            Dim objReader As StreamReader
            Dim sLine As String
            objReader = My.Computer.FileSystem.OpenTextFileReader(FileName)
            Try

            sLine = objReader.ReadLine()
            If sLine = "rrcp2" Then
                sLine = objReader.ReadLine
                sLine = objReader.ReadLine
                cpos = 0
                ' 18432 characters give 9216 bytes: buffPosition 1 fills outBuf(0) and
                ' buffPosition 18431 fills outBuf(9215). Every offset read by the Init routines
                ' falls below 9216.
                For buffPosition = 1 To 18432 Step 2
                    outBuf(cpos) = CByte(hex2num(Mid(sLine, buffPosition, 2)))
                    cpos += 1
                Next
            Else
                MsgBox("This file cannot be restored using this option.", MsgBoxStyle.Critical, "Incorrect Option")
                objReader.Close()
                Return op
            End If

            op = True

            Finally
                objReader.Close()
            End Try
        End If

        Return op

    End Function

    Public Sub EEPROM_Restore()

        ' Restore works as a re-entry guard. It is set True while the writes run, and the Finally
        ' block clears it even if a step throws.
        If (Restore = False) Then

            If (ReadEEFile() = True) Then

                ''Initialize radio's eeprom

                Me.Cursor = Cursors.WaitCursor

                lblProg.Text = "Restoring EEPROM from config file"
                UpdateProgressBar(ProgressBar1, 0)
                ProgressBar1.Visible = True
                gbStatus.BringToFront()
                gbStatus.Visible = True
                Me.Refresh()

                Restore = True
                Try

                ' The order is channels, settings, NXDN, analog, then tuning. Each step reads only
                ' outBuf, and the radio is reset and read back only after all of them are sent.
                InitChnlInfo()
                InitSettingInfo()
                Init_NXDN_Info()
                Init_AnalogInfo()
                InitTuneInfo()

                Me.Refresh()

                UpdateDOP()
                SendCmd("*04" & Chr(13), 1, 1)

                ProgressBar1.Value = ProgressBar1.Value + ProgBar1Num
                ProgressBar1.Refresh()
                'reset the comm object
                Comm.Reset()

                ReadRadio()

                Finally
                    Restore = False
                End Try
            End If
        End If

        ' Runs whether or not a file was loaded, so the cursor and status box are always restored
        ' on exit.
        Me.Cursor = Cursors.Default
        gbStatus.Visible = False

    End Sub

    ''' <summary>
    ''' Each of the 8 channels has an 80-byte record starting at 7516 + 80 * index. Bytes 0-8 and
    ''' 9-17 hold nine ASCII digits each, for the two frequencies passed to FreqSetting. Byte 78
    ''' holds the latch setting.
    ''' </summary>
    Public Sub InitChnlInfo()
        Dim cpos As Integer
        Dim index As Integer
        Dim strTemp As String

        For index = 0 To 7 Step 1  'For all 8 chans
            ' ChanIndex is the 1-based channel number and is set before each FreqSetting call.
            ChanIndex = index + 1
            ' The nine digit characters are read as Hz and divided by 1,000,000. For example,
            ' "450125000" becomes 450.125. CDbl throws if the bytes are not numeric text.
            strTemp = Chr(outBuf(index * 80 + 7516 + 0)) & Chr(outBuf(index * 80 + 7516 + 1)) & Chr(outBuf(index * 80 + 7516 + 2)) & _
                        Chr(outBuf(index * 80 + 7516 + 3)) & Chr(outBuf(index * 80 + 7516 + 4)) & Chr(outBuf(index * 80 + 7516 + 5)) & _
                        Chr(outBuf(index * 80 + 7516 + 6)) & Chr(outBuf(index * 80 + 7516 + 7)) & Chr(outBuf(index * 80 + 7516 + 8))
            Comm.FreqSetting(-1, (CDbl(strTemp) / 1000000))
            System.Threading.Thread.Sleep(10)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)
        Next

        For index = 0 To 7 Step 1  'For all 8 chans
            ChanIndex = index + 1

            strTemp = Chr(outBuf(index * 80 + 7516 + 9)) & Chr(outBuf(index * 80 + 7516 + 10)) & Chr(outBuf(index * 80 + 7516 + 11)) & _
                        Chr(outBuf(index * 80 + 7516 + 12)) & Chr(outBuf(index * 80 + 7516 + 13)) & Chr(outBuf(index * 80 + 7516 + 14)) & _
                        Chr(outBuf(index * 80 + 7516 + 15)) & Chr(outBuf(index * 80 + 7516 + 16)) & Chr(outBuf(index * 80 + 7516 + 17))
            Comm.FreqSetting(0, (CDbl(strTemp) / 1000000))

            System.Threading.Thread.Sleep(10)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)
        Next

        'read PC-PS specific settings
        For index = 0 To 7
            ' For index 0 this is 7594, and for index 7 it is 8154. The byte is written back to
            ' the same address.
            cpos = 7516 + (80 * index) + 78  'latch setting
            SendCmd("*02" & formattedHexint(cpos, 4) & formattedHexint(outBuf(cpos), 2) & Chr(13), 10, 1)

            System.Threading.Thread.Sleep(100)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)
        Next
    End Sub

    Public Sub InitSettingInfo()
        Dim strTemp As String = ""

        ''' Set EEFlag starting at 7380
        EEFlag1_0 = outBuf(7380)
        ' Each flag is one bit of the byte: bits 0x01, 0x08 and 0x10 of 7380, and bits 0x01, 0x02,
        ' 0x08, 0x10 and 0x20 of 7381. ProgEEFLAG runs after all of them are set.
        RNET_Enabled = IIf((EEFlag1_0 And &H1) <> 0, True, False)
        CTSPol = IIf((EEFlag1_0 And &H8) <> 0, True, False)
        RXDef_En = IIf((EEFlag1_0 And &H10) <> 0, True, False)

        EEFlag1_1 = outBuf(7381)
        TX_PreEmph_En = IIf((EEFlag1_1 And &H1) <> 0, True, False)
        RX_SQ_En = IIf((EEFlag1_1 And &H2) <> 0, True, False)
        CarDetPolOut = IIf((EEFlag1_1 And &H8) <> 0, True, False)
        PTT_Pol = IIf((EEFlag1_1 And &H10) <> 0, True, False)
        MonInputPol = IIf((EEFlag1_1 And &H20) <> 0, True, False)


        ProgEEFLAG()
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        ''EE Flag 2 Byte/Word
        Dim Word As String
        ' The high bytes are 7385 and 7387. The number goes out as decimal text, so 0x12, 0x34
        ' gives "4660".
        Word = outBuf(7385) * 256 + outBuf(7384)
        If Not (SendCmd("*41" & Word & Chr(13), 1, 1)) Then
        End If
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        ''Tone Squelch Detect code
        Word = outBuf(7387) * 256 + outBuf(7386)
        If Not (SendCmd("*42" & Word & Chr(13), 1, 1)) Then
        End If
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        ''Turn on RNET for Scanner Boards
        SendCmd("*02" & formattedHexint(7402, 4) & formattedHex(outBuf(7402), 2) & Chr(13), 10, 300)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        Dim x As Integer
        Dim cmd As String

        ''Read Customer ID (customer radio name)
        types.RadioData.ProductID.CustomerIDNum = ""
        ' The 35 bytes from 7476 through 7510 form the name. Any zero byte is skipped wherever it
        ' sits, so the characters after it move down.
        For x = 7476 To 7510 Step 1
            If outBuf(x) Then types.RadioData.ProductID.CustomerIDNum = types.RadioData.ProductID.CustomerIDNum & Chr(outBuf(x))
        Next x
        ''convert customer ID string to Hex vals
        For x = 0 To 34
            If (x + 1 <= Len(types.RadioData.ProductID.CustomerIDNum) And Len(types.RadioData.ProductID.CustomerIDNum) <> 0) Then
                strTemp = strTemp & Hex(Asc(Mid(types.RadioData.ProductID.CustomerIDNum, x + 1, 1)))
            Else
                strTemp = strTemp & "00"
            End If
        Next x

        cmd = "*02" & formattedHexint(7476, 4) & strTemp & Chr(13)
        SendCmd(cmd, 1, 1)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

    End Sub

    ''' <summary>
    ''' Eight 8-byte records start at 8334. j and 8 * i both point at the current record: bytes 0-1
    ''' hold the receive group and bytes 2-3 the destination ID, both low byte first, followed by
    ''' call type, squelch type, RX RAN and TX RAN.
    ''' </summary>
    Public Sub Init_NXDN_Info()

        Dim i As Byte
        Dim j As Integer
        Dim offset As Integer

        ' On any error a message is shown and Resume Next continues with the following statement,
        ' so one failed write does not stop the rest.
        On Error GoTo nxdnError

        SendCmd("*02" & formattedHexint(8333, 4) & formattedHex(outBuf(8333), 2) & Chr(13), 10, 300)
        SendCmd("*02" & formattedHexint(8332, 4) & formattedHex(outBuf(8332), 2) & Chr(13), 10, 300)

        j = 0
        For i = 0 To 7
            'Receive Group
            types.RadioData.NXDNPrefs.RXGroupVoice(i) = outBuf(8335 + j) * 256 + outBuf(8334 + j)

            offset = 8334 + 8 * i
            ' Each 16-bit value is sent as two bytes, high byte first. For example, 4660 gives
            ' Int(4660/256) = 18 (0x12) at offset+1, then 4660 - 18*256 = 52 (0x34) at offset.
            SendCmd("*02" & formattedHexint(offset + 1, 4) & formattedHex(Int(types.RadioData.NXDNPrefs.RXGroupVoice(i) / 256), 2) & Chr(13), 10, 300)
            SendCmd("*02" & formattedHexint(offset, 4) & formattedHex(types.RadioData.NXDNPrefs.RXGroupVoice(i) - (Int(types.RadioData.NXDNPrefs.RXGroupVoice(i) / 256) * 256), 2) & Chr(13), 10, 300)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)

            'TX Dest ID
            types.RadioData.NXDNPrefs.DestID(i) = (outBuf(8337 + j) * 256 + outBuf(8336 + j)) And 65535

            offset = 8336 + 8 * i
            SendCmd("*02" & formattedHexint(offset + 1, 4) & formattedHex(Int(types.RadioData.NXDNPrefs.DestID(i) / 256), 2) & Chr(13), 10, 300)
            SendCmd("*02" & formattedHexint(offset, 4) & formattedHex(types.RadioData.NXDNPrefs.DestID(i) - (Int(types.RadioData.NXDNPrefs.DestID(i) / 256) * 256), 2) & Chr(13), 10, 300)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)

            'TX Call Type
            types.RadioData.NXDNPrefs.TXCallType(i) = outBuf(8338 + j)

            offset = 8338 + 8 * i
            SendCmd("*02" & formattedHexint(offset, 4) & formattedHex(types.RadioData.NXDNPrefs.TXCallType(i), 2) & Chr(13), 10, 300)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)

            'RX SQ Type
            types.RadioData.NXDNPrefs.SQType(i) = outBuf(8339 + j)

            offset = 8339 + 8 * i
            SendCmd("*02" & formattedHexint(offset, 4) & formattedHex(types.RadioData.NXDNPrefs.SQType(i), 2) & Chr(13), 10, 300)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)

            'RX RAN
            types.RadioData.NXDNPrefs.RXRAN(i) = outBuf(8340 + j) And 63

            offset = 8340 + 8 * i
            SendCmd("*02" & formattedHexint(offset, 4) & formattedHex(types.RadioData.NXDNPrefs.RXRAN(i), 2) & Chr(13), 10, 300)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)

            'TX RAN
            types.RadioData.NXDNPrefs.TXRAN(i) = outBuf(8341 + j) And 63

            offset = 8341 + 8 * i
            SendCmd("*02" & formattedHexint(offset, 4) & formattedHex(types.RadioData.NXDNPrefs.TXRAN(i), 2) & Chr(13), 10, 300)
            UpdateProgressBar(ProgressBar1, ProgBar1Num)

            j += 8
        Next

        On Error GoTo 0
        Exit Sub

nxdnError:
        MsgBox("NXDN Error!", MsgBoxStyle.OkOnly, "NXDN Error")
        Resume Next

    End Sub

    Public Sub Init_AnalogInfo()

        ' The same error handling applies here: show the message, then carry on with the next
        ' write.
        On Error GoTo AAError

        'Create a Missed Paging Sensor
        SendCmd("*02" & formattedHexint(8404, 4) & formattedHex(outBuf(8404), 2) & Chr(13), 10, 300)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        'ProfileTxPower1
        SendCmd("*02" & formattedHexint(8412, 4) & formattedHex(outBuf(8412), 2) & Chr(13), 10, 300)

        'ProfileTxPower2
        SendCmd("*02" & formattedHexint(8420, 4) & formattedHex(outBuf(8420), 2) & Chr(13), 10, 300)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        'TxRxProf1_Ref
        SendCmd("*02" & formattedHexint(8428, 4) & formattedHex(outBuf(8428), 2) & Chr(13), 10, 300)

        'TxRxProf2_Ref
        SendCmd("*02" & formattedHexint(8436, 4) & formattedHex(outBuf(8436), 2) & Chr(13), 10, 300)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        'TX_LowProf_RF
        SendCmd("*02" & formattedHexint(8444, 4) & formattedHex(outBuf(8444), 2) & Chr(13), 10, 300)

        'TX_HiProf_RF
        SendCmd("*02" & formattedHexint(8452, 4) & formattedHex(outBuf(8452), 2) & Chr(13), 10, 300)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        'Tx_Profile
        SendCmd("*02" & formattedHexint(8460, 4) & formattedHex(outBuf(8460), 2) & Chr(13), 10, 300)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        On Error GoTo 0
        Exit Sub

AAError:
        MsgBox("NXDN Error!", MsgBoxStyle.OkOnly, "NXDN Error")

        Resume Next

    End Sub

    Public Sub InitTuneInfo()
        Dim index As Integer
        Dim tmpString As String
        Dim tmpIvalue As Single
        Dim tInt As Integer
        Dim barFull As Boolean

        ''read Deviation data
        For index = 0 To 7 '8 total chans
            ' The deviation word sits at record bytes 68-69. It is rebuilt high byte first as hex
            ' text and converted by hex2num. It is sent with *17, padded to four characters,
            ' followed by the 0-based channel digit.
            tInt = index * 80 + 7516 + 68
            tmpString = hex2num(formattedHex(outBuf(tInt + 1), 2) & formattedHex(outBuf(tInt), 2))
            SendCmd("*17" & formattedString(tmpString, 4) & index & Chr(13), 2, 1)

            ' Adding a step would overflow ProgressBar1.Maximum and make setting Value throw, so
            ' the bar wraps to 0 first.
            barFull = ProgressBar1.Value + ProgBar1Num > ProgressBar1.Maximum
            If barFull Then ProgressBar1.Value = 0
            ProgressBar1.Value = ProgressBar1.Value + ProgBar1Num
            ProgressBar1.Refresh()
        Next

        ''Read 8282 CTCSS/DCS
        ' Low byte first, as the image holds it.
        tmpString = formattedHex(outBuf(8282), 2) & formattedHex(outBuf(8283), 2)
        SendCmd("*02" & formattedHexint(8282, 4) & tmpString & Chr(13), 1, 1)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        ''Read MTCSS/MDCS setting
        For index = 0 To 7
            ' Same scheme as the deviation loop, using record bytes 66-67 and command *18.
            tInt = index * 80 + 7516 + 66
            tmpString = hex2num(formattedHex(outBuf(tInt + 1), 2) & formattedHex(outBuf(tInt), 2))

            SendCmd("*18" & formattedString(tmpString, 4) & index & Chr(13), 2, 1)
            barFull = ProgressBar1.Value + ProgBar1Num > ProgressBar1.Maximum
            If barFull Then ProgressBar1.Value = 0
            ProgressBar1.Value = ProgressBar1.Value + ProgBar1Num
            ProgressBar1.Refresh()
        Next
        tmpString = formattedHex(outBuf(8280), 2) & formattedHex(outBuf(8281), 2)
        SendCmd("*02" & formattedHexint(8280, 4) & tmpString & Chr(13), 1, 1)
        UpdateProgressBar(ProgressBar1, ProgBar1Num)

        ''Read Sq Settings
        currAlignmentData.CarDetOnSet(0, 0) = outBuf(7590)
        currAlignmentData.CarDetOnSet(0, 1) = outBuf(7591)

        ' The two bytes form a little-endian word, which is read as a negative number in tenths.
        ' For example, 0x38 and 0xFF give 65336; (65536 - 65336) * -1 / 10 = -20. A zero word
        ' gives -6553.6.
        tmpIvalue = currAlignmentData.CarDetOnSet(0, 1) * 256 + currAlignmentData.CarDetOnSet(0, 0)
        tmpIvalue = (65536 - tmpIvalue) * -1.0
        tmpIvalue /= 10
        ' The text box is filled first, then UpdateHiSq is called; the low setting below follows
        ' the same order with UpdateLoSqSet.
        rtbHiSq.Text = tmpIvalue.ToString
        UpdateHiSq()

        currAlignmentData.CarDetOffSet(0, 0) = outBuf(7592)
        currAlignmentData.CarDetOffSet(0, 1) = outBuf(7593)
        tmpIvalue = currAlignmentData.CarDetOffSet(0, 1) * 256 + currAlignmentData.CarDetOffSet(0, 0)
        tmpIvalue = (65536 - tmpIvalue) * -1.0
        tmpIvalue /= 10
        rtbLoSqSet.Text = tmpIvalue.ToString
        UpdateLoSqSet()

        ' EEPROM_Restore calls UpdateDOP and sends *04 again after this routine returns.
        UpdateDOP()

        SendCmd("*04" & Chr(13), 1, 1)
    End Sub

    Public Sub InitAudioInfo()
        Dim tmpString As String
        Dim a As String

        ' The byte at 7579 is sent as decimal text padded to three characters after *10.
        a = formattedString(outBuf(7579).ToString, 3)
        tmpString = "*10" & a & Chr(13)
        SendCmd(tmpString, 1, 1)

    End Sub

    Public Sub InitEncryptInfo()

    End Sub

    'Key Source Changes
    Private Sub dgvKeyData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvKeyData.Click
        ' Reading stays True while the combo box is filled, so cmbKeyReceive_SelectedIndexChanged
        ' only copies the text into the grid and sends nothing.
        KeyIndex = sender.CurrentCell.RowIndex
        Reading = True
        cmbKeyReceive.Text = dgvKeyData.Rows(KeyIndex).Cells(1).Value
        rtbKeyTag.Text = dgvKeyData.Rows(KeyIndex).Cells(2).Value
        rtbKeyTag.SelectionAlignment = HorizontalAlignment.Center
        Reading = False
    End Sub

    Private Sub dgvKeyData_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKeyData.CellClick
        dgvKeyData.Rows(dgvKeyData.CurrentCell.RowIndex).Selected = True
    End Sub

    Private Sub cmbKeyReceive_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKeyReceive.SelectedIndexChanged
        ' The grid cell is updated even while Reading is set, before the early exit.
        dgvKeyData.Rows(KeyIndex).Cells(1).Value = cmbKeyReceive.Text
        If Reading Then Exit Sub
        Dim TXReply, MsgType As String
        TXReply = ""
        MsgType = ""
        Me.Cursor = Cursors.WaitCursor
        ' RTS is raised for 500 ms, followed by a 1 s wait, before the key command is sent.
        SerialPort1.RtsEnable = True
        Thread.Sleep(500)
        SerialPort1.RtsEnable = False
        Thread.Sleep(1000)

        DiskLayer.i = KeyIndex + 1
        ' The key number is 1-based and two digits long. KeyIndex 0 gives "01", and KeyIndex 9
        ' gives "10".
        If (DiskLayer.i < 10) Then
            MsgType = "0" + DiskLayer.i.ToString
        Else
            MsgType = DiskLayer.i.ToString
        End If
        ' Item 0 activates the key, and any other item deactivates it. The stRXCypher entry is set
        ' to match before the command goes out.
        If cmbKeyReceive.SelectedIndex = 0 Then
            types.RadioData.NXDNPrefs.stRXCypher(KeyIndex) = True
            TXReply = "*58Activatek" + MsgType + Chr(13)
        Else
            types.RadioData.NXDNPrefs.stRXCypher(KeyIndex) = False
            TXReply = "*58DeActivatek" + MsgType + Chr(13)
        End If
        ' The command is sent without a ping. The radio is pinged separately after a 500 ms pause,
        ' and then UpdateDLP runs.
        Comm.SendCmd_NoPing(TXReply, 0, 3)
        Thread.Sleep(500)
        Comm.PingRadio()

        UpdateDLP()
        Me.Cursor = Cursors.Default
    End Sub

End Class
