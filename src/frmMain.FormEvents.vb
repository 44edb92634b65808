Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.IO

Partial Public Class frmMain
   Inherits System.Windows.Forms.Form

   Private d As String

   Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      myPort = IO.Ports.SerialPort.GetPortNames()  'these are port components
      RadioData.Initialize()
      currAlignmentData.Initialize()
      stCypherData.Initialize()
      ' Tab indexes shift after each removal. Taking index 7 first means Item(8) below is the page
      ' that began at index 9, and removing 4 before 3 leaves the page at index 3 in place for the
      ' last removal.
      tcMain.Controls.Remove(tcMain.TabPages.Item(7))
      If debugEn = False Then
         tcMain.Controls.Remove(tcMain.TabPages.Item(8))
         pnlProgAll2.Visible = False
      End If
      tcMain.Controls.Remove(tcMain.TabPages.Item(4))
      tcMain.Controls.Remove(tcMain.TabPages.Item(3))
      gbterminal.SendToBack()

      ' The eight SCH bandwidth buttons, the deviation label and the eight deviation boxes are
      ' shown only while SuperNarrowEnable is set. frmMain_KeyDown repeats the same control lists
      ' when toggling it, so a new control must be added in both places.
      If Not SuperNarrowEnable Then
         rbNXDNbwSCH1.Visible = False
         rbNXDNbwSCH2.Visible = False
         rbNXDNbwSCH3.Visible = False
         rbNXDNbwSCH4.Visible = False
         rbNXDNbwSCH5.Visible = False
         rbNXDNbwSCH6.Visible = False
         rbNXDNbwSCH7.Visible = False
         rbNXDNbwSCH8.Visible = False
         lblDevSCh.Visible = False
         rtbDevSCh1.Visible = False
         rtbDevSCh2.Visible = False
         rtbDevSCh3.Visible = False
         rtbDevSCh4.Visible = False
         rtbDevSCh5.Visible = False
         rtbDevSCh6.Visible = False
         rtbDevSCh7.Visible = False
         rtbDevSCh8.Visible = False
      Else
         rbNXDNbwSCH1.Visible = True
         rbNXDNbwSCH2.Visible = True
         rbNXDNbwSCH3.Visible = True
         rbNXDNbwSCH4.Visible = True
         rbNXDNbwSCH5.Visible = True
         rbNXDNbwSCH6.Visible = True
         rbNXDNbwSCH7.Visible = True
         rbNXDNbwSCH8.Visible = True
         lblDevSCh.Visible = True
         rtbDevSCh1.Visible = True
         rtbDevSCh2.Visible = True
         rtbDevSCh3.Visible = True
         rtbDevSCh4.Visible = True
         rtbDevSCh5.Visible = True
         rtbDevSCh6.Visible = True
         rtbDevSCh7.Visible = True
         rtbDevSCh8.Visible = True
      End If

      RadioModel = 1
      CompLocation = "Sampleton, Exampleshire"
      ' A MinorRevision above zero marks a beta build, which is titled with the full
      ' ProductVersion; otherwise the title shows only Major.Minor.Build.
      If My.Application.Info.Version.MinorRevision > 0 Then
         Me.Text = Application.ProductName & " ver: " & Application.ProductVersion & " Beta"
      Else
         Me.Text = Application.ProductName & " ver: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
      End If

      lblWelcome.Text = "Welcome to the " & Application.CompanyName & " " & Application.ProductName & vbCrLf & _
         "programmer. Please have the unit turned" & vbCrLf & _
         "on to prepare for establishing a serial" & vbCrLf & _
         "link when we goto the next screen."
      ' Only one company name gets the ", Inc. " suffix; any other name is joined straight to
      ' CompLocation with no space between.
      If Application.CompanyName = "Ralredor" Then
         lblcpyrt.Text = My.Application.Info.Copyright & " " & Application.CompanyName & ", Inc. " & CompLocation
      Else
         lblcpyrt.Text = My.Application.Info.Copyright & " " & Application.CompanyName & CompLocation
      End If
      DestRadio.Initialize()
      DestRadio.Initialize()
      OpenFileDialog1.InitialDirectory = Application.StartupPath
      SaveFileDialog1.InitialDirectory = Application.StartupPath
      Load_Tool_Tips()
      MenuStrip1.Visible = False
      pnlSplash.Visible = True
      cmdMonitor.Enabled = False
      pnlSplash.BringToFront()
      ' Showing the form first puts the splash panel on screen before the port scan and INI read
      ' run.
      Me.Show()   'lets get the form showing before we dig in.
      FindPorts(diaProgCfg.cbComPorts)
      FindPath()
      OpenINI(diaProgCfg.cbComPorts)
      ' If the port chosen by the INI has a zero entry in AvComPorts, programming is disabled and
      ' the selection falls back to index 0.
      If AvComPorts(CurrComPort) = 0 Then
         cmdProgRadio.Enabled = False
         CurrComPort = 0
      End If
      ' startup is cleared only at the very end, after every setting above has been applied.
      startup = False
   End Sub

   Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      Dim msg As System.Windows.Forms.DialogResult
      ' The button caption holds the transmit state. Running its click handler turns transmission
      ' off before exit, and any error ends the program at once with End, skipping the rest of
      ' this handler and the save prompt.
      If cmdTX_RX.Text = "Transmitting" Then
         Try
            cmdTX_RX_Click(sender, e)  'be sure not to xmit when we go to exit
         Catch ex As System.Exception
            End
         End Try
      End If
      ' Past the splash screen the unit is sent "*00" with a carriage return before the exit
      ' dialog appears; a failed send likewise ends the program.
      If Splash = False Then
         Try
            SendCmd("*00" & vbCr, 0, 8)
         Catch ex As System.Exception
            End
         End Try
         Me.Cursor = Cursors.Default
         ' OK saves and then lets the form close, Yes closes without saving, and any other answer
         ' sets e.Cancel so the form stays open.
         msg = diaNormExit.ShowDialog()
         If msg = Windows.Forms.DialogResult.OK Then
            SaveCFG()
         ElseIf msg = Windows.Forms.DialogResult.Yes Then
            Exit Sub
         Else
            e.Cancel = True
         End If
      End If
   End Sub
   Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      ' Alt+Shift+F12 starts a firmware upgrade, but only when comavail is True. BootInProcess is
      ' set and the port is reconfigured at ComSpeed before the upgrade handler is called directly
      ' with empty event arguments.
      If e.Alt And e.KeyValue = Keys.F12 And e.Shift Then
         Me.Refresh()
         If comavail = True Then
            BootInProcess = True
            SetSerialPort(ComSpeed)
            UpgradeFirmwareToolStripMenuItem_Click(sender, New System.EventArgs())
         End If
      ElseIf e.Control And e.KeyValue = Keys.S And e.Shift Then
         If SuperNarrowEnable Then
            SuperNarrowEnable = False
            rbNXDNbwSCH1.Visible = False
            rbNXDNbwSCH2.Visible = False
            rbNXDNbwSCH3.Visible = False
            rbNXDNbwSCH4.Visible = False
            rbNXDNbwSCH5.Visible = False
            rbNXDNbwSCH6.Visible = False
            rbNXDNbwSCH7.Visible = False
            rbNXDNbwSCH8.Visible = False
            lblDevSCh.Visible = False
            rtbDevSCh1.Visible = False
            rtbDevSCh2.Visible = False
            rtbDevSCh3.Visible = False
            rtbDevSCh4.Visible = False
            rtbDevSCh5.Visible = False
            rtbDevSCh6.Visible = False
            rtbDevSCh7.Visible = False
            rtbDevSCh8.Visible = False
         Else
            SuperNarrowEnable = True
            rbNXDNbwSCH1.Visible = True
            rbNXDNbwSCH2.Visible = True
            rbNXDNbwSCH3.Visible = True
            rbNXDNbwSCH4.Visible = True
            rbNXDNbwSCH5.Visible = True
            rbNXDNbwSCH6.Visible = True
            rbNXDNbwSCH7.Visible = True
            rbNXDNbwSCH8.Visible = True
            lblDevSCh.Visible = True
            rtbDevSCh1.Visible = True
            rtbDevSCh2.Visible = True
            rtbDevSCh3.Visible = True
            rtbDevSCh4.Visible = True
            rtbDevSCh5.Visible = True
            rtbDevSCh6.Visible = True
            rtbDevSCh7.Visible = True
            rtbDevSCh8.Visible = True
         End If
         Load_Frequency_Data()
         Me.Cursor = Cursors.Default
      End If
   End Sub
    Public Sub SaveCFG()
        Me.Refresh()
        Dim i As Integer
        Dim result As String
        Dim str1 As StreamWriter
        ' RadioDataToOutbuf packs RadioData into outBuf. If it reports failure, OK still saves
        ' whatever outBuf holds, while Cancel re-enables the menus and stops.
        If Not RadioDataToOutbuf(RadioData, RadioType, ModelName, fwrev, MemMapId) Then
            Beep()
            result = MsgBox(SaveDataErrorCheck, MsgBoxStyle.OkCancel, "Form System Error")
            If result = MsgBoxResult.Cancel Then
                EnableMenus()
                Exit Sub
            End If
        End If
        SaveFileDialog1.Filter = "Radio Data Files (*.cfg)|*.cfg"
        SaveFileDialog1.FilterIndex = 1
        ' The save folder falls back first to the open dialog's folder and then to the startup
        ' folder, so both dialogs end up sharing one location.
        If SaveFileDialog1.InitialDirectory = "" Then
            If OpenFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                SaveFileDialog1.InitialDirectory = OpenFileDialog1.InitialDirectory
            End If
        End If
        ' A previous name that does not end in CFG, in any letter case, is cleared so the dialog
        ' opens with an empty name.
        If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 3)) <> "CFG" Then
            SaveFileDialog1.FileName = ""
        End If
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Both dialogs remember the chosen folder for the next open or save, and the shared
            ' FileName field keeps the saved path.
            SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            FileName = SaveFileDialog1.FileName
            ' False opens the file for overwrite, not append. The file holds the "rrcp2" header
            ' line, then nine characters of lblModel.Text starting at character 8, then outBuf.
            str1 = My.Computer.FileSystem.OpenTextFileWriter(FileName, False)
            str1.WriteLine("rrcp2")
            str1.WriteLine(Microsoft.VisualBasic.Mid(lblModel.Text, 8, 9))
            ' Bytes 0 to 9216 inclusive, 9217 in all, each pass through formattedHexint with width
            ' 2. They go out with Write rather than WriteLine, so they run together as one
            ' unbroken third line with no line ending.
            For i = 0 To 9216
                str1.Write(formattedHexint(outBuf(i), 2))
            Next
            str1.Close()
        End If
    End Sub

   Public Function Process_Boot_srec(ByVal File_name As String) As Boolean
      Dim i As Integer
      ' Every entry from 0 to &HFFFFFF, 16,777,216 in all, is reset to &HFF, so any address that
      ' no record covers holds &HFF when the image is processed.
      For i = 0 To &HFFFFFF
         Srec_image(i) = &HFF
      Next i
      ' LastRecord tracks the highest address written and gates parsing below, so it must restart
      ' at zero for each file.
      LastRecord = 0
      Dim checksum As Byte = 0
      Dim count As Integer = 0
      ' The shared FileName field is left holding the uppercased name, while the reader opens the
      ' name exactly as passed.
      FileName = UCase(File_name)
      Dim sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader(File_name)
      Dim lineindex As Integer = 0
      ' The name is uppercased first, so the extension check ignores case. Any other extension
      ' leaves only the &HFF fill and returns False. Record types other than S2 and S3 are
      ' ignored.
      If Microsoft.VisualBasic.Right(FileName, 4) = "SREC" Or Microsoft.VisualBasic.Right(FileName, 3) = "HEX" Or Microsoft.VisualBasic.Right(FileName, 3) = "S19" Then
         While Not sr.EndOfStream
            Dim currentline As String = sr.ReadLine
            lineindex += 1
            ' Once any record has written an address of &H40777FC or above, the remaining lines
            ' are still read but are no longer parsed.
            If LastRecord < &H40777FC Then
               If Microsoft.VisualBasic.Mid(currentline, 1, 2) = "S2" Then                   ' [S2]
                  ' In S2 the count field covers 3 address bytes, the data and 1 checksum byte, so
                  ' a count of &H14 gives 16 data bytes. Data starts at character 11, after the
                  ' type, the count and six address digits.
                  Dim bytecount As Integer = hex2num(Microsoft.VisualBasic.Mid(currentline, 3, 2)) - 4                           ' byte count (must subtract 4; checksum)
                  PflashAddress = hex2num(UCase(Microsoft.VisualBasic.Mid(currentline, 5, 6)))                                   ' starting address
                  ' The checksum adds the count, the address bytes, the data bytes and the
                  ' checksum byte; a valid record makes the low byte of that total &HFF.
                  Dim checkc As Integer = hex2num(Microsoft.VisualBasic.Mid(currentline, 3, 2))
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 5, 2))                     ' sum the address in byte order
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 7, 2))
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 9, 2))
                  Dim record_add As Integer = PflashAddress
                  Dim byt As String
                  Dim number As Integer
                  Dim pos As Integer = 0
                  For sc As Integer = 0 To bytecount - 1
                     byt = Microsoft.VisualBasic.Mid(currentline, 11 + pos, 2)
                     number = hex2num(byt)
                     checkc += number                                                                        ' sum the raw bytes
                     If PflashAddress = 4210688 Then
                        Dim dummy1 As String = Hex(hex2num(UCase(Microsoft.VisualBasic.Mid(currentline, 11 + pos, 2))))
                     End If
                     Srec_image(PflashAddress) = hex2num(UCase(Microsoft.VisualBasic.Mid(currentline, 11 + pos, 2)))
                     If PflashAddress > LastRecord Then
                        LastRecord = PflashAddress
                     End If
                     PflashAddress = PflashAddress + 1
                     pos = pos + 2
                  Next sc
                  byt = Microsoft.VisualBasic.Mid(currentline, 11 + pos, 2)
                  number = hex2num(byt)
                  ' Adding 1 turns a valid &HFF into &H100, which masks to 0. Example: count 05,
                  ' address 00 00 00 and data 12 sum to &H17; checksum E8 brings the total to
                  ' &HFF, and the +1 gives 0.
                  checkc = (checkc + number + 1) And &HFF
                  ' Returning False here skips Replace_CRC32 and ProcessFlash, and the caller
                  ' sends nothing. Bytes from earlier lines stay in Srec_image.
                  If checkc <> 0 Then
                     MsgBox("Failed Checksum at line =" & Str(lineindex) & ". Address =0x" & Hex(record_add))
                     sr.Close()
                     Exit Function
                  End If
               ElseIf Microsoft.VisualBasic.Mid(currentline, 1, 2) = "S3" Then                 ' [S3]
                  ' In S3 the address is 4 bytes, so the data length is the count minus 5 and the
                  ' data starts at character 13.
                  Dim bytecount As Integer = hex2num(Microsoft.VisualBasic.Mid(currentline, 3, 2)) - 5                           ' byte count (must subtract 5; address and checksum)
                  PflashAddress = hex2num(UCase(Microsoft.VisualBasic.Mid(currentline, 5, 8)))                                   ' starting address
                  ' Records with exactly four data bytes, or with addresses above &H1FF00000, are
                  ' skipped before their checksum is tested, so they can neither fail nor load.
                  If bytecount = 4 Or PflashAddress > &H1FF00000 Then
                     GoTo next_file
                  End If
                  Dim checkc As Integer = hex2num(Microsoft.VisualBasic.Mid(currentline, 3, 2))
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 5, 2))                     ' sum the address in byte order
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 7, 2))
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 9, 2))
                  checkc += hex2num(Microsoft.VisualBasic.Mid(currentline, 11, 2))
                  Dim record_add As Integer = PflashAddress
                  Dim byt As String
                  Dim number As Integer
                  Dim pos As Integer = 0
                  For sc As Integer = 0 To bytecount - 1
                     byt = Microsoft.VisualBasic.Mid(currentline, 13 + pos, 2)
                     number = hex2num(byt)
                     checkc += number
                     ' Each byte lands at its own address, and LastRecord only ever rises, so
                     ' records that arrive out of order still leave it at the highest byte seen.
                     Srec_image(PflashAddress) = hex2num(UCase(Microsoft.VisualBasic.Mid(currentline, 13 + pos, 2)))
                     If PflashAddress > LastRecord Then
                        LastRecord = PflashAddress
                     End If
                     PflashAddress = PflashAddress + 1
                     pos = pos + 2
                  Next sc
                  byt = Microsoft.VisualBasic.Mid(currentline, 13 + pos, 2)
                  number = hex2num(byt)
                  ' This is the same zero test as S2, with one more address byte in the sum.
                  checkc = (checkc + number + 1) And &HFF
                  If checkc <> 0 Then
                     MsgBox("Failed Checksum at line =" & Str(lineindex) & ". Address =0x" & Hex(record_add))
                     sr.Close()
                     Exit Function
                  End If
               End If
            End If
next_file:
         End While
         sr.Close()
         ' The CRC is replaced only after the whole file has loaded, and ProcessFlash then works
         ' on the finished image; reaching this point is the only way the function returns True.
         Replace_CRC32()
         ProcessFlash()
         Process_Boot_srec = True
      End If
   End Function

End Class
