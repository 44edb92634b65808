' Talks to a radio over SerialPort1. It probes the radio with "$" characters, checks the reply and
' streams S-record lines to its boot loader, waiting for an acknowledgement character after each
' line. It builds that S-record image with a four-byte CRC patch, lists the COM ports, keeps
' settings in rcps.ini, and packs a date into four bytes that are stored in outBuf and sent as a
' "*72" command. The methods share several fields, chiefly SerialPort1, Echo, Path and FileName,
' Srec_image with Start_of_App and LastRecord, AvComPorts and comavail, and IniData. OpenINI
' relies on FindPorts having filled AvComPorts and comavail first.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging.ImageAttributes
Imports System.Drawing.Printing
Imports System.Threading
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Makes at most three probing passes and returns True on the first pass that gets a recognised
    ''' reply, also setting RadioPresent; after three failed passes it returns False and leaves
    ''' RadioPresent untouched.
    ''' </summary>
    Public Function PingRadioVoice() As Boolean
        ' check if Radio present, buy sending $...if does not receive anything after 3 sends then give up.
        Dim Count As Integer = 0
        ' Each failed pass adds one, either inside the reply branch or at the bottom of the loop
        ' but never both, so the loop ends when this passes 2.
        Dim ValueCount As Byte = 0
        Dim RandomG(2) As Byte
        Dim Bytecount As Integer
        Dim InBuffer As Byte()
        PingRadioVoice = False
        Do While (True)
            Echo = ""
            Thread.Sleep(20)
            SerialPort1.Write("$")
            Thread.Sleep(20)
            SerialPort1.Write("$")
            Thread.Sleep(20)
            ' Anything the first two "$" characters produced is dropped here, so only the reply to
            ' the third one is examined.
            SerialPort1.DiscardInBuffer()
            SerialPort1.DiscardOutBuffer()
            Thread.Sleep(20)
            SerialPort1.Write("$")
            Thread.Sleep(20)
            Bytecount = SerialPort1.BytesToRead
            If Bytecount > 0 Then
                ReDim InBuffer(Bytecount)
                SerialPort1.Read(InBuffer, 0, Bytecount)
                For Count = 0 To Bytecount
                    Echo = Echo & Chr(InBuffer(Count))
                Next
                ' InStr gives 0 when the text is absent, so the bitwise Or of the two positions is
                ' nonzero as soon as either "OK" or "$" appears.
                If InStr(Echo, "OK") Or InStr(Echo, "$") Then 'got something back
                    PingRadioVoice = True
                    RadioPresent = True
                Else
                    ValueCount += 1
                    Thread.Sleep(100)
                    If ValueCount > 2 Then Exit Do
                    Continue Do
                End If
            Else
                ' With no reply yet, two more "$" characters are sent 100 ms apart and whatever
                ' has arrived is read; here only "OK" counts as success.
                Thread.Sleep(100)
                SerialPort1.Write("$")
                Bytecount = SerialPort1.BytesToRead
                ReDim RandomG(Bytecount)
                SerialPort1.Read(RandomG, 0, Bytecount)
                Thread.Sleep(100)
                SerialPort1.Write("$")
                Thread.Sleep(100)
                Bytecount = SerialPort1.BytesToRead
                ReDim RandomG(Bytecount)
                SerialPort1.Read(RandomG, 0, Bytecount)
                ' When nothing arrived, Bytecount is 0 and ReDim still leaves one zero element, so
                ' indexing 0 does not fail.
                Echo = Chr(RandomG(0))
                For Count = 1 To Bytecount
                    Echo = Echo & Chr(RandomG(Count))
                Next
                Thread.Sleep(2)
                If InStr(Echo, "OK") Then 'got something back
                    PingRadioVoice = True
                    RadioPresent = True
                End If
            End If

            ' Reached after the no-reply branch or after a reply that matched; a match ends the
            ' loop at once.
            If Not PingRadioVoice Then
                ValueCount += 1
                Thread.Sleep(100)
                If ValueCount > 2 Then Exit Do
            Else
                Exit Do
            End If
        Loop
    End Function

    ''' <summary>
    ''' Returns True only after the whole image has been sent and the final S5 line was acknowledged
    ''' with "G". Every early exit returns False, and a retry after a failed S5 line reruns the
    ''' whole routine from file selection onward.
    ''' </summary>
    Public Function UpgradeFirmwareATSAMG55J19(ByVal fWareName As String) As Boolean
        Dim Message As Object
        Dim packet As String
        Dim myTextReader As IO.StreamReader
        Dim bool As Boolean
        Dim Count, Line, RetryCount, WaitCount, CheckSum As Integer
        Dim SrecType As String
        Dim Bytecount As Object
        Static openFileDialog1 As New OpenFileDialog()
        Dim x(16383) As String
        Dim resultData(256) As Byte
        Dim Percent As Single
        Dim percentage As Integer
        bool = True
        Line = 0
        SrecType = ""
        CheckSum = 0

        Do While (True)

            UpgradeFirmwareATSAMG55J19 = False
            Count = 0

            openFileDialog1.Filter = "Radio Data Files (*.S19)|*.S19"
            openFileDialog1.FilterIndex = 1
            ' With an empty name the user picks the file, and the folder is remembered for the
            ' next time the static dialog opens.
            If fWareName = "" Then
                ' CheckSum briefly holds the DialogResult, where OK is 1, before it is reused as a
                ' checksum, a loop index and a message-box result.
                CheckSum = openFileDialog1.ShowDialog
            Else
                CheckSum = 1
            End If
            If CheckSum = 1 Then
                If fWareName = "" Then
                    openFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(openFileDialog1.FileName)
                    FileName = openFileDialog1.FileName
                Else
                    FileName = fWareName
                End If
                Path = IO.Path.GetDirectoryName(FileName)
                myTextReader = My.Computer.FileSystem.
                    OpenTextFileReader(FileName)
                packet = myTextReader.ReadLine
                ' The first line of the chosen file must be exactly this marker, otherwise nothing
                ' is sent to the radio.
                If packet = "RADIOTYPE=DTXNXDN-460" Then
                    myTextReader.Close()
                    SetStatus("Creat Srec_image.txt.")
                    ' Process_Boot_srec must leave Srec_image.txt in the same folder, because that
                    ' file, not the chosen one, is what gets sent.
                    If Not Process_Boot_srec(FileName) Then
                        HideStatus()
                        Exit Function
                    End If
                    FileName = Path & "\Srec_image.txt"
                    myTextReader = My.Computer.FileSystem.
                        OpenTextFileReader(FileName)
                    ' Lines are buffered until the first empty one, with at most 16384 kept; Count
                    ' ends at the index of that empty line.
                    For Count = 0 To 16383
                        x(Count) = myTextReader.ReadLine
                        If x(Count) = "" Then Exit For
                    Next
                    ' The progress scale comes from this count: 1004 lines give Count 1000 and
                    ' Percent 10, so after line k the bar shows k / 10, capped at 100.
                    Count = Count - 4
                    myTextReader.Close()
                    Percent = Count / 100
                Else
                    myTextReader.Close()
                    MsgBox("Cannot Upgrade Firmware!,wrong radio type.", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
                    Me.Refresh()
                    Exit Function
                End If
            Else
                Me.Refresh()
                Exit Function
            End If

            UpdateStatusText("Updating firmware...")

            SendCmd("*06" & vbCr, 18, 1)
            Thread.Sleep(500)
            ' "*77" checks that the radio answers; if it does not, the user is told and the
            ' routine returns False without sending anything.
            If Not SendCmd("*77" & vbCr, 0, 1) Then 'see if a nxdn radio is present
                MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Else
                ' The 2.5 s pause comes before the first record is written.
                Thread.Sleep(2500)
                BootInProcess = True
                UpdateStatusText("Programming firmware...")

                Count = 0
                RetryCount = 0
                bool = True
                While (x(Count) <> "")
                    SrecType = Mid$(x(Count), 1, 2)
                    ' S3 lines are not sent, but they still advance the progress bar.
                    If SrecType <> "S3" Then
                        While (True)
                            Echo = ""

                            If SrecType = "S5" Then
                                ' Message is reused as a poll count: 200 one-millisecond polls for
                                ' the closing S5 line and 80 for any other line.
                                Message = 200
                            Else
                                Message = 80
                            End If

                            SerialPort1.Write(x(Count) & vbCr)
                            Thread.Sleep(25)

                            ' Each poll appends any waiting bytes to Echo and stops early once a
                            ' lowercase "g" has arrived.
                            For WaitCount = 0 To Message

                                Bytecount = SerialPort1.BytesToRead
                                If Bytecount > 0 Then
                                    SerialPort1.Read(resultData, 0, Bytecount)
                                    For CheckSum = 0 To Bytecount - 1
                                        Echo = Echo & Chr(resultData(CheckSum))
                                    Next
                                    If InStr(Echo, "g") Then Exit For
                                End If
                                Thread.Sleep(1)
                            Next


                            If SrecType = "S2" Then ' for last s2 line do differently
                                If InStr(Echo, "g") Then ' success transferring firmware
                                    RetryCount = 0
                                Else
                                    CheckSum = 1
                                    If RetryCount > 1 Then
                                        CheckSum = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Firmware Update Error")
                                    Else
                                        RetryCount += 1
                                        Continue While
                                    End If
                                    If CheckSum = 1 Then
                                        ' RetryCount is not reset here, so after a restart the
                                        ' next failed line asks the user straight away.
                                        Count = 0
                                        Continue While
                                    ElseIf CheckSum = 2 Then
                                        BootInProcess = False
                                        Me.Refresh()
                                        Me.Cursor = Cursors.Default
                                        Exit Function
                                    End If
                                End If
                            ElseIf SrecType = "S5" Then ' for last S5 line checksum
                                ' The S5 line needs an uppercase "G"; on failure OK reruns the
                                ' whole Do loop, which reopens the file, rebuilds the image and
                                ' sends "*06" and "*77" again.
                                If InStr(Echo, "G") Then ' success transferring firmware
                                Else
                                    CheckSum = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Firmware Update Error")
                                    If CheckSum = 1 Then
                                        Continue Do
                                    ElseIf CheckSum = 2 Then
                                        BootInProcess = False
                                        Me.Refresh()
                                        Me.Cursor = Cursors.Default
                                        Exit Function
                                    End If
                                End If
                            End If

                            ' Lines other than S2 and S5 get no acknowledgement check; the inner
                            ' loop is left after the wait.
                            Exit While
                        End While
                    End If
                    Line = 0

                    Count += 1
                    percentage = CInt(Count / Percent)
                    If percentage > 100 Then percentage = 100
                    ProgressBar1.Value = percentage
                    ProgressBar1.Refresh()
                End While

                HideStatus()

                BootInProcess = False
                Debug.Print("Done")
                Beep()

                ' report done
                MsgBox("Upgrade firmware complete. Cycle the power on the radio.", MsgBoxStyle.OkOnly, "Upgrade Successful!")
                UpgradeFirmwareATSAMG55J19 = True

                Me.Refresh()
                Me.Cursor = Cursors.Default
            End If
            ' The Do loop repeats only through the Continue Do taken after a failed S5 line.
            Exit Do
        Loop
    End Function

    Private Sub UpgradeFirmwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeFirmwareToolStripMenuItem.Click
        UpgradeFirmwareATSAMG55J19("")
    End Sub

    ''' <summary>
    ''' Adds four bytes after LastRecord so that the CRC-32 of Srec_image(Start_of_App) to
    ''' Srec_image(LastRecord) comes out as u32wantedcrc. The wanted register is run back through
    ''' 32 bits with gf, the reversed polynomial, and the register the image left is taken off.
    ''' </summary>
    Public Sub Replace_CRC32()
        ' The register starts at all ones, and each byte is folded in from the low end through the
        ' table, as in the reflected CRC-32.
        Dim crc As UInt32 = &HFFFFFFFFUI
        ' The wanted value is read as hex and inverted, undoing the final inversion that CRC-32
        ' applies.
        Dim fix As UInt32 = Not Convert.ToUInt32(u32wantedcrc, 16)
        Dim i As Integer

        ' CRC32Initialize is called before crc32Table is read.
        CRC32Initialize()
        For i = Start_of_App To LastRecord
            crc = (crc >> 8) Xor CUInt(crc32Table((crc Xor Srec_image(i)) And &HFF))
        Next
        For i = 1 To 32
            If (fix And &H80000000UI) <> 0 Then fix = (fix << 1) Xor gf Else fix = fix << 1
        Next
        ' Xoring the wound-back register with the image's register gives the four bytes that carry
        ' one into the other.
        fix = fix Xor crc
        ' The four bytes go out low byte first.
        For i = 1 To 4
            ' LastRecord grows by four, so anything that later walks Start_of_App to LastRecord,
            ' such as ProcessFlash, includes the patch.
            LastRecord += 1
            Srec_image(LastRecord) = fix And &HFF
            fix = fix >> 8
        Next
    End Sub

    ''' <summary>
    ''' Writes Srec_image(Start_of_App) to Srec_image(LastRecord) to Path &amp; "\Srec_image.txt" as
    ''' S2 records of up to 32 bytes, then one S5 record with their number. These are the lines
    ''' that UpgradeFirmwareATSAMG55J19 sends to the boot loader.
    ''' </summary>
    Public Sub ProcessFlash()
        Dim sw As IO.StreamWriter
        Dim Line As String
        Dim Records, Bytes, Sum As Integer

        ' Nothing is written while DoFlash is False, and any existing Srec_image.txt is then left
        ' as it is.
        If Not DoFlash Then Exit Sub
        sw = My.Computer.FileSystem.OpenTextFileWriter(Path & "\Srec_image.txt", False)
        ' The file is overwritten, not appended, and one S2 line is written per 32-byte block.
        For Address As Integer = Start_of_App To LastRecord Step 32
            ' Only the last block can be short: with Start_of_App 0 and LastRecord 99, blocks
            ' start at 0, 32, 64 and 96, and the last holds 99 - 96 + 1 = 4 bytes.
            Bytes = Math.Min(32, LastRecord - Address + 1)
            ' The count covers the three address bytes, the data and the checksum.
            Line = "S2" & formattedHexint(Bytes + 4, 2) & formattedHexint(Address, 6)
            ' The checksum covers the count byte and the three address bytes; the top byte is not
            ' masked, so addresses are assumed to fit in 24 bits.
            Sum = Bytes + 4 + (Address >> 16) + ((Address >> 8) And &HFF) + (Address And &HFF)
            For i As Integer = Address To Address + Bytes - 1
                Line &= formattedHex(Srec_image(i), 2)
                Sum += Srec_image(i)
            Next
            ' The checksum is the one's complement of the low byte of the sum.
            Line &= formattedHexint((Not Sum) And &HFF, 2)
            If debugBoot Then Debug.Print(Line)
            sw.WriteLine(Line)
            Records += 1
        Next
        ' Four records give 3 + 0 + 4 = 7, whose complemented low byte is F8, so the line reads
        ' S5030004F8.
        sw.WriteLine("S503" & formattedHexint(Records, 4) & formattedHexint((Not (3 + (Records >> 8) + (Records And &HFF))) And &HFF, 2))
        sw.Close()
    End Sub

    Private Sub cmdProgCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgCfg.Click
        diaProgCfg.ShowDialog()
    End Sub

    Private Sub cmdProgRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgRadio.Click


        Dim Size As Byte
        Dim count As Integer
        Dim InBuffer As Byte()
        Dim ex As Exception


        ' Without a COM port only the message is shown; otherwise ReadRadio runs whether or not
        ' the probe below got a reply.
        If comavail Then

            Comm.SetSerialPort(ComSpeed)

            ' search for radio type
            SerialPort1.Write("$")
            Thread.Sleep(20)
            ' Only one 20 ms wait follows the "$", so a late reply is not seen.
            Size = SerialPort1.BytesToRead

            If Size > 0 Then
                ReDim InBuffer(Size)
                SerialPort1.Read(InBuffer, 0, Size)
                For count = 0 To Size
                    Echo = Echo & Chr(InBuffer(count))
                Next
                ' Echo is appended to, not cleared, so text from an earlier exchange also matches;
                ' "OK" switches the display from the splash panel to the progress view.
                If InStr(Echo, "OK") Then 'got something back
                    ProgressBar1.Value = 0
                    gbStatus.BringToFront()
                    ProgressBar1.Visible = True
                    gbStatus.Visible = True
                    gbStatus.Refresh()
                    pnlSplash.Visible = False
                    Me.Refresh()
                    Comm.Reset()
                End If
            End If

            ' A failed read brings the splash panel back and closes the port, ignoring any error
            ' the close raises.
            If ReadRadio() Then
                MenuStrip1.Visible = True
                TableLayoutPanel2.BringToFront()

                Splash = False
            Else
                pnlSplash.Visible = True
                If SerialPort1.IsOpen Then
                    Try
                        SerialPort1.Close() 'close port

                    Catch ex
                    Finally
                    End Try
                End If

            End If

        Else
            MsgBox("Comport is not detected!", MsgBoxStyle.Critical, "No Comport!")
        End If

    End Sub

    Public Function FindPorts(ByVal sender As Object) As Boolean

        Dim bool As Boolean = False
        Dim i As Short
        Dim v As String

        comavail = False

        ' Errors from here on are skipped, so a port number too large for AvComPorts is simply
        ' left out.
        On Error Resume Next

        ' Clearing AvComPorts and the list first means the result reflects only the ports seen
        ' now.
        Array.Clear(AvComPorts, 0, 256)
        sender.Items.Clear()

        Dim allPorts As String()
        allPorts = SerialPort.GetPortNames

        For Each v In allPorts 'building AvComPort number array
            ' The text after "COM" is used as both index and value, so "COM12" sets AvComPorts(12)
            ' to "12"; a name whose suffix is not a number gives 0 and is skipped.
            If Val(Mid(v, 4)) > 0 Then
                AvComPorts(Val(Mid(v, 4))) = Mid(v, 4)
                comavail = True
                bool = True
            End If
        Next

        If comavail Then 'EMD-1221-103- if AvComPorts() is empty then no com ports are available thus exit the function.
            ' Walking the array by index adds the ports to the list in ascending number order,
            ' whatever order GetPortNames gave.
            For i = 1 To 255
                If AvComPorts(i) <> 0 Then
                    If AvComPorts(i) <> 0 Then 'note several VColink features dissoiate from the port name and refer to the AvComPorts array number itself for comport number see "Inigfile.go" routine.
                        sender.Items.Add("COM " & AvComPorts(i))
                    End If
                End If
            Next i
        Else 'building AvComPort Number array from the IsComPortAvailable() function
            ' If GetPortNames gives nothing, COM1 to COM50 are tried by opening each one on
            ' SerialPort1.
            For i = 1 To 50
                If IsComPortAvailable(i) Then
                    AvComPorts(i) = i
                    sender.Items.Add("COM " & AvComPorts(i))
                    comavail = True
                    bool = True
                End If
            Next
        End If

        ' The placeholder entry is added and selected only when no port was found, and False is
        ' returned.
        If Not bool Then
            sender.Items.Add("No Comport Available")
            sender.SelectedIndex = 0
        End If

        Return bool

    End Function

    Private Sub FindPath()

        ' With no Catch, a failure to create MyPath still reaches the caller.
        Try
            If Not System.IO.Directory.Exists(MyPath) Then
                Dim W As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(MyPath)
            End If
        Finally
        End Try
    End Sub

    Function IsComPortAvailable(ByVal portNum As Integer) As Boolean

        'attempt to open the comm port
        Dim iHandle%

        ' Errors are skipped, so a port that will not open leaves IsOpen False and the result
        ' False.
        On Error Resume Next
        iHandle% = FreeFile()
        Dim bool As Boolean = False
        ' set port name
        SerialPort1.PortName = "COM" & portNum
        ' open it
        SerialPort1.Open()

        ' SerialPort1 keeps the last probed PortName after this returns.
        If SerialPort1.IsOpen = True Then
            bool = True
        End If
        SerialPort1.Close() 'close port if opened

        Return bool

    End Function

    ''' <summary>
    ''' The result is always True; the outcome shows only in the globals, the settings file and the
    ''' port list.
    ''' </summary>
    Function OpenINI(ByVal sender As Object) As Boolean
        Dim x%
        Dim IniData2 As IniDataStructure
        Dim VarAsValueType As ValueType
        OpenINI = True

        If comavail Then
            ' A missing rcps.ini is replaced with defaults, and the program button is disabled.
            If Len(Dir(MyPath & "\rcps.ini", FileAttribute.Normal)) Then 'file exists
                ' open the inifile
                On Error GoTo errorOpeningIni

                x = FreeFile()
                FileOpen(x, MyPath & "\rcps.ini", OpenMode.Binary)
                ' FileGet fills a boxed copy, so the structure goes through a ValueType variable
                ' and is then unboxed back into IniData.
                VarAsValueType = IniData
                FileGet(x, VarAsValueType)
                IniData2 = VarAsValueType
                IniData = IniData2 'to allow for clean use of structured array variables
                CurrComPort = IniData.CurrComPort
                ' RTrim strips the padding that the stored strings carry.
                CurrFingerCode = RTrim(IniData.CurrFingerCode)
                ModelName = RTrim(IniData.ModelName)
                ComSpeed = RTrim(IniData.ComSpeed)
                iniCfg1 = IniData.iniCfg1
                iniCfg2 = IniData.iniCfg2 'spare - currently not used

                ' A port number of 0 or over 256, like any error raised while reading, lands in
                ' the block below, which disables the button and rewrites the file with defaults.
                If CurrComPort = 0 Or CurrComPort > 256 Then
                    ' lets tell user to reassign Comport

errorOpeningIni:
                    cmdProgRadio.Enabled = False
                    FileClose(x)
                    FixRCPSfile(sender)
                End If


                ' The saved port is shown only if FindPorts found it; otherwise the first list
                ' entry is selected.
                If AvComPorts(CurrComPort) > 0 Then
                    sender.Text = "COM " & CurrComPort
                Else
                    sender.SelectedIndex = 0
                End If
            Else
                FixRCPSfile(sender)
                cmdProgRadio.Enabled = False
            End If

            FileClose(x)

            ' TempIniData is set here, after the file has been read or rewritten.
            TempIniData = IniData
            Me.Refresh()
        Else
            sender.Items.Add("No Comport Available")
            sender.SelectedIndex = 0
        End If

    End Function

    ''' <summary>
    ''' Resets the settings globals and IniData to fixed defaults and writes them to rcps.ini,
    ''' taking the port from the first entry in the list.
    ''' </summary>
    Public Sub FixRCPSfile(ByVal sender As Object)
        Dim x%

        ' The text from the fifth character of the first list entry is taken, for example "COM 3" gives 3.
        CurrComPort = Mid$(CStr(sender.Items.Item(0)), 5) ' default to 1 
        CurrFingerCode = "ATE"
        ModelName = "DTXHPNXDN-X60"
        ComSpeed = 38400
        iniCfg1 = 0
        iniCfg2 = 0

        ' FilePut in binary mode writes the structure from the start of the file, over the old
        ' contents.
        x = FreeFile() ' then finally update struc.
        FileOpen(x, MyPath & "\rcps.ini", OpenMode.Binary)
        'update data structure
        IniData.CurrComPort = CurrComPort
        IniData.CurrFingerCode = CurrFingerCode
        IniData.ModelName = ModelName
        IniData.ComSpeed = ComSpeed
        IniData.iniCfg1 = iniCfg1
        IniData.iniCfg2 = iniCfg2
        FilePut(x, IniData)
        FileClose(x)
    End Sub

    Public Sub UpdateDOP()
        Dim D As Double
        Dim c1 As Integer
        Dim c2 As Integer
        Dim c3 As Integer
        Dim c4 As Integer
        Dim asciiCode As String


        ' DateString gives month-day-year, so the month, day and year are taken from fixed
        ' positions.
        mo = Val(Mid(DateString, 1, 2))
        day = Val(Mid(DateString, 4, 2))
        year = Val(Mid(DateString, 7, 4))
        lblSUM_DateLastProgrammed.Text = mo & "/" & day & "/" & year
        ' The date becomes the number month × 1,000,000 + day × 10,000 + year, which is then split
        ' into base-256 digits.
        D = (mo * 1000000)
        D = D + (day * 10000)
        D = D + year
        ' For D = 16,909,060 the split gives c4 = 1, c3 = 2, c2 = 3 and c1 = 4.
        c4 = Fix(D / (2 ^ 24))
        c3 = Fix(((D - c4 * (2 ^ 24))) / (2 ^ 16))
        c2 = Fix(((D - c4 * (2 ^ 24)) - c3 * (2 ^ 16)) / (2 ^ 8))
        c1 = Fix(((D - c4 * (2 ^ 24)) - c3 * (2 ^ 16) - c2 * (2 ^ 8)))
        'LSB=c1
        outBuf(8327) = c4
        ' outBuf(8324) to outBuf(8327) store the number low byte first.
        outBuf(8326) = c3
        outBuf(8325) = c2
        outBuf(8324) = c1


        ' The command also sends the bytes low first, so the example above goes out as
        ' "*7204030201".
        asciiCode = "*72" & (formattedHexint(c1, 2)) & (formattedHexint(c2, 2)) & (formattedHexint(c3, 2)) & (formattedHexint(c4, 2))
        SendCmd(asciiCode & vbCr, 12, 1)
    End Sub

    Private Sub btnSetDOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDOP.Click
        Dim D As Double
        Dim c1 As Integer
        Dim c2 As Integer
        Dim c3 As Integer
        Dim c4 As Integer
        Dim asciiCode As String

        ' Val turns empty or non-numeric text into 0, which then flows into the encoded number.
        day = Val(rtbDOPday.Text)
        mo = Val(rtbDOPmo.Text)
        year = Val(rtbDOPyear.Text)
        lblSUM_DateLastProgrammed.Text = mo & "/" & day & "/" & year
        D = (mo * 1000000)
        D = D + (day * 10000)
        D = D + year
        ' Same split as UpdateDOP, with the powers of two written out as numbers.
        c4 = Fix(D / 16777216)
        c3 = Fix((D - c4 * 16777216) / 65536)
        c2 = Fix(((D - c4 * 16777216) - c3 * 65536) / 256)
        c1 = Fix(D - c4 * 16777216 - c3 * 65536 - c2 * 256)
        'LSB=c1
        outBuf(8327) = c4
        outBuf(8326) = c3
        outBuf(8325) = c2
        outBuf(8324) = c1

        'DOP setting when changed in QC
        asciiCode = "*72" & (formattedHexint(c1, 2)) & (formattedHexint(c2, 2)) & (formattedHexint(c3, 2)) & (formattedHexint(c4, 2))
        ' After the date, "*04" is sent to the radio.
        SendCmd(asciiCode & vbCr, 1, 1)
        SendCmd("*04" & vbCr, 1, 1)

        Me.Cursor = Cursors.Default
    End Sub
End Class
