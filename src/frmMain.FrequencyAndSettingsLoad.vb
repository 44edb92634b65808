' Fills the main form's alignment and settings controls from radio data already held in shared
' state: RadioData, currAlignmentData, FreqCh and the configuration flags. Load_Frequency_Data
' decodes each of the eight channels' ASCII TX and RX digits into display text and into FreqCh. It
' also builds the channel-selection combo boxes, including the band-edge alignment entries, and
' then reads the radio status to set the bandwidth-dependent protocol options. LoadHiPowerTable
' reads FreqCh, which within this code only Load_Frequency_Data writes, to decide which high-power
' boxes to fill and enable. Both routines end by calling UpdateRNET, which settles the channel-1
' and low-power control states, while LoadSettings separately maps the configuration flags onto
' radio buttons.
Imports System.IO.Ports
Imports System.Threading
Imports SYRIREN.Comm

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows each channel's high-power value from currAlignmentData.PWRH, with index n feeding
    ''' rtbPWRHCh(n+1); a channel whose FreqCh TX entry is zero shows 0 and is disabled instead.
    ''' </summary>
    Public Sub LoadHiPowerTable()
        Dim powerValue As String

        If FreqCh(0, 0) <> 0 Then
            ' The two bytes are joined as two-digit hex text with index 1 first, so it forms the
            ' leading pair; hex2num's result is divided by 100 for display, so a result of 1250
            ' shows as 12.5.
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(0, 1), 2) & formattedHex(currAlignmentData.PWRH(0, 0), 2))
            rtbPWRHCh1.Text = CDbl(powerValue) / 100
            rtbPWRHCh1.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh1.Enabled = True
        Else
            rtbPWRHCh1.Text = CInt(0)
            rtbPWRHCh1.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh1.Enabled = False
        End If


        If FreqCh(1, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(1, 1), 2) & formattedHex(currAlignmentData.PWRH(1, 0), 2))
            rtbPWRHCh2.Text = CDbl(powerValue) / 100
            rtbPWRHCh2.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh2.Enabled = True
        Else
            rtbPWRHCh2.Text = CInt(0)
            rtbPWRHCh2.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh2.Enabled = False
        End If

        If FreqCh(2, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(2, 1), 2) & formattedHex(currAlignmentData.PWRH(2, 0), 2))
            rtbPWRHCh3.Text = CDbl(powerValue) / 100
            rtbPWRHCh3.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh3.Enabled = True
        Else
            rtbPWRHCh3.Text = CInt(0)
            rtbPWRHCh3.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh3.Enabled = False
        End If

        If FreqCh(3, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(3, 1), 2) & formattedHex(currAlignmentData.PWRH(3, 0), 2))
            rtbPWRHCh4.Text = CDbl(powerValue) / 100
            rtbPWRHCh4.SelectionAlignment = HorizontalAlignment.Center
            Me.rtbPWRHCh4.Enabled = True
        Else
            rtbPWRHCh4.Text = CInt(0)
            rtbPWRHCh4.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh4.Enabled = False
        End If


        If FreqCh(4, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(4, 1), 2) & formattedHex(currAlignmentData.PWRH(4, 0), 2))
            rtbPWRHCh5.Text = CDbl(powerValue) / 100
            rtbPWRHCh5.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh5.Enabled = True
        Else
            rtbPWRHCh5.Text = CInt(0)
            rtbPWRHCh5.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh5.Enabled = False
        End If


        If FreqCh(5, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(5, 1), 2) & formattedHex(currAlignmentData.PWRH(5, 0), 2))
            rtbPWRHCh6.Text = CDbl(powerValue) / 100
            rtbPWRHCh6.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh6.Enabled = True
        Else
            rtbPWRHCh6.Text = CInt(0)
            rtbPWRHCh6.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh6.Enabled = False
        End If

        If FreqCh(6, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(6, 1), 2) & formattedHex(currAlignmentData.PWRH(6, 0), 2))
            rtbPWRHCh7.Text = CDbl(powerValue) / 100
            rtbPWRHCh7.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh7.Enabled = True
        Else
            rtbPWRHCh7.Text = CInt(0)
            rtbPWRHCh7.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh7.Enabled = False
        End If

        If FreqCh(7, 0) <> 0 Then
            powerValue = hex2num(formattedHex(currAlignmentData.PWRH(7, 1), 2) & formattedHex(currAlignmentData.PWRH(7, 0), 2))
            rtbPWRHCh8.Text = CDbl(powerValue) / 100
            rtbPWRHCh8.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh8.Enabled = True
        Else
            rtbPWRHCh8.Text = CInt(0)
            rtbPWRHCh8.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rtbPWRHCh8.Enabled = False
        End If

        ' UpdateRNET runs last and decides channel 1's power box again from FreqCh(0, 0), as well
        ' as setting the low-power controls from RNET_Enabled.
        UpdateRNET()
    End Sub

    Public Sub Load_Frequency_Data()
        ' Any runtime error is skipped and execution continues with the next statement, so the
        ' routine runs to its end even when one conversion fails.
        On Error Resume Next
        Dim RXfreq As String
        Dim Bptr As Integer
        Dim FreqRead As Double
        Dim freq As Double
        Dim quot625 As Long

        Dim FreqFormat As String
        If VHFmodel = True Then
            FreqFormat = "###.000000"
        Else
            FreqFormat = "###.000000"
        End If

        'clear previous data if any
        cmbSelectChan.Items.Clear()
        ' Both combos are rebuilt from scratch, so repeated loads do not duplicate entries.
        cmbSelectChan2.Items.Clear()

        For ChNum As Integer = 0 To 7
            ' S, N and A map AlignBandWidth to 0, 1 and 2, and any other code leaves it unchanged;
            ' the value is chosen again after the loop from the radio status.
            Select Case types.currAlignmentData.ChanBandWidth(ChNum, 0)
                Case Asc("S")
                    AlignBandWidth = 0
                Case Asc("N")
                    AlignBandWidth = 1
                Case Asc("A")
                    AlignBandWidth = 2
            End Select

            Dim ch As String
            Dim freqvar As String
            ' ChanStruct holds nine ASCII digits of TX frequency at 0-8 and nine of RX at 9-17; a
            ' slot whose first three digits are all '0' is treated as unprogrammed and shown as
            ' dashes, and FreqCh is not written for it.
            If (types.RadioData.ChanStruct(ChNum, 0) = Asc("0") And types.RadioData.ChanStruct(ChNum, 1) = Asc("0") And types.RadioData.ChanStruct(ChNum, 2) = Asc("0")) Then
                freqvar = "---.------"
            Else
                ch = Chr(types.RadioData.ChanStruct(ChNum, 0)) & Chr(types.RadioData.ChanStruct(ChNum, 1)) & Chr(types.RadioData.ChanStruct(ChNum, 2)) & Chr(types.RadioData.ChanStruct(ChNum, 3)) & Chr(types.RadioData.ChanStruct(ChNum, 4)) & Chr(types.RadioData.ChanStruct(ChNum, 5)) & Chr(types.RadioData.ChanStruct(ChNum, 6)) & Chr(types.RadioData.ChanStruct(ChNum, 7)) & Chr(types.RadioData.ChanStruct(ChNum, 8))
                ' FreqCh keeps the nine digits as a whole number, which LoadHiPowerTable and
                ' UpdateRNET test against zero.
                FreqCh(ChNum, 0) = CLng(ch)
                ' The decimal point goes after the third digit, so "451125000" becomes 451.125 and
                ' is shown as "451.125000".
                freqvar = Format(Val(Mid(ch, 1, 3) & "." & Mid(ch, 4)), FreqFormat)
            End If
            If (types.RadioData.ChanStruct(ChNum, 9) = Asc("0") And types.RadioData.ChanStruct(ChNum, 10) = Asc("0") And types.RadioData.ChanStruct(ChNum, 11) = Asc("0")) Then
                RXfreq = "---.------"
            Else
                ch = Chr(types.RadioData.ChanStruct(ChNum, 9)) & Chr(types.RadioData.ChanStruct(ChNum, 10)) & Chr(types.RadioData.ChanStruct(ChNum, 11)) & Chr(types.RadioData.ChanStruct(ChNum, 12)) & Chr(types.RadioData.ChanStruct(ChNum, 13)) & Chr(types.RadioData.ChanStruct(ChNum, 14)) & Chr(types.RadioData.ChanStruct(ChNum, 15)) & Chr(types.RadioData.ChanStruct(ChNum, 16)) & Chr(types.RadioData.ChanStruct(ChNum, 17))
                FreqCh(ChNum, 1) = CLng(ch)
                RXfreq = Format(Val(Mid(ch, 1, 3) & "." & Mid(ch, 4)), FreqFormat)
            End If

            ' Channel index n fills the TX and RX boxes numbered n+1.
            Select Case ChNum
                Case 0

                    Me.rtbTXFreq_1.Text = freqvar
                    Me.rtbRXFreq_1.Text = RXfreq
                    rtbTXFreq_1.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_1.SelectionAlignment = HorizontalAlignment.Center
                Case 1
                    Me.rtbTXFreq_2.Text = freqvar
                    Me.rtbRXFreq_2.Text = RXfreq
                    rtbTXFreq_2.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_2.SelectionAlignment = HorizontalAlignment.Center
                Case 2
                    Me.rtbTXFreq_3.Text = freqvar
                    Me.rtbRXFreq_3.Text = RXfreq
                    rtbTXFreq_3.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_3.SelectionAlignment = HorizontalAlignment.Center
                Case 3
                    Me.rtbTXFreq_4.Text = freqvar
                    Me.rtbRXFreq_4.Text = RXfreq
                    rtbTXFreq_4.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_4.SelectionAlignment = HorizontalAlignment.Center
                Case 4
                    Me.rtbTXFreq_5.Text = freqvar
                    Me.rtbRXFreq_5.Text = RXfreq
                    rtbTXFreq_5.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_5.SelectionAlignment = HorizontalAlignment.Center
                Case 5
                    Me.rtbTXFreq_6.Text = freqvar
                    Me.rtbRXFreq_6.Text = RXfreq
                    rtbTXFreq_6.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_6.SelectionAlignment = HorizontalAlignment.Center
                Case 6
                    Me.rtbTXFreq_7.Text = freqvar
                    Me.rtbRXFreq_7.Text = RXfreq
                    rtbTXFreq_7.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_7.SelectionAlignment = HorizontalAlignment.Center
                Case 7
                    Me.rtbTXFreq_8.Text = freqvar
                    Me.rtbRXFreq_8.Text = RXfreq
                    rtbTXFreq_8.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_8.SelectionAlignment = HorizontalAlignment.Center
            End Select


            ' Both combos get the same eight channel lines, so index n selects channel n+1 in
            ' either one.
            cmbSelectChan.Items.Add("Channel " & ChNum + 1 & "    TX:   " & freqvar & " MHz," & "    RX:  " & RXfreq & " MHz")
            cmbSelectChan2.Items.Add("Channel " & ChNum + 1 & "    TX:   " & freqvar & " MHz," & "    RX:  " & RXfreq & " MHz")
        Next

        Dim fieldv As String = ""
        ' This entry lands at index 8 in both combos, which is the index selected as the default
        ' further down.
        cmbSelectChan.Items.Add("Channel Controlled by Hardware")
        cmbSelectChan2.Items.Add("Channel Controlled by Hardware")

        fieldv = RadioData.ReadOnlys.RADFRQL
        ' Val(fieldv) is treated as MHz; multiplying by 100000 gives units of 10 Hz, so a 6.25 kHz
        ' step is 625 units and a 5 kHz step is 500. The 75 added means a value on a grid point
        ' leaves a remainder of 75 rather than 0, and a value up to 75 units below a grid point
        ' still counts as close to it.
        FreqRead = CLng(Val(fieldv) * 1000.0 * 100.0 + 75)
        quot625 = FreqRead \ 625      'determine if this frequency is an exact multiple of 6.25 kHz
        Dim freq500 As Integer = FreqRead \ 500
        Dim rem625 As Long = FreqRead - quot625 * 625
        Dim rem500 As Long = FreqRead - freq500 * 500
        ' The grid with the smaller remainder wins, and the frequency is rounded to the nearest
        ' step on that grid. For 451.00625, FreqRead is 45100700, which leaves 75 against 625 and
        ' 200 against 500, so the 6.25 kHz branch keeps 451.00625. A value that lies on both grids
        ' ties and takes the 5 kHz branch, which still returns it unchanged.
        If rem625 < rem500 Then
            freq = CLng(Val(fieldv) * 1000.0 / 6.25)
            freq = freq * 6.25 / 1000.0
        Else
            freq = CLng(Val(fieldv) * 1000.0 / 5.0)
            freq = freq * 5.0 / 1000.0
        End If

        ' The upper limit goes through the same rounding, and FreqRead is reused to hold its
        ' rounded MHz result.
        fieldv = RadioData.ReadOnlys.RADFRQH
        FreqRead = CLng(Val(fieldv) * 1000.0 * 100.0 + 75)
        quot625 = FreqRead \ 625      'determine if this frequency is an exact multiple of 6.25 kHz
        freq500 = FreqRead \ 500
        rem625 = FreqRead - quot625 * 625
        rem500 = FreqRead - freq500 * 500
        If rem625 < rem500 Then
            FreqRead = CLng(Val(fieldv) * 1000.0 / 6.25)
            FreqRead = FreqRead * 6.25 / 1000.0
        Else
            FreqRead = CLng(Val(fieldv) * 1000.0 / 5.0)
            FreqRead = FreqRead * 5.0 / 1000.0
        End If

        ' The edge entries are added only to cmbSelectChan, after the hardware entry, so they
        ' start at index 9; when enabled, the two super narrow entries come first and push the
        ' others down by two.
        If SuperNarrowEnable = True Then
            cmbSelectChan.Items.Add("NXDN Super Narrow Lower Edge Alignment Frequency " & Format(freq, "###.00000") & " MHz")
            cmbSelectChan.Items.Add("NXDN Super Narrow Upper Edge Alignment Frequency " & Format(FreqRead, "###.00000") & " MHz")
        End If
        cmbSelectChan.Items.Add("NXDN Narrow Lower Edge Alignment Frequency " & Format(freq, "###.00000") & " MHz")
        cmbSelectChan.Items.Add("NXDN Narrow Upper Edge Alignment Frequency " & Format(FreqRead, "###.00000") & " MHz")
        cmbSelectChan.Items.Add("Analog Lower Edge Alignment Frequency " & Format(freq, "###.00000") & " MHz")
        cmbSelectChan.Items.Add("Analog Upper Edge Alignment Frequency " & Format(FreqRead, "###.00000") & " MHz")
        ' Appends the radio's limits, divided by 1,000,000 and labelled MHz, to whatever
        ' FreqToolTipText already holds; the same text then goes on all sixteen frequency boxes.
        FreqToolTipText = FreqToolTipText & RadioData.ReadOnlys.FREQLOWLIM / 1000000.0 & " - " & RadioData.ReadOnlys.FREQHILIM / 1000000.0 & " MHz"

        ToolTip1.SetToolTip(Me.rtbTXFreq_1, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_1, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbTXFreq_2, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_2, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbTXFreq_3, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_3, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbTXFreq_4, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_4, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbTXFreq_5, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_5, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbTXFreq_6, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_6, FreqToolTipText)


        ToolTip1.SetToolTip(Me.rtbTXFreq_7, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_7, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbTXFreq_8, FreqToolTipText)
        ToolTip1.SetToolTip(Me.rtbRXFreq_8, FreqToolTipText)

        'need to set the default channel number
        cmbSelectChan.Text = "Channel Controlled by Hardware"
        ' Index 8 is the hardware-controlled entry added after the eight channels.
        cmbSelectChan.SelectedIndex = 8
        cmbSelectChan2.SelectedIndex = 8

        ' Pauses the calling thread for 20 ms before the radio status is read.
        Thread.Sleep(20)
        Bptr = 0
        Dim RadStatus As String = ""
        ' Bptr starts at 0 and is then used as the channel index into ChanBandWidth, so if
        ' ReadRadioStatus leaves it unchanged, the first channel's bandwidth decides the options
        ' below.
        ReadRadioStatus(Bptr, RadStatus)

        ' S and N enable the NXDN and tone options and disable analog, while A does the reverse
        ' and also checks the analog option; any other code leaves AlignBandWidth and the buttons
        ' as they were.
        Select Case types.currAlignmentData.ChanBandWidth(Bptr, 0)
            Case Asc("S")
                AlignBandWidth = 0
                Me.rbAnalogProt.Enabled = False
                Me.rb600HzModSetup.Enabled = True
                Me.rbNXDN_Prot.Enabled = True
                Me.rbSINE_GEN.Enabled = True
                Me.rbNXDN1031HzMode.Enabled = True
                Me.rbSINE_GEN.Enabled = True
            Case Asc("N")
                AlignBandWidth = 1
                Me.rbAnalogProt.Enabled = False
                Me.rb600HzModSetup.Enabled = True
                Me.rbNXDN_Prot.Enabled = True
                Me.rbSINE_GEN.Enabled = True
                Me.rbNXDN1031HzMode.Enabled = True
                Me.rbSINE_GEN.Enabled = True
            Case Asc("A")
                AlignBandWidth = 2
                Me.rbAnalogProt.Enabled = True
                Me.rb600HzModSetup.Enabled = False
                Me.rbNXDN_Prot.Enabled = False
                Me.rbSINE_GEN.Enabled = False
                Me.rbNXDN1031HzMode.Enabled = False
                Me.rbSINE_GEN.Enabled = False
                Me.rbAnalogProt.Checked = True
        End Select

        ' Both groups start disabled after every frequency load.
        Me.gbAALBE.Enabled = False
        Me.gbAAUBE.Enabled = False
        UpdateRNET()
        Exit Sub

