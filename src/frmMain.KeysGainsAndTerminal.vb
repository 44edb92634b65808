' Drives a serial-connected radio from the main form: it zeroizes or enters encryption key slots,
' writes a block of a loaded .cfg image back to the device, sets transmit gains, switches mic or
' aux input flags, and runs a simple terminal. Key entry goes from the dialog to TestCRC32, which
' fills Key_image and calls Calc_Crc32_for_Key; the byte-swapped result is appended to the key
' command. Programming needs ReadEEFile_Debug to fill outBuf before the address loop reads from
' it. Reading and LoadingFormData gate the handlers, Echo holds the latest serial reply, and
' OldValue is shared by both gain text boxes and both scroll bars.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Zeroizes the slot at KeyIndex, then clears the local RX flag and TX entry at KeyIndex + 1,
    ''' so the arrays are one-based against the zero-based slot index, and reloads the key display.
    ''' </summary>
    Private Sub cmdZeroKeyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZeroKeyData.Click


        Dim s As String
        Dim l As Integer
        Dim buf() As Byte
        Dim i, J As Integer

        ' Ignored while a read is in progress, so the port is not shared between two exchanges.
        If Reading = True Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' RTS goes high, then low, for half a second each before the command; every path here that
        ' writes to the radio directly repeats this pulse.
        SerialPort1.RtsEnable = True
        Thread.Sleep(500)
        SerialPort1.RtsEnable = False
        Thread.Sleep(500)
        ' The slot number is one-based and two digits: Str adds a leading space that LTrim
        ' removes, and Right keeps the last two characters, so KeyIndex 4 gives "05" and KeyIndex
        ' 11 gives "12".
        s = "Zeroizek" & Microsoft.VisualBasic.Right("00" & LTrim(Str(KeyIndex + 1)), 2)
        SerialPort1.Write("*58" & s & vbCr)
        Echo = ""
        ' Only bytes already waiting are collected into Echo; there is no delay between the write
        ' and this read.
        l = SerialPort1.BytesToRead
        If l > 0 Then
            ReDim buf(l)
            SerialPort1.Read(buf, 0, l)
            For J = 0 To l - 1
                Echo = Echo & Chr(buf(J))
            Next
        End If
        PingRadio()
        RadioData.NXDNPrefs.stRXCypher(KeyIndex + 1) = False
        RadioData.NXDNPrefs.chTXkeyDLP(KeyIndex + 1) = "0"
        loadKeyData(KeyIndex)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same exchange as the single-slot zeroize but with slot number 99. Afterwards every element
    ''' of both key arrays, including index 0, is cleared locally.
    ''' </summary>
    Private Sub btnZeroIzeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeroIzeAll.Click


        Dim l As Integer
        Dim buf() As Byte
        Dim i, J As Integer

        If Reading = True Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        SerialPort1.RtsEnable = True
        Thread.Sleep(500)
        SerialPort1.RtsEnable = False
        Thread.Sleep(500)
        SerialPort1.Write("*58Zeroizek99" & vbCr)
        Echo = ""
        l = SerialPort1.BytesToRead
        If l > 0 Then
            ReDim buf(l)
            SerialPort1.Read(buf, 0, l)
            For J = 0 To l - 1
                Echo = Echo & Chr(buf(J))
            Next
        End If
        PingRadio()
        For i = 0 To UBound(RadioData.NXDNPrefs.stRXCypher)
            RadioData.NXDNPrefs.stRXCypher(i) = False
        Next
        For i = 0 To UBound(RadioData.NXDNPrefs.chTXkeyDLP)
            RadioData.NXDNPrefs.chTXkeyDLP(i) = "0"
        Next
        loadKeyData(KeyIndex)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Confirms the connected model and loads a .cfg image into outBuf. It then writes outBuf
    ''' addresses &amp;H1B64 through &amp;H210D to the device in 16-byte lines, retrying each line
    ''' once and stopping on a second failure.
    ''' </summary>
    Private Sub cmdProgAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgAll.Click, cmdProgAll2.Click

        Dim rev As Single
        Dim model As Byte
        Dim s As String
        Dim stmp As String = ""
        Dim sCmd As String = ""
        Dim maxlines As Integer

        s = formattedHexint(&H1CC0, 4)
        SetSerialPort(ComSpeed)
        ProgressBar1.Value = 0

        ' ListenForModel also fills MemMapId; on failure the status box is hidden and Reading is
        ' cleared before leaving.
        If ListenForModel(model, stmp, rev, MemMapId) = False Then
            Beep()
            MsgBox("Model not recognized!", MsgBoxStyle.Critical, "Model Error!")
            gbStatus.SendToBack()
            gbStatus.Visible = False
            Me.Cursor = Cursors.Default
            Reading = False
            Exit Sub
        End If

        ' Nothing is written unless an image file was chosen and loaded.
        If ReadEEFile_Debug() = True Then
            Dim block_start As Integer = &H1B64
            Dim block_end As Integer = &H210D

            For i As Integer = block_start To block_end
                s = formattedHexint(i, 4)
                sCmd = ""
                ' The inner loop moves i past the 16 bytes it packs, and the decrement below
                ' undoes one step so that Next lands on the next line's start. Starting at &H1B64,
                ' bytes &H1B64..&H1B73 are sent, i ends at &H1B74, drops to &H1B73, and Next makes
                ' it &H1B74.
                For k As Integer = 0 To 15
                    sCmd += formattedHex(outBuf(i), 2)
                    i = i + 1
                Next
                i -= 1

                ' s still holds the line's start address, formatted before the inner loop moved i.
                Me.Label20.Text = s
                Me.Label20.Refresh()
                Me.Label21.Text = s
                Me.Label21.Refresh()

                ' Each line is "*02", four hex address digits, 32 hex data digits and CR LF; the
                ' expected length passed is the data length plus 8, so 40 for a full line.
                If SendCmd("*02" + s + sCmd + vbCr + vbLf, (Len(sCmd) + 8), 1) = False Then
                    If SendCmd("*02" + s + sCmd + vbCr + vbLf, (Len(sCmd) + 8), 1) = False Then
                        MsgBox("Programming failed at address " & s & ".", MsgBoxStyle.Critical, "Programming Error!")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                sCmd = ""
            Next
            ' The closing "*04" is sent only after every line succeeded.
            SendCmd("*04" + vbCr, 1, 1)
            MsgBox("Finished programming.", MsgBoxStyle.OkOnly, "Finished")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a .cfg file and parses its data line into outBuf; returns True only when
    ''' a file was chosen and its first line is exactly "rrcp2".
    ''' </summary>
    Public Function ReadEEFile_Debug() As Boolean
        Dim hex_line As String
        Dim ImageCnt As Integer
        Dim stmp As String
        Dim isFile As Boolean = False
        Dim lineCount As Integer
        Me.Refresh()
        OpenFileDialog1.Filter = "Radio Data Files (*.cfg)|*.cfg"
        OpenFileDialog1.FilterIndex = 1
        ' The open and save dialogs share one folder: whichever one was set is copied to the
        ' other, falling back to the startup folder, and both follow the folder of the file just
        ' opened.
        If OpenFileDialog1.InitialDirectory = "" Then
            If SaveFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
            End If
        End If
        ' A remembered save name without a CFG extension is cleared.
        If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 3)) <> "CFG" Then
            SaveFileDialog1.FileName = ""
        End If
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = OpenFileDialog1.FileName
            Dim myReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName)

            Dim IncomingLine As String
            Dim ImageIndex As Integer
            Dim MemoryCnt As Integer
            IncomingLine = myReader.ReadLine ' read header
            If IncomingLine = "rrcp2" Then
                'read file information
                IncomingLine = myReader.ReadLine 'skip CPU type
                ' This third line read is the one parsed as image data below.
                IncomingLine = myReader.ReadLine 'skip Model 
                MemoryCnt = 0
                ImageCnt = 1

                ' ImageIndex is also incremented inside the body, so it walks the odd positions 1,
                ' 3, 5 up to 18431 and each two-character pair becomes one byte. Positions 1-2 go
                ' to outBuf(0) and 3-4 to outBuf(1), giving 9216 bytes in all.
                For ImageIndex = ImageCnt To 18432
                    outBuf(MemoryCnt) = hex2num(Mid(IncomingLine, ImageIndex, 2))
                    MemoryCnt = MemoryCnt + 1
                    ImageIndex = ImageIndex + 1
                Next
            Else
                MsgBox("This file cannot be restored using this option.", MsgBoxStyle.Critical, "Incorrect Option")
                myReader.Close()
                Exit Function
            End If
            isFile = True
            myReader.Close()
        End If
        Return isFile
    End Function

    ''' <summary>
    ''' Fills crc32Table with the reflected CRC-32 table of polynomial &amp;HEDB88320.
    ''' </summary>
    Public Sub CRC32Initialize()
        Dim crc As Long

        For i As Integer = 0 To 255
            crc = i
            For bit As Integer = 0 To 7
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HEDB88320L Else crc = crc >> 1
            Next
            crc32Table(i) = crc
        Next
    End Sub

    ''' <summary>
    ''' Computes the CRC-32 of the 32 bytes Key_image(0..31) into crc32Result: it starts at all
    ''' ones, folds each byte through the table built by CRC32Initialize, and inverts at the end.
    ''' </summary>
    Public Sub Calc_Crc32_for_Key()
        Dim crc32Temp As Long '32-bit temporary holding
        Dim crc32TempByte As Long 'byte from the string, to be pulled
        Dim crc32TableIndex As Long 'the index in the lookup table.

        ' The table is rebuilt on every call, so callers need no separate initialization step.
        CRC32Initialize()

        crc32Result = &HFFFFFFFF 'set Result to initial value

        For hexbyte As Long = 0 To 31 'byte by byte do the following

            crc32TempByte = Key_image(hexbyte) 'pull out a byte (character)
            ' The low byte of the running value, XORed with the data byte, picks the table entry.
            ' The masked divide that follows is a logical right shift by 8, so &H12345678 becomes
            ' &H00123456 before it is XORed with that entry.
            crc32TableIndex = (crc32Result And &HFF) Xor crc32TempByte 'get the index (0-255) based on the cumulative results and byte value

            'result of XOR is index to table
            'result is ANDed with the XOR asked by using mask 0x00ffffff
            crc32Result = ((crc32Result And -&H100) \ &H100) And &HFFFFFF

            crc32Result = crc32Result Xor crc32Table(crc32TableIndex) 'xor the # with the # being refered to in the table
        Next hexbyte

        ' Not on a Long also sets the upper 32 bits, leaving a negative value; TestCRC32 keeps
        ' only the last eight hex digits, which hold the 32-bit checksum.
        crc32Result = Not (crc32Result) 'NOT (invert every bit) the answer
    End Sub
    ''' <summary>
    ''' Test routine: after the usual RTS pulse it holds RTS high while writing the 12-character
    ''' text, then drops it half a second later.
    ''' </summary>
    Private Sub cmdTestCTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestCTS.Click

        Dim k As String

        k = "Hello World!"
        SerialPort1.RtsEnable = True
        Thread.Sleep(500)
        SerialPort1.RtsEnable = False
        Thread.Sleep(500)
        k = Mid(k, 1, 12)
        SerialPort1.RtsEnable = True
        Thread.Sleep(500)
        SerialPort1.Write(k)
        Thread.Sleep(500)
        SerialPort1.RtsEnable = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Turns Keystr into bytes and builds CRC32str, the key checksum as eight hex digits in
    ''' reversed byte order.
    ''' </summary>
    Private Sub TestCRC32()
        Dim i As Integer
        Dim s3 As String

        Dim J As Integer = 0
        ' Each pair of hex digits becomes one byte; the pair starting at character i + 1 goes to
        ' Key_image(i / 2).
        For i = 0 To Len(Keystr) Step +2
            Key_image(J) = hex2num(Mid(Keystr, i + 1, 2))
            J += 1
        Next i

        Calc_Crc32_for_Key()
        s3 = Microsoft.VisualBasic.Right("00000000" & Hex$(crc32Result), 8)
        ' Bytes are reversed for sending: crc32Result &H12345678 gives s3 "12345678" and CRC32str
        ' "78563412".
        CRC32str = Microsoft.VisualBasic.Mid(s3, 7, 2) + Microsoft.VisualBasic.Mid(s3, 5, 2) + Microsoft.VisualBasic.Mid(s3, 3, 2) + Microsoft.VisualBasic.Mid(s3, 1, 2)
    End Sub


    ''' <summary>
    ''' Runs the key entry dialog and marks the slot as enabled for receive. If the key at KeyIndex
    ''' is exactly 64 hex characters, it sends that key with its checksum as a "*57" command. A
    ''' reply containing "Duplicate" is shown to the user, otherwise UpdateDLP runs, and the key
    ''' display is reloaded either way.
    ''' </summary>
    Private Sub cmdEntKeyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEntKeyData.Click

        Dim s As String
        Dim buf() As Byte
        Dim l As Byte
        Dim k As Short
        Dim tstr As String = ""
        Dim m As Byte = 0
        Dim i As Integer
        Dim dlgResult As System.Windows.Forms.DialogResult

        dlgResult = DiaEnterKeyData.ShowDialog()
        ' The dialog result is captured before disposal; Cancel ends the handler with nothing
        ' changed.
        DiaEnterKeyData.Dispose()

        If dlgResult <> System.Windows.Forms.DialogResult.Cancel Then
            RadioData.NXDNPrefs.stRXCypher(KeyIndex + 1) = True

            ' Packs stRXCypher into eight bytes, one bit per slot. Within each group of eight,
            ' element k*8+7 lands in the top bit and k*8 in the bottom, so only element k*8 set
            ' gives &H01 and only k*8+7 set gives &H80.
            For k = 0 To 7
                i = 7
                Do While i >= 0
                    If (RadioData.NXDNPrefs.stRXCypher(i + (k * 8))) Then
                        m = m + 1
                    End If
                    If i <> 0 Then
                        m = m << 1
                    End If
                    i = i - 1
                Loop
                tstr = tstr & "" + formattedHex(m, 2)
                m = 0
            Next k
        Else
            Exit Sub
        End If


        Me.Cursor = Cursors.Default
        Me.Refresh()

        Keystr = RadioData.NXDNPrefs.stCypher_2(KeyIndex)
        ' The 64-character check comes first because TestCRC32 converts Keystr two characters at a
        ' time into 32 key bytes.
        If Len(Keystr) = 64 Then 'insure the requirements are met prior to allowing the enter to occur
            Call TestCRC32()
            ' k is reused as the one-based slot number, zero-padded to two digits below 10.
            k = KeyIndex + 1
            If k < 10 Then
                tstr = "0" & k.ToString
            Else
                tstr = k.ToString
            End If
            ' Command layout: "*57k", two-digit slot, "=", 64 key hex digits, 8 checksum hex
            ' digits, CR.
            s = "*57k" + tstr + "=" + Keystr + CRC32str + vbCr
            SerialPort1.RtsEnable = True
            Thread.Sleep(500)
            SerialPort1.RtsEnable = False
            Thread.Sleep(500)
            SerialPort1.Write(s)
            ' Unlike the zeroize handlers, this waits half a second before reading, so the reply
            ' has time to arrive.
            Thread.Sleep(500)
            l = SerialPort1.BytesToRead
            ReDim buf(l)
            SerialPort1.Read(buf, 0, l)
            Echo = Chr(buf(0))
            For k = 1 To l - 1
                Echo = Echo & Chr(buf(k))
            Next k
        End If

        If InStr(Echo, "Duplicate") > 0 Then
            ' The last two characters of the reply are dropped before it is shown.
            MsgBox(Mid(Echo, 1, Len(Echo) - 2) + ". Key not programmed.", MsgBoxStyle.Information, "Duplicate Key Error!")
        Else
            UpdateDLP()
        End If

        loadKeyData(KeyIndex + 0)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Radio-button changes resend gains only after form loading is done; UpdateTXGN itself skips
    ''' the send when nothing changed.
    ''' </summary>
    Private Sub rbNXDNgain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNXDNgain0dB.CheckedChanged, rbNXDNgain3dB.CheckedChanged, rbNXDNgain6dB.CheckedChanged, rbNXDNgain12dB.CheckedChanged, rbNXDNgain16dB.CheckedChanged, rbNXDNgain19dB.CheckedChanged, rbNXDNgain22dB.CheckedChanged
        If LoadingFormData = True Then Exit Sub

        UpdateTXGN()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub rbAnalog_gainB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnalog_gain0dB.CheckedChanged, rbAnalog_gain3dB.CheckedChanged, rbAnalog_gain6dB.CheckedChanged, rbAnalog_gain9dB.CheckedChanged, rbAnalog_gain12dB.CheckedChanged, rbAnalog_gain16dB.CheckedChanged, rbAnalog_gain19dB.CheckedChanged, rbAnalog_gain22dB.CheckedChanged
        If LoadingFormData = True Then Exit Sub

        UpdateTXGN()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Moving the bar copies its value into the text box and into OldValue, so the box's Leave
    ''' handler keeps the new value instead of reverting it. It then sends the gains.
    ''' </summary>
    Private Sub hsAnalogGain_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsAnalogGain.Scroll

        ' Focus moves to the bar before the text is rewritten, so any pending edit in the text box
        ' loses focus first.
        If hsAnalogGain.Focused = False Then
            hsAnalogGain.Focus()
        End If
        If Not (e.NewValue = e.OldValue) Then
            rtbAnalogGain.Text = e.NewValue
            OldValue = e.NewValue
            rtbAnalogGain.SelectionAlignment = HorizontalAlignment.Center
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            UpdateTXGN()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Remembers the text on entry so Leave can undo an edit that was not confirmed with Enter.
    ''' </summary>
    Private Sub rtbAnalogGain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbAnalogGain.Enter
        OldValue = rtbAnalogGain.Text

    End Sub
    Private Sub rtbAnalogGain_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles rtbAnalogGain.KeyPress

        ' Enter commits the typed value: it is pushed into the scroll bar, which must accept it as
        ' an integer within its range, and the text is then rewritten from the bar.
        If (EnterKeypress(rtbAnalogGain, e) And e.KeyChar = vbCr) Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsAnalogGain.Value = CInt(rtbAnalogGain.Text)
            rtbAnalogGain.Text = hsAnalogGain.Value
            OldValue = rtbAnalogGain.Text
            rtbAnalogGain.SelectionAlignment = HorizontalAlignment.Center
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            UpdateTXGN()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbAnalogGain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbAnalogGain.Leave
        ' Any text not committed with Enter or a scroll is reset to OldValue.
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Mirrors hsAnalogGain_Scroll for the NXDN gain bar and text box.
    ''' </summary>
    Private Sub hsNXDNgain_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsNXDNgain.Scroll
        If hsNXDNgain.Focused = False Then
            hsNXDNgain.Focus()
        End If
        If Not (e.NewValue = e.OldValue) Then
            rtbNXDNGain.Text = e.NewValue
            OldValue = e.NewValue
            rtbNXDNGain.SelectionAlignment = HorizontalAlignment.Center
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            UpdateTXGN()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbNXDNgain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbNXDNGain.Enter
        OldValue = rtbNXDNGain.Text

    End Sub
    ''' <summary>
    ''' Mirrors the analog Enter handling for the NXDN text box.
    ''' </summary>
    Private Sub rtbNXDNgain_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles rtbNXDNGain.KeyPress

        If (EnterKeypress(rtbNXDNGain, e) And e.KeyChar = vbCr) Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsNXDNgain.Value = CInt(rtbNXDNGain.Text)
            rtbNXDNGain.Text = hsNXDNgain.Value
            OldValue = rtbNXDNGain.Text
            rtbNXDNGain.SelectionAlignment = HorizontalAlignment.Center
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            UpdateTXGN()
            Me.Cursor = Cursors.Default
        End If
    End Sub


    Private Sub rtbNXDNgain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbNXDNGain.Leave
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' Builds the four-byte gain setting and sends it as "*15" only when it differs from the last
    ''' one sent, then stores the values in rows 0 to 3 of AuxInGNArray.
    ''' </summary>
    Private Sub UpdateTXGN()
        Static LastResult As String = ""
        Dim result As String
        Dim i As Integer
        Dim idx As Integer
        Dim stmp As String

        stmp = ""
        i = 0
        ' The NXDN choice sets the upper bits in steps of 8, and the analog choice adds 0 to 7 in
        ' the low three bits. NXDN 12 dB with analog 6 dB gives 32 + 2 = 34, sent as hex "22"; the
        ' 0 dB buttons leave their part at 0.
        If rbNXDNgain3dB.Checked = True Then
            stmp = "3 dB "
            i = 8
        End If
        If rbNXDNgain6dB.Checked = True Then
            stmp = "6 dB "
            i = 16
        End If
        If rbNXDNgain9dB.Checked = True Then
            stmp = "9 dB "
            i = 24
        End If
        If rbNXDNgain12dB.Checked = True Then
            stmp = "12 dB "
            i = 32
        End If
        If rbNXDNgain16dB.Checked = True Then
            stmp = "16 dB "
            i = 40
        End If
        If rbNXDNgain19dB.Checked = True Then
            stmp = "19 dB "
            i = 48
        End If
        If rbNXDNgain22dB.Checked = True Then
            stmp = "22 dB "
            i = 56
        End If

        If (rbAnalog_gain3dB.Checked = True) Then
            i = i + 1
        End If
        If (rbAnalog_gain6dB.Checked = True) Then
            i = i + 2
        End If
        If (rbAnalog_gain9dB.Checked = True) Then
            i = i + 3
        End If
        If (rbAnalog_gain12dB.Checked = True) Then
            i = i + 4
        End If
        If (rbAnalog_gain16dB.Checked = True) Then
            i = i + 5
        End If
        If (rbAnalog_gain19dB.Checked = True) Then
            i = i + 6
        End If
        If rbAnalog_gain22dB.Checked = True Then
            i = i + 7
        End If

        ' Fields in order: the NXDN text value, the analog text value, a fixed zero byte, then the
        ' combined selection code.
        result = formattedHex(rtbNXDNGain.Text, 2)
        result = result & formattedHex(rtbAnalogGain.Text, 2)
        result = result & "00"
        result = result & formattedHex(i, 2)

        ' LastResult is Static, so it persists across calls and suppresses a repeat send of an
        ' unchanged setting.
        If LastResult = result Then Exit Sub
        LastResult = result

        SendCmd("*15" & result & vbCr, 1, 1)
        For idx = 0 To 3
            currAlignmentData.AuxInGNArray(idx, 3) = CByte(i)
            currAlignmentData.AuxInGNArray(idx, 0) = CByte(Val((rtbNXDNGain.Text)))
            currAlignmentData.AuxInGNArray(idx, 1) = CByte(Val(rtbAnalogGain.Text))
        Next idx
    End Sub

    ''' <summary>
    ''' Both buttons of the pair raise CheckedChanged when the choice switches, so ProgEEFLAG runs
    ''' for each. Choosing aux input sets the preamp-disable flag and greys out the NXDN TX group.
    ''' </summary>
    Private Sub rbNXDNAuxIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNXDNMicIn.CheckedChanged, rbNXDNAuxIn.CheckedChanged
        If Reading = True Then Exit Sub

        If rbNXDNAuxIn.Checked = True Then
            NXDN_Mic_PreAmp_Disable = True
            gbNXDNTX.Enabled = False
        Else
            NXDN_Mic_PreAmp_Disable = False
            gbNXDNTX.Enabled = True
        End If

        ProgEEFLAG()
    End Sub


    ''' <summary>
    ''' Same as the NXDN handler, for the analog mic/aux choice and gbAnalogTx.
    ''' </summary>
    Private Sub rbAnalogAuxIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnalogMicIn.CheckedChanged, rbAnalogAuxIn.CheckedChanged
        If Reading = True Then Exit Sub

        If rbAnalogAuxIn.Checked = True Then
            Analog_Mic_PreAmp_Disable = True
            gbAnalogTx.Enabled = False
        Else
            Analog_Mic_PreAmp_Disable = False
            gbAnalogTx.Enabled = True
        End If

        ProgEEFLAG()
    End Sub

    ''' <summary>
    ''' Every keystroke goes straight to the port; Enter is sent but not inserted in the box, which
    ''' checkport fills from incoming data.
    ''' </summary>
    Private Sub rtbTerminal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTerminal.KeyPress
        SerialPort1.Write(e.KeyChar)
        If e.KeyChar = ControlChars.Cr Then e.KeyChar = vbNullChar
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Polls the port on every tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        checkport()
    End Sub


    ''' <summary>
    ''' Waits until incoming data stops growing, then moves all of it into Echo and appends it to
    ''' the terminal.
    ''' </summary>
    Public Sub checkport()
        Dim l As Integer
        Dim J As Integer
        Dim i As Integer
        Dim buf() As Byte

        J = SerialPort1.BytesToRead()

        If (J > 0) Then
            i = 0
            ' The byte count must stay unchanged for ten 50 ms polls in a row, about half a
            ' second. Any growth resets the counter, so 5 bytes followed by 12 on the next poll
            ' restarts the wait with 12.
            Do
                l = SerialPort1.BytesToRead()

                If (l > J) Then
                    J = l
                    i = 0
                Else
                    i = i + 1
                    System.Threading.Thread.Sleep(50)
                End If

            Loop Until i = 10

            ReDim buf(l)
            SerialPort1.Read(buf, 0, l)
            Echo = Chr(buf(0))
            For i = 1 To l - 1
                Echo = Echo & Chr(buf(i))
            Next

            rtbTerminal.AppendText(Echo)
            rtbTerminal.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Callback signature that takes one string.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal [text] As String)
End Class
