' Builds a fixed-width text report of the radio's settings and prints or previews it through one
' shared PrintDocument. Print_Preview and PrintRadioData each call Load_PBox first. Load_PBox
' clears the PBox buffer and refills it from the radio data structures, alignment data, module
' globals and the current text of frmMain controls. Showing the preview or calling Print makes the
' document raise PrintPage once per page. pdoc_PrintPage draws PBox.Text from the character offset
' h onward and moves h forward by what fit, until the text runs out. Page_Setup writes the chosen
' page settings into the document, and Load_PBox and pdoc_PrintPage both read them back, so the
' setup dialog must run before a print for its choice to take effect.
Option Explicit On
Imports System
Imports System.Drawing.Printing     'included for printing class
Imports System.Drawing.text
Imports System.Drawing

''' <summary>
''' A Module shares every member across the whole program, so the dialogs, the PBox buffer,
''' CHtextwidth and the page offset h keep their values between calls. The report text built by one
''' call is what the following PrintPage events print.
''' </summary>
Module Print_Renamed

    ''' <summary>
    ''' Declared WithEvents so that pdoc_PrintPage can attach to its PrintPage event through a
    ''' Handles clause. Its DefaultPageSettings are the only copy of page size, margins and
    ''' orientation: Page_Setup replaces them, Load_PBox sets the top margin and sizes the header
    ''' from them, and pdoc_PrintPage lays out every page from them.
    ''' </summary>
    Private WithEvents PrintDocument1 As New PrintDocument 'include System.Drawing.Printing

    ''' <summary>
    ''' The three dialogs are created once with the module and reused on every call. Page_Setup
    ''' gives the page setup dialog fresh settings each time, while the preview and print dialogs
    ''' are only handed PrintDocument1 before they are shown.
    ''' </summary>
    Public PageSetupDialog1 As New PageSetupDialog
    Public PrintPreviewDialog1 As New PrintPreviewDialog
    Public PrintDialog1 As New PrintDialog

    ''' <summary>
    ''' Serves as a plain text buffer: Load_PBox clears it and appends the whole report line by
    ''' line, and pdoc_PrintPage reads its Text property to draw the pages. Nothing in this module
    ''' displays the control, so only its Text matters here.
    ''' </summary>
    Public PBox As New RichTextBox() 'System.Windows.Forms.Richtextbox

    Const SEC As String = " sec."
    Const MILSEC As String = " msec."
    Const HRS As String = " hrs."
    Const MIN As String = " min."
    ''' <summary>
    ''' Report width in characters. Load_PBox sets it from the printable page width divided by 7,
    ''' and both header lines use it to right-align the date and time.
    ''' </summary>
    Public CHtextwidth As Integer
    ''' <summary>
    ''' Shows the page setup dialog on fresh default PageSettings and PrinterSettings each time, so
    ''' it never opens on an earlier choice. On OK the choice becomes the print document's page
    ''' settings.
    ''' </summary>
    Public Sub Page_Setup()

        PageSetupDialog1.PageSettings = New PageSettings()
        PageSetupDialog1.PrinterSettings = New PrinterSettings()
        PageSetupDialog1.ShowNetwork = False 'Disable the network button.
        Dim res As DialogResult = PageSetupDialog1.ShowDialog()
        ' Cancel leaves the document's current DefaultPageSettings as they were. Any top margin
        ' picked here is overwritten with 50 when Load_PBox next builds the report.
        If res = DialogResult.OK Then PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings

    End Sub
    ''' <summary>
    ''' Entry point for preview, with an event-handler signature; its parameters are not read. The
    ''' report is rebuilt first so the preview shows current values. Load_PBox runs outside the Try,
    ''' so an error while gathering data goes to the caller rather than to the printer message
    ''' below.
    ''' </summary>
    Public Sub Print_Preview(ByVal sender As Object, ByVal e As System.EventArgs)

        Load_PBox() 'get the radio data and the versions loaded to the textbox
        Try
            ' The preview builds its pages by raising PrintPage on this document, so
            ' pdoc_PrintPage supplies their content from PBox.Text.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.Height = 900
            PrintPreviewDialog1.Width = 900
            ' A zoom of 1 shows the page at 100 percent inside the 900 by 900 pixel dialog set
            ' just above.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1

            ' StandardPrintController is the plain controller that shows no printing progress
            ' dialog; PrintRadioData makes the same assignment before it prints.
            PrintDocument1.PrintController = New StandardPrintController()
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' Any exception from attaching the document or showing the preview ends up here, for
            ' example when no printer can be reached. The message box uses the main form's
            ' caption, and nothing is retried.
            MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", _
                MsgBoxStyle.OkOnly Or MsgBoxStyle.OkOnly, frmMain.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Fills PBox with the whole report, top to bottom, in one pass. The first part holds identity
    ''' data, general settings, common power and eight per-channel blocks. Blank lines then pad the
    ''' text to a counted 78 lines. The second part opens with a header that carries the serial
    ''' number and holds audio, alignment, deviation, balance and the power table. Columns are made
    ''' by padding label text with spaces to fixed character counts, so the layout relies on the
    ''' fixed-width font used in pdoc_PrintPage. Values are read from globals, RadioData,
    ''' currAlignmentData and frmMain controls as they stand when this runs.
    ''' </summary>
    Private Sub Load_PBox()
        Dim i, j As Integer
        Dim ItMargin, ItTop As Integer
        Dim ChNmbr As Short
        Dim ChnTX As String = ""
        Dim ChRxCallID, ChTxCallID As String
        Dim ChRxRAN As String = ""
        ' ChNmbr is the zero-based channel index into RadioData and currAlignmentData. It starts
        ' at 0 for channel 1, and each later channel block adds one. The frmMain controls are
        ' chosen by their _1 to _8 or Ch1 to Ch8 suffix, which is always one higher than ChNmbr.
        ChNmbr = 0
        ' lines counts the report lines appended so far. Only the padding loop after channel 8
        ' reads it, to bring the first part up to 78 lines.
        Dim lines As Integer = 0

        With PrintDocument1.DefaultPageSettings
            ' This writes into the shared DefaultPageSettings, so every page that pdoc_PrintPage
            ' draws starts 50 units from the top, whatever Page_Setup chose. The values read below
            ' come after this change, so they already include the new top margin.
            .Margins.Top = 50
            i = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            ' j is the printable width: paper width minus the left and right margins, in the
            ' hundredths of an inch that PageSettings uses.
            j = .PaperSize.Width - .Margins.Left - .Margins.Right
            ItMargin = .Margins.Left
            ItTop = .Margins.Top
        End With
        ' Dividing by 7 treats each character as about 7 hundredths of an inch wide. Example:
        ' paper 850 wide with 100 on each side gives j = 650; 650 / 7 = 92.86, and CInt rounds
        ' that to 93 characters.
        CHtextwidth = CInt(j / 7) 'For letter LANDSCAPE page

        ' Clearing first is required because everything after this line appends; without it, a
        ' second preview or print would repeat the report after the first copy. The header that
        ' follows fills the gap between model and date with Space(CHtextwidth minus the text
        ' length), so the time ends at column CHtextwidth. Space does not accept a negative count,
        ' so the header text must not be longer than CHtextwidth.
        PBox.Text = ""
        'Fill the PBox paragraph With pertinent data
        PBox.AppendText("RALREDOR MODEL: " & Model & Space(CHtextwidth - Len("RALREDOR MODEL: " & Model & Today & "   " & TimeOfDay)) & Today & "   " & TimeOfDay & vbCrLf)
        lines += 1
        PBox.AppendText(vbCrLf) 'start
        lines += 1
        ' Padding to 40 yields 41 characters, because PadwithSpaces adds one space for each step
        ' from the current length up to and including finalLen. Example: "Customer ID:" is 12
        ' long, the loop runs from 12 to 40 and adds 29 spaces, so the value begins at the 42nd
        ' character.
        ChTxCallID = PadwithSpaces("Customer ID:", CShort(40)) & RadioData.ProductID.CustomerIDNum & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ChRxRAN = PadwithSpaces("Radio Serial Number:", CShort(40)) & RadioData.ProductID.RadioSerialNum & vbCrLf
        PBox.AppendText(ChRxRAN)
        lines += 1
        ' FormatNumber with 2 gives two decimals, so a firmware revision of 1.5 prints as 1.50.
        ChRxRAN = PadwithSpaces("Firmware Version:", CShort(40)) & FormatNumber(fwrev, 2) & vbCrLf
        PBox.AppendText(ChRxRAN)
        lines += 1
        ' The date is copied from the summary label on frmMain, so the report shows whatever that
        ' label shows when it is built.
        ChRxRAN = PadwithSpaces("Manufacture date (Mo/Yr): ", CShort(40)) & frmMain.lblSUM_DOM.Text & vbCrLf
        PBox.AppendText(ChRxRAN)
        lines += 1
        PBox.AppendText(vbCrLf) 'start

        'General
        lines += 1
        ' Section headings are appended without padding, so they start at the left edge above
        ' their label rows.
        ChTxCallID = "General Settings" & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' A timeout of 0 prints No. Any other value prints the number followed by sec; for
        ' example, 60 gives 60 sec.
        If TX_TimeOut = 0 Then
            ChTxCallID = PadwithSpaces("TX Timeout Timer", CShort(40)) & "No" & vbCrLf
            PBox.AppendText(ChTxCallID)
        Else
            ChTxCallID = PadwithSpaces("TX Timeout Timer", CShort(40)) & CStr(TX_TimeOut) & " sec" & vbCrLf
            PBox.AppendText(ChTxCallID)
        End If
        lines += 1
        ' True selects the text of the low-polarity radio button and False the high one, so the
        ' printed wording matches the form's own labels.
        If PTT_Pol = True Then
            ChTxCallID = PadwithSpaces("Test Pin Input Logic Level (PTT)", CShort(40)) & frmMain.rbPTT_Pol_Lo.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
        Else
            ChTxCallID = PadwithSpaces("Test Pin Input Logic Level (PTT)", CShort(40)) & frmMain.rbPTT_Pol_Hi.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
        End If
        lines += 1
        'RED LED------------------
        Select Case RedLedCntl
            ' Only 0 and 1 print a Red LED row. Any other value falls to Case Else and appends
            ' nothing.
            Case 0
                ChTxCallID = PadwithSpaces("Red LED", CShort(40)) & frmMain.rbRdOff.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case 1
                ChTxCallID = PadwithSpaces("Red LED", CShort(40)) & frmMain.rbTX.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case Else
                'skip
        End Select

        'Green LED------------------
        lines += 1
        ' Values 0 to 4 each print the text of the matching Green LED radio button on frmMain.
        ' Other values append no row.
        Select Case GreenLedCntl
            Case 0
                ChTxCallID = PadwithSpaces("Green LED", CShort(40)) & frmMain.rbGrOFF.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case 1
                ChTxCallID = PadwithSpaces("Green LED", CShort(40)) & frmMain.rbPowerOn.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case 2
                ChTxCallID = PadwithSpaces("Green LED", CShort(40)) & frmMain.rbCarDet.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case 3
                ChTxCallID = PadwithSpaces("Green LED", CShort(40)) & frmMain.rbRXSynthLock.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case 4
                ChTxCallID = PadwithSpaces("Green LED", CShort(40)) & frmMain.rbRXData.Text & vbCrLf
                PBox.AppendText(ChTxCallID)
            Case Else
                'skip
        End Select

        ' The power value below is built from two bytes of COMNLOPWR, index 0 first. Each byte
        ' goes through formattedHex with width 2, the two results are joined and handed to
        ' hex2num, and the number is divided by 100. Example: if hex2num returns 1250, the row
        ' shows 12.5, because Double.ToString drops trailing zeros.
        lines += 1
        ' Common Low Power
        Dim tval As Double = hex2num(formattedHex(CByte(currAlignmentData.COMNLOPWR(0)), 2) & formattedHex(CByte(currAlignmentData.COMNLOPWR(1)), 2)) / 100
        Dim outstr As String = tval.ToString

        ChTxCallID = PadwithSpaces("Common TX Low Power", CShort(40)) & outstr & vbCrLf
        PBox.AppendText(ChTxCallID)

        ' Common High Power
        lines += 1
        ' Same conversion for the common high power, again with byte 0 leading. CByte raises an
        ' overflow error if either stored value lies outside 0 to 255.
        tval = hex2num(formattedHex(CByte(currAlignmentData.COMNHIPWR(0)), 2) & formattedHex(CByte(currAlignmentData.COMNHIPWR(1)), 2)) / 100
        outstr = tval.ToString

        ChTxCallID = PadwithSpaces("Common TX High Power", CShort(40)) & outstr & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        PBox.AppendText(vbCrLf) 'start
        lines += 1
        ' Eight channel blocks follow. Each has a heading, a frequency row, up to two
        ' mode-dependent rows and a power row.
        ChRxRAN = "Per Channel Values Ch1:" & vbCrLf
        PBox.AppendText(ChRxRAN)
        lines += 1

        'allow for NXDN or Analog 
        Dim sText As String = ""
        ' These accumulators start empty for channel 1. Later blocks clear them again before their
        ' Select, so one channel's text cannot carry into the next.
        Dim TxText As String = ""
        Dim ChTXtext As String = ""
        Dim ChRxtext As String = ""
        'fill the screen with the data read

        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            ' ChanBandWidth(ChNmbr, 0) holds a character code: Asc("S") is 83, Asc("N") is 78 and
            ' Asc("A") is 65. S and N pick the text of the matching NXDN bandwidth button and
            ' build the TX and squelch rows. A picks the analog text and builds only the BCL row.
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH1.Text
                ' A TXCallType of 0 prints N/A as the destination. Otherwise a DestID equal to
                ' &HFFFF prints All Call, and any other ID prints as its decimal number.
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                ' Each field starts at the character numbered pad target plus 2. Example: "TX RAN"
                ' is 6 characters, padding to 12 adds 7 spaces to make 13, and the TX RAN value
                ' starts at the 14th. Call Type then starts at the 32nd, the call type text at the
                ' 45th, Destination ID at the 62nd and the ID at the 85th. A value longer than its
                ' slot pushes the rest to the right, since nothing is cut.
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_1.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                lines += 1

                ' The selected index of the channel's squelch combo decides which receive values
                ' print. 0 shows N/A for both, 1 shows only RXRAN, 2 shows only RXGroupVoice, and
                ' 3 shows both. Any other index, such as -1 when nothing is selected, leaves both
                ' blank.
                If frmMain.cmbSQType_1.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_1.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_1.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_1.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ' ChRxCallID holds the RXRAN value and goes under the RX RAN heading; ChRxRAN
                ' holds the RXGroupVoice value and goes under the group ID heading. The column
                ' targets match the TX row, so the two rows line up.
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_1.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX1 Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf

            ' The N case builds the same two rows as S. Only the bandwidth text taken for the
            ' frequency row differs.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH1.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_1.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_1.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_1.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_1.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_1.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_1.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' Analog channels get a single TX BCL row, Yes or No, from btTxBCL. TxText keeps its
            ' empty value, so no TX RAN row is printed.
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH1.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            ' An unrecognised code clears all row text. The channel then prints only its heading,
            ' a frequency row with an empty bandwidth, and its power row.
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select

        ' Frequencies are printed as the text in the form's boxes with " Mhz" appended; no numeric
        ' check or formatting is applied here. Bandwidth starts at the 62nd character and its
        ' value at the 72nd.
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_1.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_1.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        ' Optional rows are appended only when the Select produced text. This is how analog and
        ' unrecognised channels skip the NXDN rows.
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' Power values come from the channel's low and high power text boxes on frmMain, not from
        ' stored alignment bytes, with " W" added to each.
        sText = frmMain.rtbPWRLCh1.Text : TxText = frmMain.rtbPWRHCh1.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels
        '************************************************************************************
        PBox.AppendText(vbCrLf)
        lines += 1
        ' Channel 2: ChNmbr becomes 1, and every frmMain control used below carries the 2 suffix.
        ' If a block is copied for another channel, the index and every control name must change
        ' together.
        ChRxRAN = "Per Channel Values Ch2:" & vbCrLf
        PBox.AppendText(ChRxRAN)
        ChNmbr += 1S 'ch counter
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""

        ' The reset just above runs before this Select. Without it, an analog channel 2 following
        ' an NXDN channel 1 would print channel 1's TX RAN row again.
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH2.Text
                ' DestID and TXCallType are indexed by ChNmbr, here 1, while the call type text
                ' printed beside them is read from cmbTXCallType_2.
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_2.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' Same squelch mapping as channel 1, read from cmbSQType_2. The combo's selected
                ' index, not a stored RadioData value, decides which fields are shown.
                If frmMain.cmbSQType_2.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_2.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_2.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_2.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_2.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' A narrow NXDN channel 2 prints the same rows as the S case, with rbNXDNbwNCH2
            ' supplying the bandwidth text.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH2.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_2.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_2.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_2.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_2.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_2.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_2.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' btTxBCL is passed to BoolYesNo, so True prints Yes and False prints No.
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH2.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_2.Text & " Mhz"
        ' The frequency row is built for every channel whatever its mode, here from rtbTXFreq_2
        ' and rtbRXFreq_2.
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_2.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If

        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' The power row pads to 53 before the high value, so that number begins at the 55th
        ' character while its label begins at the 32nd.
        sText = frmMain.rtbPWRLCh2.Text : TxText = frmMain.rtbPWRHCh2.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels

        PBox.AppendText(vbCrLf)
        lines += 1
        ' Channel 3 heading. ChNmbr is raised to 2 just after this line, and every data read below
        ' uses that index.
        ChRxRAN = "Per Channel Values CH3:" & vbCrLf
        PBox.AppendText(ChRxRAN)
        ChNmbr += 1S 'ch counter
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""

        ' With ChNmbr at 2, this reads the third channel's code. A code other than S, N or A
        ' leaves only the heading, frequency and power rows.
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH3.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_3.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' Squelch selection for channel 3. With index 1, the RX RAN column shows RXRAN(2)
                ' and the group column shows N/A.
                If frmMain.cmbSQType_3.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_3.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_3.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_3.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_3.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' The narrow case keeps the destination rule: with a nonzero call type, a DestID of
            ' &HFFFF prints All Call.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH3.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_3.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_3.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_3.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_3.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_3.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_3.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' The analog row pads only its label, so the Yes or No value starts at the 14th
            ' character.
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH3.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_3.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_3.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If


        ' sText and TxText are reused to hold the power text, so their channel values are replaced
        ' here before the row is built.
        sText = frmMain.rtbPWRLCh3.Text : TxText = frmMain.rtbPWRHCh3.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels
        '************************************************************************************
        PBox.AppendText(vbCrLf)
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""
        '************************************************************************************
        ChRxRAN = "Per Channel Values CH4:" & vbCrLf
        ' Channel 4 heading. ChNmbr moves to 3 on the next line, after the heading is appended and
        ' before any data is read.
        PBox.AppendText(ChRxRAN)
        ChNmbr += 1S 'ch counter
        lines += 1

        ' Only column 0 of ChanBandWidth's second dimension is read, here for row 3. The Case
        ' codes S, N and A mean the same as for channel 1.
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH4.Text
                ' Channel 4 destination text follows the same rule: call type 0 prints N/A, and
                ' DestID &HFFFF prints All Call.
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_4.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' cmbSQType_4 decides which of RXRAN(3) and RXGroupVoice(3) are printed.
                If frmMain.cmbSQType_4.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_4.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_4.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_4.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_4.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH4.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_4.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_4.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_4.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_4.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_4.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_4.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' For an analog channel 4 only sText and ChTXtext are set. TxText stays as it was
            ' cleared before the Select.
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH4.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_4.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_4.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' Channel 4 power text comes from rtbPWRLCh4 and rtbPWRHCh4. An empty box still prints the
        ' W unit, with no number.
        sText = frmMain.rtbPWRLCh4.Text : TxText = frmMain.rtbPWRHCh4.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels
        '************************************************************************************
        PBox.AppendText(vbCrLf)
        lines += 1
        ' Channel 5 heading. ChNmbr becomes 4 on the next line.
        ChRxRAN = "Per Channel Values CH5:" & vbCrLf
        PBox.AppendText(ChRxRAN)
        ChNmbr += 1S 'ch counter
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""

        ' Reads the fifth channel's code at ChanBandWidth(4, 0).
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH5.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_5.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' With cmbSQType_5 at index 3, RXRAN(4) prints under RX RAN and RXGroupVoice(4)
                ' under the group heading.
                If frmMain.cmbSQType_5.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_5.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_5.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_5.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_5.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' The narrow case reads cmbTXCallType_5 for the call type text, the same as the S
            ' case.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH5.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_5.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_5.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_5.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_5.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_5.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_5.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' An analog channel 5 prints TX BCL from btTxBCL(4).
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH5.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_5.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_5.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        ' The channel 5 frequency row is appended here. TX, squelch or BCL rows follow only if the
        ' Select filled them.
        PBox.AppendText(ChnTX)
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' The channel 5 power row uses rtbPWRLCh5 and rtbPWRHCh5.
        sText = frmMain.rtbPWRLCh5.Text : TxText = frmMain.rtbPWRHCh5.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels
        '************************************************************************************
        PBox.AppendText(vbCrLf)
        lines += 1
        '************************************************************************************
        ChRxRAN = "Per Channel Values ch6:" & vbCrLf
        ' Channel 6 heading. The next line moves ChNmbr to 5.
        PBox.AppendText(ChRxRAN)
        ChNmbr += 1S 'ch counter
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""

        ' Reads ChanBandWidth(5, 0) for the sixth channel.
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH6.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_6.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' Squelch selection from cmbSQType_6, with RX values taken from index 5.
                If frmMain.cmbSQType_6.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_6.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_6.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_6.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_6.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' A narrow channel 6 uses rbNXDNbwNCH6 for its bandwidth text.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH6.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_6.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_6.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_6.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_6.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_6.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_6.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' An analog channel 6 reads btTxBCL(5).
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH6.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_6.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_6.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' The channel 6 power row uses rtbPWRLCh6 and rtbPWRHCh6.
        sText = frmMain.rtbPWRLCh6.Text : TxText = frmMain.rtbPWRHCh6.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels
        '************************************************************************************
        PBox.AppendText(vbCrLf)
        lines += 1
        ' Channel 7 heading. ChNmbr becomes 6 on the next line.
        ChRxRAN = "Per Channel Values ch7:" & vbCrLf
        PBox.AppendText(ChRxRAN)
        ChNmbr += 1S 'ch counter
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""

        ' Reads ChanBandWidth(6, 0) for the seventh channel.
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH7.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_7.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' Squelch selection from cmbSQType_7, with RX values taken from index 6.
                If frmMain.cmbSQType_7.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_7.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_7.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_7.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_7.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' A narrow channel 7 uses rbNXDNbwNCH7 and cmbTXCallType_7.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH7.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_7.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_7.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_7.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_7.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_7.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_7.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' An analog channel 7 reads btTxBCL(6).
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH7.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_7.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_7.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' The channel 7 power row uses rtbPWRLCh7 and rtbPWRHCh7.
        sText = frmMain.rtbPWRLCh7.Text : TxText = frmMain.rtbPWRHCh7.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels
        '************************************************************************************
        PBox.AppendText(vbCrLf)
        lines += 1
        '************************************************************************************
        ChRxRAN = "Per Channel Values CH8:" & vbCrLf
        PBox.AppendText(ChRxRAN)
        ' Channel 8, the last block: ChNmbr reaches 7, the highest index read in this report.
        ChNmbr += 1S 'ch counter
        lines += 1
        'allow for NXDN or Analog 
        'fill the screen with the data read
        sText = "" : TxText = "" : ChTxCallID = "" : ChRxCallID = "" : ChTXtext = "" : ChRxRAN = "" : ChRxtext = ""

        ' Reads ChanBandWidth(7, 0) for the eighth channel.
        Select Case currAlignmentData.ChanBandWidth(ChNmbr, 0)
            Case CInt(Asc("S"))
                sText = frmMain.rbNXDNbwSCH8.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_8.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf

                ' Squelch selection from cmbSQType_8, with RX values taken from index 7.
                If frmMain.cmbSQType_8.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_8.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_8.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_8.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If

                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_8.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' A narrow channel 8 uses rbNXDNbwNCH8 and cmbTXCallType_8.
            Case CInt(Asc("N"))
                sText = frmMain.rbNXDNbwNCH8.Text
                If RadioData.NXDNPrefs.TXCallType(ChNmbr) <> 0 Then
                    If RadioData.NXDNPrefs.DestID(ChNmbr) = &HFFFF Then
                        ChTxCallID = "All Call"
                    Else
                        ChTxCallID = CStr(RadioData.NXDNPrefs.DestID(ChNmbr))
                    End If
                Else
                    ChTxCallID = "N/A"
                End If
                TxText = PadwithSpaces("TX RAN", CShort(12)) & RadioData.NXDNPrefs.TXRAN(ChNmbr).ToString                ' RAN&Groupcall ID
                TxText = PadwithSpaces(TxText, CShort(30)) & "Call Type"
                TxText = PadwithSpaces(TxText, CShort(43)) & frmMain.cmbTXCallType_8.Text
                TxText = PadwithSpaces(TxText, CShort(60)) & "Destination ID"
                TxText = PadwithSpaces(TxText, CShort(83)) & ChTxCallID & vbCrLf
                If frmMain.cmbSQType_8.SelectedIndex = 0 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_8.SelectedIndex = 1 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = "N/A"
                ElseIf frmMain.cmbSQType_8.SelectedIndex = 2 Then
                    ChRxCallID = "N/A"
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                ElseIf frmMain.cmbSQType_8.SelectedIndex = 3 Then
                    ChRxCallID = RadioData.NXDNPrefs.RXRAN(ChNmbr).ToString
                    ChRxRAN = RadioData.NXDNPrefs.RXGroupVoice(ChNmbr).ToString
                Else
                    ChRxCallID = ""
                    ChRxRAN = ""
                End If
                ChTXtext = PadwithSpaces("Squelch Type", CShort(12)) & frmMain.cmbSQType_8.Text
                ChTXtext = PadwithSpaces(ChTXtext, CShort(30)) & "RX RAN"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(43)) & ChRxCallID
                ChTXtext = PadwithSpaces(ChTXtext, CShort(60)) & "RX Group ID"
                ChTXtext = PadwithSpaces(ChTXtext, CShort(83)) & ChRxRAN & vbCrLf
            ' An analog channel 8 reads btTxBCL(7).
            Case CInt(Asc("A"))
                sText = frmMain.rbANALOGCH8.Text
                ChTXtext = PadwithSpaces("TX BCL", CShort(12))
                ChTXtext = ChTXtext & BoolYesNo(RadioData.ANALOGPrefs.btTxBCL(ChNmbr)) & vbCrLf
            Case Else
                sText = "" : TxText = "" : ChTXtext = "" : ChRxtext = ""
        End Select
        'ChTxFreq & ChTxPWR & ChBCL & ChLVL
        ChnTX = PadwithSpaces("TX Frequency", CShort(12)) & frmMain.rtbTXFreq_8.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "RX Frequency"
        ChnTX = PadwithSpaces(ChnTX, CShort(43)) & frmMain.rtbRXFreq_8.Text & " Mhz"
        ChnTX = PadwithSpaces(ChnTX, CShort(60)) & "Bandwidth"
        ChnTX = PadwithSpaces(ChnTX, CShort(70)) & sText & vbCrLf 'bandwidth
        PBox.AppendText(ChnTX)
        lines += 1
        If TxText <> "" Then
            PBox.AppendText(TxText) 'TX RAN and CallID
            lines += 1
        End If
        If ChTXtext <> "" Then ' squelch or BCL
            PBox.AppendText(ChTXtext)
            lines += 1
        End If
        If ChRxtext <> "" Then
            PBox.AppendText(ChRxtext)
            lines += 1
        End If

        ' These lines decode channel 8's stored power bytes with index 1 leading and index 0
        ' second, the reverse order of the common power values, then divide by 100. The row below
        ' prints the form's text boxes.
        Dim tval2 As Double = hex2num(formattedHex(CByte(currAlignmentData.PWRL(ChNmbr, 1)), 2) & formattedHex(CByte(currAlignmentData.PWRL(ChNmbr, 0)), 2)) / 100
        Dim outstr2 As String = tval2.ToString
        Dim tval3 As Double = hex2num(formattedHex(CByte(currAlignmentData.PWRH(ChNmbr, 1)), 2) & formattedHex(CByte(currAlignmentData.PWRH(ChNmbr, 0)), 2)) / 100
        Dim outstr3 As String = tval3.ToString

        ' The channel 8 power row uses rtbPWRLCh8 and rtbPWRHCh8.
        sText = frmMain.rtbPWRLCh8.Text : TxText = frmMain.rtbPWRHCh8.Text
        ChnTX = PadwithSpaces("TX Low Power", CShort(12)) & sText & " W"
        ChnTX = PadwithSpaces(ChnTX, CShort(30)) & "TX High Power"
        ChnTX = PadwithSpaces(ChnTX, CShort(53)) & TxText & " W" & vbCrLf
        PBox.AppendText(ChnTX)
        lines += 1  'int power levels

        '************************************************************************************
        PBox.AppendText(vbCrLf)
        ' After channel 8, the loop below appends blank lines until 78 have been counted, so the
        ' second part's header sits at a fixed line position. If 78 or more are already counted,
        ' no padding is added and the header follows directly.
        lines += 1

        'Place Blank lines to fill up the page before adding the radio ID 
        While (lines < 78)
            PBox.AppendText(vbCrLf)
            lines += 1
        End While

        ' The counter restarts at 0 for the second part of the report.
        lines = 0  'Counter for Blank lines
        ' The second header carries the serial number between the model and the date. The Space
        ' count shrinks by the serial text's length, so the date and time still end at column
        ' CHtextwidth.
        ChnTX = "   Serial Number:" & RadioData.ProductID.RadioSerialNum
        PBox.AppendText("RALREDOR MODEL: " & Model & ChnTX & Space(CHtextwidth - Len("RALREDOR MODEL: " & Model & ChnTX & Today & "   " & TimeOfDay)) & Today & "   " & TimeOfDay & vbCrLf)
        lines += 1
        PBox.AppendText(vbCrLf)
        lines += 1
        ' The Audio Settings section uses the same 40-column label padding as the General Settings
        ' section.
        ChTxCallID = "Audio Settings" & vbCrLf
        PBox.AppendText(ChTxCallID)

        lines += 1
        ' A True pre-emphasis flag prints the text of the flat button and False prints the
        ' pre-emphasis button's text, using the form's labels as they are.
        If TX_PreEmph_En = True Then
            ChTxCallID = PadwithSpaces("Analog Mode TX Pre-emphasis", CShort(40)) & frmMain.rbTXFlat.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
        Else
            ChTxCallID = PadwithSpaces("Analog Mode TX Pre-emphasis", CShort(40)) & frmMain.rbTXPre.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
        End If
        lines += 1
        ' A True RXDef_En prints the flat button's text and False the de-emphasis button's text.
        If RXDef_En = True Then
            ChTxCallID = PadwithSpaces("Analog Mode RX De-emphasis", CShort(40)) & frmMain.rbRXFlat.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
        Else
            ChTxCallID = PadwithSpaces("Analog Mode RX De-emphasis", CShort(40)) & frmMain.rbRXDE.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
        End If
        lines += 1
        ' The "###" format prints whole digits with no leading zeros. A value of 0 gives an empty
        ' string, and 12.6 rounds to 13.
        ChTxCallID = PadwithSpaces("Audio Out for Aux & PA (RX) Gain:", CShort(40)) & Format(currAlignmentData.AuxOutGNArray(0, 0), "###") & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' Pre-amp gains are copied from the form's text boxes as shown.
        ChTxCallID = PadwithSpaces("Analog Pre-Amp Gain:", CShort(40)) & frmMain.rtbAnalogGain.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' base16 packs two 3-bit gain selections into one byte. CByte raises an overflow error if
        ' the stored value lies outside 0 to 255.
        Dim base16 As Byte = CByte(currAlignmentData.AuxInGNArray(0, 3))
        ' Bits 0 to 2 (mask &H7) select the analog TX amp gain text. Example: base16 = &H1A gives
        ' &H1A And &H7 = 2, so the 6 dB button text is used.
        If (base16 And &H7) = 0 Then sText = frmMain.rbAnalog_gain0dB.Text
        If (base16 And &H7) = &H1 Then sText = frmMain.rbAnalog_gain3dB.Text
        If (base16 And &H7) = &H2 Then sText = frmMain.rbAnalog_gain6dB.Text
        If (base16 And &H7) = &H3 Then sText = frmMain.rbAnalog_gain9dB.Text
        If (base16 And &H7) = &H4 Then sText = frmMain.rbAnalog_gain12dB.Text
        If (base16 And &H7) = &H5 Then sText = frmMain.rbAnalog_gain16dB.Text
        If (base16 And &H7) = &H6 Then sText = frmMain.rbAnalog_gain19dB.Text
        If (base16 And &H7) = &H7 Then sText = frmMain.rbAnalog_gain22dB.Text
        ' Each value from 0 to 7 of the low field has its own button text, so sText is always
        ' replaced before this row is built.
        ChTxCallID = PadwithSpaces("Analog TX Amp Gain:", CShort(40)) & sText & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1

        ' The NXDN pre-amp gain is copied from its form text box, like the analog one.
        ChTxCallID = PadwithSpaces("NXDN Pre-Amp Gain:", CShort(40)) & frmMain.rtbNXDNGain.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' Bits 3 to 5 (mask &H38) select the NXDN vocoder gain, in steps of &H8. With base16 =
        ' &H1A the field is &H18, so the 9 dB button text is used. Bits 6 and 7 are not read.
        If (base16 And &H38) = 0 Then sText = frmMain.rbNXDNgain0dB.Text
        If (base16 And &H38) = &H8 Then sText = frmMain.rbNXDNgain3dB.Text
        If (base16 And &H38) = &H10 Then sText = frmMain.rbNXDNgain6dB.Text
        If (base16 And &H38) = &H18 Then sText = frmMain.rbNXDNgain9dB.Text
        If (base16 And &H38) = &H20 Then sText = frmMain.rbNXDNgain12dB.Text
        If (base16 And &H38) = &H28 Then sText = frmMain.rbNXDNgain16dB.Text
        If (base16 And &H38) = &H30 Then sText = frmMain.rbNXDNgain19dB.Text
        If (base16 And &H38) = &H38 Then sText = frmMain.rbNXDNgain22dB.Text
        ChTxCallID = PadwithSpaces("NXDN Vocoder Gain:", CShort(40)) & sText & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1

        ' A True carrier-detect polarity prints the low button's text and False the high button's
        ' text.
        If CarDetPolOut = True Then
            ChTxCallID = PadwithSpaces("CD Output Logic Level:", CShort(40)) & frmMain.rbCarDetLo.Text & vbCrLf
        Else
            ChTxCallID = PadwithSpaces("CD Output Logic Level:", CShort(40)) & frmMain.rbCarDetHi.Text & vbCrLf
        End If
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' Both carrier detect thresholds print the form's text box contents unchanged.
        ChTxCallID = PadwithSpaces("Carrier Detect On (dbm)", CShort(40)) & frmMain.rtbHiSq.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ChTxCallID = PadwithSpaces("Carrier Detect Off (dbm)", CShort(40)) & frmMain.rtbLoSqSet.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' RX_SQ_En chooses between the On and Off button texts of the squelch group.
        If RX_SQ_En = True Then
            ChTxCallID = PadwithSpaces("Squelch Enable:", CShort(40)) & frmMain.rbSQ_En_On.Text & vbCrLf
        Else
            ChTxCallID = PadwithSpaces("Squelch Enable:", CShort(40)) & frmMain.rbSQ_En_Off.Text & vbCrLf
        End If
        PBox.AppendText(ChTxCallID)
        lines += 1
        PBox.AppendText(vbCrLf)
        lines += 1
        ' Alignment Settings: the trim, gain and offset values come from form text boxes, not from
        ' stored alignment data.
        ChTxCallID = "Alignment Settings" & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ChTxCallID = PadwithSpaces("TX Frequency Trim", CShort(40)) & frmMain.rtbTXFreq.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ChTxCallID = PadwithSpaces("RX Frequency Trim", CShort(40)) & frmMain.rtbRXFreq.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ChTxCallID = PadwithSpaces("RX Gain", CShort(40)) & frmMain.rtbRX_Gain.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ChTxCallID = PadwithSpaces("RX Offset", CShort(40)) & frmMain.rtbRX_Offset.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        PBox.AppendText(vbCrLf)

        lines += 1
        ' With super narrow enabled, the deviation table gains a third column, read from ADEVSH
        ' and ADEVSL.
        If SuperNarrowEnable = True Then
            ChTxCallID = PadwithSpaces("Deviation", CShort(33)) & "Analog"
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50)) & "NXDN Narrow"
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70)) & "NXDN Super Narrrow" & vbCrLf
            PBox.AppendText(ChTxCallID)

            ' Headings are padded to 33 and values to 35, so each value starts two characters to
            ' the right of its heading. For example, Analog begins at the 35th character and
            ' ADEVAH at the 37th.
            ChTxCallID = PadwithSpaces("Auto Alignment-Upper Band Edge", CShort(35)) & CStr(currAlignmentData.ADEVAH)
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(53)) & CStr(currAlignmentData.ADEVNH)
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(73)) & currAlignmentData.ADEVSH.ToString & vbCrLf
            PBox.AppendText(ChTxCallID)
            lines += 1

            ChTxCallID = PadwithSpaces("Auto Alignment-Lower Band Edge", CShort(35)) & CStr(currAlignmentData.ADEVAL)
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(53)) & CStr(currAlignmentData.ADEVNL)
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(73)) & CStr(currAlignmentData.ADEVSL) & vbCrLf
            PBox.AppendText(ChTxCallID)
            lines += 1
        Else
            ' Without super narrow, only the Analog and NXDN Narrow columns print.
            ChTxCallID = PadwithSpaces("Deviation", CShort(33)) & "Analog"
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50)) & "NXDN Narrow" & vbCrLf
            PBox.AppendText(ChTxCallID)

            ChTxCallID = PadwithSpaces("Auto Alignment-Upper Band Edge", CShort(35)) & CStr(currAlignmentData.ADEVAH)
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(53)) & CStr(currAlignmentData.ADEVNH) & vbCrLf
            PBox.AppendText(ChTxCallID)
            lines += 1

            ChTxCallID = PadwithSpaces("Auto Alignment-Lower Band Edge", CShort(35)) & CStr(currAlignmentData.ADEVAL)
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(53)) & CStr(currAlignmentData.ADEVNL) & vbCrLf
            PBox.AppendText(ChTxCallID)
            lines += 1
            ' This branch appends one extra blank line after its deviation rows.
            PBox.AppendText(vbCrLf)
            lines += 1
        End If
        PBox.AppendText(vbCrLf)
        lines += 1
        ' The balance table uses the same heading and value offsets as the deviation table,
        ' reading ABALH and ABALL.
        ChTxCallID = PadwithSpaces("Balance", CShort(33)) & "Upper Band Edge"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50)) & "Lower Band Edge" & vbCrLf
        PBox.AppendText(ChTxCallID)
        ChTxCallID = PadwithSpaces("Auto Alignment", CShort(35)) & CStr(currAlignmentData.ABALH)
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(53)) & CStr(currAlignmentData.ABALL) & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        PBox.AppendText(vbCrLf)  'start
        lines += 1
        ' Channel numbers are spaced every 8 characters: 1 is at the 28th character and 8 at the
        ' 84th.
        ChTxCallID = PadwithSpaces("Channel", CShort(26)) & "1"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(34)) & "2"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(42)) & "3"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50)) & "4"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(58)) & "5"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(66)) & "6"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(74)) & "7"
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(82)) & "8" & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1

        If SuperNarrowEnable = True Then
            ' Value rows pad to 25, 33 and so on, one less than the headings, so each value begins
            ' one character to the left of its channel number. This row prints only when super
            ' narrow is enabled.
            ChTxCallID = PadwithSpaces("Super Narrow Deviation", CShort(25)) & frmMain.rtbDevSCh1.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(33)) & frmMain.rtbDevSCh2.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(41)) & frmMain.rtbDevSCh3.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(49)) & frmMain.rtbDevSCh4.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(57)) & frmMain.rtbDevSCh5.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65)) & frmMain.rtbDevSCh6.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(73)) & frmMain.rtbDevSCh7.Text
            ChTxCallID = PadwithSpaces(ChTxCallID, CShort(81)) & frmMain.rtbDevSCh8.Text & vbCrLf
            PBox.AppendText(ChTxCallID)
            lines += 1
        End If

        ' The narrow deviation row always prints, from rtbDevNCh1 to rtbDevNCh8.
        ChTxCallID = PadwithSpaces("Narrow Deviation", CShort(25)) & frmMain.rtbDevNCh1.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(33)) & frmMain.rtbDevNCh2.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(41)) & frmMain.rtbDevNCh3.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(49)) & frmMain.rtbDevNCh4.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(57)) & frmMain.rtbDevNCh5.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65)) & frmMain.rtbDevNCh6.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(73)) & frmMain.rtbDevNCh7.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(81)) & frmMain.rtbDevNCh8.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1

        ' The analog deviation row reads rtbDevACh1 to rtbDevACh8.
        ChTxCallID = PadwithSpaces("Analog Deviation", CShort(25)) & frmMain.rtbDevACh1.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(33)) & frmMain.rtbDevACh2.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(41)) & frmMain.rtbDevACh3.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(49)) & frmMain.rtbDevACh4.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(57)) & frmMain.rtbDevACh5.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65)) & frmMain.rtbDevACh6.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(73)) & frmMain.rtbDevACh7.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(81)) & frmMain.rtbDevACh8.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1

        ' The balance row reads the per-channel modulation balance boxes rtbMODBALCh1 to
        ' rtbMODBALCh8.
        ChTxCallID = PadwithSpaces("Balance", CShort(25)) & frmMain.rtbMODBALCh1.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(33)) & frmMain.rtbMODBALCh2.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(41)) & frmMain.rtbMODBALCh3.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(49)) & frmMain.rtbMODBALCh4.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(57)) & frmMain.rtbMODBALCh5.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65)) & frmMain.rtbMODBALCh6.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(73)) & frmMain.rtbMODBALCh7.Text
        ChTxCallID = PadwithSpaces(ChTxCallID, CShort(81)) & frmMain.rtbMODBALCh8.Text & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        PBox.AppendText(vbCrLf)
        lines += 1
        ' The power table has a header row of 13 power levels, then up to five rows, one per
        ' stored frequency, each of 13 pot values.
        ChTxCallID = "Power Table" & vbCrLf
        PBox.AppendText(ChTxCallID)
        lines += 1
        ' PwrLvl(12) declares 13 elements, indices 0 to 12.
        Dim PwrLvl(12) As String
        ' Level 0 always prints, even when it is 0. Every level is divided by 100, so 2500 shows
        ' as 25.
        PwrLvl(0) = (PwrTblPwrLvl(0) / 100).ToString
        ' A zero level from 1 to 12 prints blank. LastPower ends as the highest index holding a
        ' nonzero level. If every level is zero, LastPower keeps whatever value it had before.
        For i = 1 To 12S
            If (PwrTblPwrLvl(i) = 0) Then
                PwrLvl(i) = ""
            Else
                LastPower = i
                PwrLvl(i) = (PwrTblPwrLvl(i) / 100).ToString
            End If
        Next
        ' Cells are 5 characters wide from the 27th character on. A value longer than 4 characters
        ' pushes every later cell to the right.
        ChTxCallID = " " : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(25))
        ChTxCallID = ChTxCallID & PwrLvl(0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(30))
        ChTxCallID = ChTxCallID & PwrLvl(1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(35))
        ChTxCallID = ChTxCallID & PwrLvl(2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(40))
        ChTxCallID = ChTxCallID & PwrLvl(3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(45))
        ChTxCallID = ChTxCallID & PwrLvl(4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50))
        ChTxCallID = ChTxCallID & PwrLvl(5) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(55))
        ChTxCallID = ChTxCallID & PwrLvl(6) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(60))
        ChTxCallID = ChTxCallID & PwrLvl(7) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65))
        ChTxCallID = ChTxCallID & PwrLvl(8) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70))
        ChTxCallID = ChTxCallID & PwrLvl(9) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(75))
        ChTxCallID = ChTxCallID & PwrLvl(10) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(80))
        ChTxCallID = ChTxCallID & PwrLvl(11) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(85))
        ChTxCallID = ChTxCallID & PwrLvl(12) & vbCrLf : PBox.AppendText(ChTxCallID)

        lines += 1
        ' A frequency stored as the text "0" prints blank. LastFreq ends as the highest slot
        ' holding any other text, and keeps its earlier value if none does.
        Dim PwrFrq(4) As String
        For i = 0 To 4S
            If PwrTblFreq(i) = "0" Then
                PwrFrq(i) = ""
            Else
                LastFreq = i
                PwrFrq(i) = PwrTblFreq(i).ToString
            End If
        Next
        'make an empty array for the pwr values.
        Dim PwrChnl(4, 12) As Object
        ' A zero pot prints "0" only inside the area bounded by LastPower and LastFreq, and blank
        ' elsewhere. Example: with LastPower 5 and LastFreq 2, a zero at (1, 3) prints 0, a zero
        ' at (2, 3) prints blank because 2 is not less than 2, and a zero at (0, 5) prints blank.
        For j = 0 To 4S
            For i = 0 To 12S
                If (PwrTblPot(j, i) = 0) Then
                    If i < LastPower And j < LastFreq Then
                        PwrChnl(j, i) = "0"
                    Else
                        PwrChnl(j, i) = ""
                    End If
                Else
                    ' A nonzero value is stored as it is. The & operator turns it into text when
                    ' the row is built.
                    PwrChnl(j, i) = PwrTblPot(j, i)
                End If
            Next
        Next
        ' Row 0 always prints, even when its frequency label is blank.
        ChTxCallID = PwrFrq(0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(25))
        ChTxCallID = ChTxCallID & PwrChnl(0, 0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(30))
        ChTxCallID = ChTxCallID & PwrChnl(0, 1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(35))
        ChTxCallID = ChTxCallID & PwrChnl(0, 2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(40))
        ChTxCallID = ChTxCallID & PwrChnl(0, 3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(45))
        ChTxCallID = ChTxCallID & PwrChnl(0, 4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50))
        ChTxCallID = ChTxCallID & PwrChnl(0, 5) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(55))
        ChTxCallID = ChTxCallID & PwrChnl(0, 6) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(60))
        ChTxCallID = ChTxCallID & PwrChnl(0, 7) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65))
        ChTxCallID = ChTxCallID & PwrChnl(0, 8) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70))
        ChTxCallID = ChTxCallID & PwrChnl(0, 9) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(75))
        ChTxCallID = ChTxCallID & PwrChnl(0, 10) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(80))
        ChTxCallID = ChTxCallID & PwrChnl(0, 11) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(85))
        ChTxCallID = ChTxCallID & PwrChnl(0, 12) & vbCrLf : PBox.AppendText(ChTxCallID)

        lines += 1
        ' Rows 1 to 4 print only when their frequency slot is in use.
        If PwrFrq(1) <> "" Then
            ' Row 1 uses the same 5-character cells as the header row.
            ChTxCallID = PwrFrq(1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(25))
            ChTxCallID = ChTxCallID & PwrChnl(1, 0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(30))
            ChTxCallID = ChTxCallID & PwrChnl(1, 1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(35))
            ChTxCallID = ChTxCallID & PwrChnl(1, 2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(40))
            ChTxCallID = ChTxCallID & PwrChnl(1, 3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(45))
            ChTxCallID = ChTxCallID & PwrChnl(1, 4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50))
            ChTxCallID = ChTxCallID & PwrChnl(1, 5) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(55))
            ChTxCallID = ChTxCallID & PwrChnl(1, 6) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(60))
            ChTxCallID = ChTxCallID & PwrChnl(1, 7) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65))
            ChTxCallID = ChTxCallID & PwrChnl(1, 8) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70))
            ChTxCallID = ChTxCallID & PwrChnl(1, 9) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(75))
            ChTxCallID = ChTxCallID & PwrChnl(1, 10) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(80))
            ChTxCallID = ChTxCallID & PwrChnl(1, 11) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(85))
            ChTxCallID = ChTxCallID & PwrChnl(1, 12) & vbCrLf : PBox.AppendText(ChTxCallID)
            lines += 1
        End If

        ' Row 2, printed only when slot 2 has a frequency.
        If PwrFrq(2) <> "" Then
            ChTxCallID = PwrFrq(2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(25))
            ChTxCallID = ChTxCallID & PwrChnl(2, 0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(30))
            ChTxCallID = ChTxCallID & PwrChnl(2, 1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(35))
            ChTxCallID = ChTxCallID & PwrChnl(2, 2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(40))
            ChTxCallID = ChTxCallID & PwrChnl(2, 3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(45))
            ChTxCallID = ChTxCallID & PwrChnl(2, 4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50))
            ChTxCallID = ChTxCallID & PwrChnl(2, 5) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(55))
            ChTxCallID = ChTxCallID & PwrChnl(2, 6) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(60))
            ChTxCallID = ChTxCallID & PwrChnl(2, 7) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65))
            ChTxCallID = ChTxCallID & PwrChnl(2, 8) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70))
            ChTxCallID = ChTxCallID & PwrChnl(2, 9) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(75))
            ChTxCallID = ChTxCallID & PwrChnl(2, 10) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(80))
            ChTxCallID = ChTxCallID & PwrChnl(2, 11) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(85))
            ChTxCallID = ChTxCallID & PwrChnl(2, 12) & vbCrLf : PBox.AppendText(ChTxCallID)
            lines += 1
        End If
        ' Row 3, printed only when slot 3 has a frequency.
        If PwrFrq(3) <> "" Then
            ChTxCallID = PwrFrq(3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(25))
            ChTxCallID = ChTxCallID & PwrChnl(3, 0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(30))
            ChTxCallID = ChTxCallID & PwrChnl(3, 1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(35))
            ChTxCallID = ChTxCallID & PwrChnl(3, 2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(40))
            ChTxCallID = ChTxCallID & PwrChnl(3, 3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(45))
            ChTxCallID = ChTxCallID & PwrChnl(3, 4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50))
            ChTxCallID = ChTxCallID & PwrChnl(3, 5) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(55))
            ChTxCallID = ChTxCallID & PwrChnl(3, 6) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(60))
            ChTxCallID = ChTxCallID & PwrChnl(3, 7) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65))
            ChTxCallID = ChTxCallID & PwrChnl(3, 8) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70))
            ChTxCallID = ChTxCallID & PwrChnl(3, 9) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(75))
            ChTxCallID = ChTxCallID & PwrChnl(3, 10) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(80))
            ChTxCallID = ChTxCallID & PwrChnl(3, 11) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(85))
            ChTxCallID = ChTxCallID & PwrChnl(3, 12) & vbCrLf : PBox.AppendText(ChTxCallID)
            lines += 1
        End If
        ' Row 4 is the last row of the table and the last text of the report.
        If PwrFrq(4) <> "" Then
            ChTxCallID = PwrFrq(4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(25))
            ChTxCallID = ChTxCallID & PwrChnl(4, 0) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(30))
            ChTxCallID = ChTxCallID & PwrChnl(4, 1) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(35))
            ChTxCallID = ChTxCallID & PwrChnl(4, 2) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(40))
            ChTxCallID = ChTxCallID & PwrChnl(4, 3) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(45))
            ChTxCallID = ChTxCallID & PwrChnl(4, 4) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(50))
            ChTxCallID = ChTxCallID & PwrChnl(4, 5) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(55))
            ChTxCallID = ChTxCallID & PwrChnl(4, 6) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(60))
            ChTxCallID = ChTxCallID & PwrChnl(4, 7) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(65))
            ChTxCallID = ChTxCallID & PwrChnl(4, 8) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(70))
            ChTxCallID = ChTxCallID & PwrChnl(4, 9) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(75))
            ChTxCallID = ChTxCallID & PwrChnl(4, 10) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(80))
            ChTxCallID = ChTxCallID & PwrChnl(4, 11) : ChTxCallID = PadwithSpaces(ChTxCallID, CShort(85))
            ChTxCallID = ChTxCallID & PwrChnl(4, 12) & vbCrLf : PBox.AppendText(ChTxCallID)
            lines += 1
        End If
    End Sub

    ''' <summary>
    ''' Builds the report, then lets the user choose a printer and print it. The result is True
    ''' whenever the function returns, whether the user printed or cancelled; an exception from
    ''' Load_PBox or Print goes to the caller instead.
    ''' </summary>
    Public Function PrintRadioData() As Boolean
        PrintRadioData = False
        Load_PBox() 'get the radio data and the versions loaded to the textbox
        PrintDialog1.Document = PrintDocument1
        ' Print runs only on OK. Print then raises PrintPage repeatedly until pdoc_PrintPage
        ' reports no more pages.
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' StandardPrintController prints without the progress dialog that the default
            ' controller shows.
            PrintDocument1.PrintController = New StandardPrintController()
            PrintDocument1.Print()
        End If
        PrintRadioData = True
    End Function
    ''' <summary>
    ''' Turns a flag into Yes or No text. IIf returns an Object, which CStr converts back to String.
    ''' </summary>
    Function BoolYesNo(ByRef var As Boolean) As String
        BoolYesNo = CStr(IIf(var = True, "Yes", "No"))
    End Function
    ''' <summary>
    ''' Same pattern as BoolYesNo, giving Active or Inactive.
    ''' </summary>
    Function BoolActiveInactive(ByRef var As Boolean) As String
        BoolActiveInactive = CStr(IIf(var = True, "Active", "Inactive"))
    End Function
    ''' <summary>
    ''' Right-pads text with spaces to finalLen + 1 characters, and never shortens it. Because
    ''' str_Renamed is ByRef, a variable passed in is padded in place as well as returned; the
    ''' callers assign the result straight back, so they see the same text either way.
    ''' </summary>
    Private Function PadwithSpaces(ByRef str_Renamed As String, ByRef finalLen As Short) As String
        Dim slen As Short
        slen = CShort(Len(str_Renamed))
        Dim j As Short
        ' The loop runs once for each value from slen to finalLen, so text already longer than
        ' finalLen gets no spaces. Example: length 6 with finalLen 12 runs 7 times and gives 13
        ' characters. Len of Nothing is 0, so Nothing comes back as finalLen + 1 spaces.
        For j = slen To finalLen
            str_Renamed = str_Renamed & " "
        Next
        PadwithSpaces = str_Renamed
    End Function

    ''' <summary>
    ''' Zero-based offset into PBox.Text of the first character not yet printed. It persists across
    ''' PrintPage calls, which is how each page picks up where the last one stopped.
    ''' </summary>
    Dim h As Integer
    ''' <summary>
    ''' Runs once per page during a preview or print. Each call draws the text from offset h into
    ''' the margin rectangle, asks MeasureString how many characters fit in a box of the same size,
    ''' moves h forward by that count, and reports whether any text remains. h must be 0 when a run
    ''' starts, which the reset on the final page provides.
    ''' </summary>
    Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
            Handles PrintDocument1.PrintPage
        Dim LastLinePrinted, LastIndexPrinted As Integer
        ' A fixed-width font is required, because Load_PBox aligns columns by counting characters,
        ' and that only lines up when every character has the same width.
        Dim PrintFont As New Font("Courier New", 8)
        Dim TempVal As Integer
        Dim PtrWidth, PtrHgt, ItMargin, ItTop As Integer
        With PrintDocument1.DefaultPageSettings
            ' PtrWidth receives the printable height and PtrHgt the printable width. The rectangle
            ' and the measuring size use PtrHgt across and PtrWidth down. Example: 850 by 1100
            ' paper with 100 side and bottom margins and the 50 top margin set by Load_PBox gives
            ' 650 across and 950 down.
            PtrWidth = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PtrHgt = .PaperSize.Width - .Margins.Left - .Margins.Right
            ItMargin = .Margins.Left
            ItTop = .Margins.Top
        End With

        'Check for landscape
        If PrintDocument1.DefaultPageSettings.Landscape = True Then
            'Code below SWAPS the hgts/wids when you choose landscape, and uses
            'the actual computer settings. If you don't do this, your lines per page
            'will be much too high.
            TempVal = PtrWidth : PtrWidth = PtrHgt : PtrHgt = TempVal
        End If

        'Calculate lines per page
        Dim LinesPerPage As Integer
        LinesPerPage = CInt(PtrWidth / PrintFont.Height)

        'Create rectangle for printing area. This is where YOU set your margin
        'for the width of the text. Give it the width of the paper, and you
        'won't have to check for going past the right margin.
        Dim MPlotBounds As New RectangleF(ItMargin, ItTop, PtrHgt, PtrWidth)

        'Make sure whole string prints.
        Dim SFormat As New StringFormat(StringFormatFlags.LineLimit)

        'Measure string. This tells us how much of the string FITS into the page.
        e.Graphics.MeasureString(Mid(PBox.Text, h + 1), PrintFont, New SizeF(PtrHgt, PtrWidth), SFormat, LastIndexPrinted, LastLinePrinted)


        'Draw in the rectangle.
        e.Graphics.DrawString(Mid(PBox.Text, h + 1), PrintFont, Brushes.Black, MPlotBounds, SFormat)

        'Increment h by the amount of string that fit into the rectangle.
        h += LastIndexPrinted

        'Check for more pages.
        If h < PBox.Text.Length Then
            ' h moves forward by the characters MeasureString reported. With LineLimit, only whole
            ' lines count, so the next page restarts at the first line that did not fit
            ' completely. Mid(PBox.Text, h + 1) converts the zero-based offset into the one-based
            ' start that Mid expects.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Resetting h on the last page lets the next preview or print start from the top of
            ' the text. h is changed nowhere else, so a run that stops before its last page leaves
            ' h where it stopped.
            h = 0
        End If

    End Sub

End Module