CodeError_handler:
        MsgBox("Error Loading form data for Input " + Str(ChanIndex) + ".", MsgBoxStyle.OkOnly, "Form System Error")
    End Sub

    ''' <summary>
    ''' Enables the first channel's row, then disables its per-channel values again when FreqCh(0,
    ''' 0) is zero; the TX and RX boxes stay enabled either way. Afterwards it enables or disables
    ''' the low-power and related panels as a group from RNET_Enabled.
    ''' </summary>
    Private Sub UpdateRNET()
        Me.rtbTXFreq_1.Enabled = True
        Me.rtbRXFreq_1.Enabled = True
        Me.lblPerChVal1.Enabled = True
        Me.rtbDevACh1.Enabled = True
        Me.rtbMODBALCh1.Enabled = True
        Me.rtbPWRHCh1.Enabled = True
        If FreqCh(0, 0) = 0 Then
            Me.lblPerChVal1.Enabled = False
            Me.rtbDevACh1.Enabled = False
            Me.rtbMODBALCh1.Enabled = False
            Me.rtbPWRHCh1.Enabled = False
        End If

        ' If RNET Enabled, disable LOW power settings
        If (RNET_Enabled = True) Then
            'disable - enable low power
            Me.gbCOMNLOPWR.Enabled = False
            Me.tlpPower2.Enabled = False
            Me.rtbPWRLCh1.Enabled = False
            Me.rtbPWRLCh2.Enabled = False
            Me.tlpFrequency_2.Enabled = False
            Me.tlpDevBal_2.Enabled = False
            Me.pnlNXDN.Enabled = False
        Else
            Me.gbCOMNLOPWR.Enabled = True
            Me.tlpPower2.Enabled = True
            Me.rtbPWRLCh1.Enabled = True
            Me.rtbPWRLCh2.Enabled = True
            Me.tlpFrequency_2.Enabled = True
            Me.tlpDevBal_2.Enabled = True
            Me.pnlNXDN.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the stored configuration flags onto the settings controls, checking one option for
    ''' each setting.
    ''' </summary>
    Public Sub LoadSettings()

        ' Display Customer ID 
        rtbCustID.Text = RadioData.ProductID.CustomerIDNum

        ' Digital RX De-Emphasis
        If RXDef_En = True Then
            ' A True flag selects the flat option and False selects the de-emphasis option; TX
            ' pre-emphasis below follows the same pattern.
            rbRXFlat.Checked = True
        Else
            rbRXDE.Checked = True
        End If

        ' TX Pre-Emphasis
        If TX_PreEmph_En = True Then
            rbTXFlat.Checked = True
        Else
            rbTXPre.Checked = True
        End If

        ' RX Squelch Enable/Disable.
        If RX_SQ_En = True Then
            Me.rbSQ_En_On.Checked = True
        Else
            Me.rbSQ_En_Off.Checked = True
        End If

        ' Carrier Detect Polarity Out Configuration.
        If CarDetPolOut = True Then
            ' A True polarity flag selects the Lo button; PTT, monitor and CTS below follow the
            ' same rule.
            Me.rbCarDetLo.Checked = True
        Else
            Me.rbCarDetHi.Checked = True
        End If

        ' PTT Polarity Configuration.
        If PTT_Pol = True Then
            Me.rbPTT_Pol_Lo.Checked = True
        Else
            Me.rbPTT_Pol_Hi.Checked = True
        End If

        'Monitor Input Polarity Configuration
        If MonInputPol = True Then
            Me.rbMonInputPolLo.Checked = True
        Else
            Me.rbMonInputPolHi.Checked = True
        End If


        ' RNET Enable option
        If RNET_Enabled = True Then
            ' True selects RNET and False selects high/low power; UpdateRNET reads the same flag
            ' to disable the low-power controls.
            Me.rbRNET.Checked = True
        Else
            Me.rbHiLoPwr.Checked = True
        End If
        ' CTS Polarity Configuration.
        If CTSPol = True Then
            Me.rbCTS_Pol_Lo.Checked = True
        Else
            Me.rbCTS_Pol_Hi.Checked = True
        End If

        'TX TimeOut Configuration.
        If CStr(TX_TimeOut) = 0 Then
            ' A timeout of zero means the timer is off, so the box is cleared and disabled; any
            ' other value is shown and the timer is set on.
            Me.rtbTXTimeOut.Text = ""
            Me.rbTXTimerOff.Checked = True
            Me.rtbTXTimeOut.Enabled = False
        Else
            Me.rtbTXTimeOut.Text = CStr(TX_TimeOut)
            Me.rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center ' Center the value
            Me.rbTXTimerOn.Checked = True
            Me.rtbTXTimeOut.Enabled = True
        End If

        ' Red LED Configuration.
        Select Case RedLedCntl
            ' Values other than 0 and 1 leave the red LED buttons unchanged.
            Case 0
                Me.rbRdOff.Checked = True
            Case 1
                Me.rbTX.Checked = True
        End Select

        ' Green LED Configuration.
        Select Case GreenLedCntl
            ' Mode 1 also forces the red LED off and disables its group, overriding the red
            ' selection made above; values outside 0 to 4 change nothing.
            Case 0
                Me.rbGrOFF.Checked = True
            Case 1
                Me.rbPowerOn.Checked = True
                Me.rbRdOff.Checked = True
                Me.gbRedLed.Enabled = False
            Case 2
                Me.rbCarDet.Checked = True
            Case 3
                Me.rbRXSynthLock.Checked = True
            Case 4
                Me.rbRXData.Checked = True
        End Select

        Reading = Reading
    End Sub

End Class
