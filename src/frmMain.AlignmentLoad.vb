' Fills the RF tuning controls of the main form from the alignment values last read from the
' radio. It turns byte pairs, bit fields and tables into scrollbar positions, text boxes, option
' buttons and a grid. Load_Alignment_Data decodes each value, calls the table loaders and sets the
' channel mode buttons. It then rebuilds the power table combos through Load_PwrTbl, which fills
' the grid through Load_dgvPwrPot. The mode buttons write into currAlignmentData.ChanBandWidth
' through UpdateChanBandWidth, which sends the new byte to the radio only outside loading or
' reading. SetPowerLimits chooses one of two power ranges by HighPower.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads currAlignmentData and the form-level flags and writes controls. Through the mode
    ''' handlers it also writes ChanBandWidth back into currAlignmentData. Only the two carrier
    ''' detect scrollbars get their range here, so every other assignment relies on the range the
    ''' control already has.
    ''' </summary>
    Public Sub Load_Alignment_Data()
        'This Sub Loads the RF Tuning form controls with values from
        'the last read of the radio.

        On Error Resume Next
        Dim xxx As Integer
        'The computer likes to round the values with formatting instructions,
        'So we sometimes have to do it by hand.

        xxx = currAlignmentData.AuxInGNArray(0, 0) 'NXDNgain
        hsNXDNgain.Value = Math.Round(Val(xxx))
        rtbNXDNGain.Text = xxx
        rtbNXDNGain.SelectionAlignment = HorizontalAlignment.Center


        xxx = currAlignmentData.AuxInGNArray(0, 1) 'Analog_Gain
        hsAnalogGain.Value = Math.Round(Val(xxx))
        rtbAnalogGain.Text = xxx
        rtbAnalogGain.SelectionAlignment = HorizontalAlignment.Center

        ' This byte packs two 3-bit selectors: bits 3 to 5 pick the NXDN gain button and bits 0 to
        ' 2 the analog one. For &H1A, (&H1A And &H38) = &H18 and (&H1A And &H7) = &H2, so the 9 dB
        ' NXDN and 6 dB analog buttons are checked. All eight outcomes of each mask are covered,
        ' so exactly one button per group is set.
        xxx = currAlignmentData.AuxInGNArray(0, 3) 'NXDNgainType and AnalogType

        If (xxx And &H38) = &H0 Then rbNXDNgain0dB.Checked = True
        If (xxx And &H38) = &H8 Then rbNXDNgain3dB.Checked = True
        If (xxx And &H38) = &H10 Then rbNXDNgain6dB.Checked = True
        If (xxx And &H38) = &H18 Then rbNXDNgain9dB.Checked = True
        If (xxx And &H38) = &H20 Then rbNXDNgain12dB.Checked = True
        If (xxx And &H38) = &H28 Then rbNXDNgain16dB.Checked = True
        If (xxx And &H38) = &H30 Then rbNXDNgain19dB.Checked = True
        If (xxx And &H38) = &H38 Then rbNXDNgain22dB.Checked = True

        If (xxx And &H7) = &H0 Then rbAnalog_gain0dB.Checked = True
        If (xxx And &H7) = &H1 Then rbAnalog_gain3dB.Checked = True
        If (xxx And &H7) = &H2 Then rbAnalog_gain6dB.Checked = True
        If (xxx And &H7) = &H3 Then rbAnalog_gain9dB.Checked = True
        If (xxx And &H7) = &H4 Then rbAnalog_gain12dB.Checked = True
        If (xxx And &H7) = &H5 Then rbAnalog_gain16dB.Checked = True
        If (xxx And &H7) = &H6 Then rbAnalog_gain19dB.Checked = True
        If (xxx And &H7) = &H7 Then rbAnalog_gain22dB.Checked = True

        xxx = currAlignmentData.AuxOutGNArray(0, 0) 'RX_Gain
        hsRXGN.Value = xxx
        ' Format with "###" gives an empty string for zero, so zero is written explicitly.
        If xxx <> 0 Then
            rtbRXGN.Text = Format(xxx, "###")
        Else
            rtbRXGN.Text = "0"
        End If
        rtbRXGN.SelectionAlignment = HorizontalAlignment.Center

        ' These bounds are set first because the carrier detect values below are checked against
        ' them. MaxLength only limits what the user types, not text assigned by code.
        hsLoSqSet.Maximum = -58
        hsLoSqSet.Minimum = -137

        hsHiSq.Maximum = -58
        hsHiSq.Minimum = -137

        rtbHiSq.MaxLength = 4
        rtbLoSqSet.MaxLength = 4
        rtbCD_CAL_LOW.MaxLength = 4
        rtbCD_CAL_HI.MaxLength = 4

        Dim xx As Integer
        Dim yy As Single

        ' Element 1 is the high byte. The 16-bit value holds a negative level in tenths, stored as
        ' 65536 minus its magnitude. For bytes 0x0A and 0xFB the sum is 64266, so (65536 - 64266)
        ' * -1 / 10 = -127.0.
        yy = currAlignmentData.CarDetOnSet(0, 1) * 256 + currAlignmentData.CarDetOnSet(0, 0)
        yy = (65536 - yy) * -1 / 10
        ' An out-of-range value shows a message and falls back to the minimum so the scrollbar
        ' assignment cannot fail. A stored zero, for example, decodes to -6553.6 and takes this
        ' path.
        If (yy > hsHiSq.Maximum Or yy < hsHiSq.Minimum) Then
            MsgBox("Carrier Detect On is out of range and must be Set.", MsgBoxStyle.OkOnly, "Carrier Detect Out of Range!")
            yy = hsHiSq.Minimum
        End If
        hsHiSq.Value = Math.Round(yy)
        rtbHiSq.Text = Format(yy, "###.0")
        rtbHiSq.SelectionAlignment = HorizontalAlignment.Center


        ' Carrier detect off uses the same decoding and fallback, checked against hsLoSqSet.
        yy = currAlignmentData.CarDetOffSet(0, 1) * 256 + currAlignmentData.CarDetOffSet(0, 0)
        yy = (65536 - yy) * -1 / 10
        If (yy > hsLoSqSet.Maximum Or yy < hsLoSqSet.Minimum) Then
            MsgBox("Carrier Detect Off is out of range and must be Set.", MsgBoxStyle.OkOnly, "Carrier Detect Out of Range!")
            yy = hsLoSqSet.Minimum
        End If
        hsLoSqSet.Value = Math.Round(yy)
        rtbLoSqSet.Text = Format(yy, "###.0")
        rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center


        ' Bit 7 of the low byte decides the sign. When it is set, both bytes form a 16-bit two's
        ' complement value: 0xF6, 0xFF gives 65526, (Not 65526 And &HFFFF) + 1 = 10, so -10. When
        ' it is clear, only the low byte is used, giving 0 to 127.
        If (currAlignmentData.TX_FR_REF(0, 0) And &H80) <> 0 Then
            xx = currAlignmentData.TX_FR_REF(0, 1) * 256 + currAlignmentData.TX_FR_REF(0, 0)
            yy = ((Not xx) And &HFFFF) + 1 'this is to convert a negative number to the two's complement number
            yy = yy * -1
        Else
            yy = currAlignmentData.TX_FR_REF(0, 0)
        End If
        hsTXFreq.Value = Math.Round(yy)
        rtbTXFreq.Text = yy
        rtbTXFreq.SelectionAlignment = HorizontalAlignment.Center


        ' The RX frequency reference follows the same sign rule as TX.
        If (currAlignmentData.RX_FR_REF(0, 0) And &H80) <> 0 Then
            xx = currAlignmentData.RX_FR_REF(0, 1) * 256 + currAlignmentData.RX_FR_REF(0, 0)
            yy = ((Not xx) And &HFFFF) + 1 'this is to convert a negative number to the two's complement number
            yy = yy * -1
        Else
            yy = currAlignmentData.RX_FR_REF(0, 0)
        End If
        hsRXFreq.Value = Math.Round(yy)
        rtbRXFreq.Text = yy
        rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center

        LoadDevTable()

        ' CUInt turns the deviation value into an unsigned whole number. The same string feeds
        ' both the rounded scrollbar and the text box.
        Dim sValue As String = CStr(CUInt(currAlignmentData.ADEVSL))
        hsADEVL.Value = Math.Round(Val(sValue))
        rtbADEVL.Text = sValue
        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center

        sValue = CStr(CUInt(currAlignmentData.ADEVSH))
        hsADEVH.Value = Math.Round(Val(sValue))
        rtbADEVH.Text = sValue
        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center

        LoadBalTable()

        ' The balance scrollbar takes the value through CInt, while the text box gets the CUInt
        ' result converted to text.
        hsABALL.Value = CInt(currAlignmentData.ABALL)
        rtbABALL.Text = CUInt(currAlignmentData.ABALL)
        rtbABALL.SelectionAlignment = HorizontalAlignment.Center

        hsABALH.Value = CInt(currAlignmentData.ABALH)
        rtbABALH.Text = CUInt(currAlignmentData.ABALH)
        rtbABALH.SelectionAlignment = HorizontalAlignment.Center

        LoadLowPowerTable()
        'currAlignmentData.COMNLOPWR[0] high byte currAlignmentData.COMNLOPWR[1] low byte
        sValue = CStr(hex2num(formattedHex(currAlignmentData.COMNLOPWR(0), 2) & formattedHex(currAlignmentData.COMNLOPWR(1), 2)))
        ' sValue is built from the two bytes written as two hex digits each and joined high byte
        ' first. The scrollbar keeps that number in hundredths and the text shows it divided by
        ' 100, so 3000 displays as 30.
        hsCOMNLOPWR.Value = Math.Round(Val(sValue))
        rtbCOMNLOPWR.Text = sValue / 100
        rtbCOMNLOPWR.SelectionAlignment = HorizontalAlignment.Center

        LoadHiPowerTable()
        'currAlignmentData.COMNHIPWR[0] high byte currAlignmentData.COMNHIPWR[1] low byte
        sValue = CStr(hex2num(formattedHex(currAlignmentData.COMNHIPWR(0), 2) & formattedHex(currAlignmentData.COMNHIPWR(1), 2)))
        ' High power is decoded the same way as low power.
        hsCOMNHIPWR.Value = Math.Round(Val(sValue))
        rtbCOMNHIPWR.Text = sValue / 100
        rtbCOMNHIPWR.SelectionAlignment = HorizontalAlignment.Center

        'currAlignmentData.RSSILInt(0, 1) high byte currAlignmentData.RSSILInt(0, 0) low byte
        UpdateRNET()

        sValue = CStr(currAlignmentData.Data_RX_Gain)
        hsRX_Gain.Value = Math.Round(Val(sValue))
        rtbRX_Gain.Text = sValue
        rtbRX_Gain.SelectionAlignment = HorizontalAlignment.Center
        sValue = CStr(currAlignmentData.Data_RX_Offset)
        hsRX_Offset.Value = Math.Round(Val(sValue))
        rtbRX_Offset.Text = sValue
        rtbRX_Offset.SelectionAlignment = HorizontalAlignment.Center

        ' The first ChanBandWidth byte of each channel picks its mode button. The handler is also
        ' called directly because setting Checked on a button that is already checked raises no
        ' event. A byte other than the three listed leaves that channel's buttons as they were.
        Select Case currAlignmentData.ChanBandWidth(0, 0)
            Case 83 'S
                rbNXDNbwSCH1.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH1, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH1.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH1, New System.EventArgs)
            Case 65 'A
                rbANALOGCH1.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH1, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(1, 0)
            Case 83 'S
                rbNXDNbwSCH2.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH2, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH2.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH2, New System.EventArgs)
            Case 65 'A
                rbANALOGCH2.Checked = True
                ' rbANALOGCH1_CheckedChanged serves all eight analog buttons because the channel
                ' comes from the sender's name, so rbANALOGCH2 targets index 1.
                rbANALOGCH1_CheckedChanged(rbANALOGCH2, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(2, 0)
            Case 83 'S
                rbNXDNbwSCH3.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH3, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH3.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH3, New System.EventArgs)
            Case 65 'A
                rbANALOGCH3.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH3, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(3, 0)
            Case 83 'S
                rbNXDNbwSCH4.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH4, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH4.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH4, New System.EventArgs)
            Case 65 'A
                rbANALOGCH4.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH4, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(4, 0)
            Case 83 'S
                rbNXDNbwSCH5.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH5, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH5.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH5, New System.EventArgs)
            Case 65 'A
                rbANALOGCH5.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH5, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(5, 0)
            Case 83 'S
                rbNXDNbwSCH6.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH6, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH6.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH6, New System.EventArgs)
            Case 65 'A
                rbANALOGCH6.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH6, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(6, 0)
            Case 83 'S
                rbNXDNbwSCH7.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH7, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH7.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH7, New System.EventArgs)
            Case 65 'A
                rbANALOGCH7.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH7, New System.EventArgs)
        End Select

        Select Case currAlignmentData.ChanBandWidth(7, 0)
            Case 83 'S
                rbNXDNbwSCH8.Checked = True
                rbNXDNbwSCH_CheckedChanged(rbNXDNbwSCH8, New System.EventArgs)
            Case 78 'N
                rbNXDNbwNCH8.Checked = True
                rbNXDNbwNCH_CheckedChanged(rbNXDNbwNCH8, New System.EventArgs)
            Case 65 'A
                rbANALOGCH8.Checked = True
                rbANALOGCH1_CheckedChanged(rbANALOGCH8, New System.EventArgs)
        End Select

        ' Each flag picks Mic or Aux input, and the TX group is enabled only when Mic input is
        ' chosen.
        If NXDN_Mic_PreAmp_Disable = False Then
            gbNXDNTX.Enabled = True
            rbNXDNMicIn.Checked = True
        Else
            gbNXDNTX.Enabled = False
            rbNXDNAuxIn.Checked = True
        End If

        If Analog_Mic_PreAmp_Disable = False Then
            gbAnalogTx.Enabled = True
            rbAnalogMicIn.Checked = True
        Else
            gbAnalogTx.Enabled = False
            rbAnalogAuxIn.Checked = True
        End If

        ' Load_PwrTbl assigns LastFreq and LastPower only when it finds a nonzero entry. Zeroing
        ' them here keeps an empty table from inheriting counts from a previous load.
        LastFreq = 0
        LastPower = 0
        hsPwrTblPot.Enabled = False

        tcAlignIndex = 0  'reset RF tuning to the first tab
        Load_PwrTbl()
        ' Both combos end on their last item, the "Not Selected or Add" entry appended by
        ' Load_PwrTbl.
        cmbPwrTblFreq.SelectedIndex = cmbPwrTblFreq.Items.Count - 1
        cmbPwrTblPwrLvl.SelectedIndex = cmbPwrTblPwrLvl.Items.Count - 1

        Load_Tool_Tips()


    End Sub
    ''' <summary>
    ''' Sets the same tag string on all eight low-power and eight high-power channel boxes and both
    ''' common boxes. It also sets limits on the two common scrollbars, choosing one set by
    ''' HighPower. The limits are in hundredths, like the values Load_Alignment_Data assigns, so
    ''' keep tags and limits in step when changing a set.
    ''' </summary>
    Public Sub SetPowerLimits()

        'default range
        If HighPower = True Then
            rtbPWRLCh1.Tag = "D|5|30|"
            rtbPWRLCh2.Tag = "D|5|30|"
            rtbPWRLCh3.Tag = "D|5|30|"
            rtbPWRLCh4.Tag = "D|5|30|"
            rtbPWRLCh5.Tag = "D|5|30|"
            rtbPWRLCh6.Tag = "D|5|30|"
            rtbPWRLCh7.Tag = "D|5|30|"
            rtbPWRLCh8.Tag = "D|5|30|"
            rtbCOMNLOPWR.Tag = "D|5|30|"
            ' A power value outside these limits cannot be assigned to the bar, and in
            ' Load_Alignment_Data that failure is skipped, leaving the bar where it was.
            hsCOMNLOPWR.Minimum = 500
            hsCOMNLOPWR.Maximum = 3049

            rtbPWRHCh1.Tag = "D|5|30|"
            rtbPWRHCh2.Tag = "D|5|30|"
            rtbPWRHCh3.Tag = "D|5|30|"
            rtbPWRHCh4.Tag = "D|5|30|"
            rtbPWRHCh5.Tag = "D|5|30|"
            rtbPWRHCh6.Tag = "D|5|30|"
            rtbPWRHCh7.Tag = "D|5|30|"
            rtbPWRHCh8.Tag = "D|5|30|"
            rtbCOMNHIPWR.Tag = "D|5|30|"
            hsCOMNHIPWR.Minimum = 500
            hsCOMNHIPWR.Maximum = 3049

        Else
            rtbPWRLCh1.Tag = "D|0|15|"
            rtbPWRLCh2.Tag = "D|0|15|"
            rtbPWRLCh3.Tag = "D|0|15|"
            rtbPWRLCh4.Tag = "D|0|15|"
            rtbPWRLCh5.Tag = "D|0|15|"
            rtbPWRLCh6.Tag = "D|0|15|"
            rtbPWRLCh7.Tag = "D|0|15|"
            rtbPWRLCh8.Tag = "D|0|15|"
            rtbCOMNLOPWR.Tag = "D|0|15|"
            hsCOMNLOPWR.Minimum = 0
            hsCOMNLOPWR.Maximum = 1600

            rtbPWRHCh1.Tag = "D|0|15|"
            rtbPWRHCh2.Tag = "D|0|15|"
            rtbPWRHCh3.Tag = "D|0|15|"
            rtbPWRHCh4.Tag = "D|0|15|"
            rtbPWRHCh5.Tag = "D|0|15|"
            rtbPWRHCh6.Tag = "D|0|15|"
            rtbPWRHCh7.Tag = "D|0|15|"
            rtbPWRHCh8.Tag = "D|0|15|"
            rtbCOMNHIPWR.Tag = "D|0|15|"
            hsCOMNHIPWR.Minimum = 0
            hsCOMNHIPWR.Maximum = 1600
        End If

    End Sub 'SetPowerLimits
    ''' <summary>
    ''' Rebuilds both power-table combos from PwrTblFreq (indexes 0 to 4) and PwrTblPwrLvl (indexes
    ''' 0 to 12). Each scan stops at the first zero, so entries after a gap are never listed.
    ''' </summary>
    Private Sub Load_PwrTbl()
        Dim i As Integer
        Dim j As Integer
        Dim default_value As Boolean

        cmbPwrTblFreq.Items.Clear()
        cmbPwrTblPwrLvl.Items.Clear()

        i = 0
        Do
            ' For frequencies {x, y, 0, z, 0}, x and y are listed, LastFreq ends at 1 and z is
            ' ignored.
            default_value = PwrTblFreq(i) = 0
            If (default_value = True) Then
                Exit Do
            Else
                LastFreq = i
                cmbPwrTblFreq.Items.Add(PwrTblFreq(i))
            End If
            i += 1
        Loop While i <= 4

        cmbPwrTblFreq.Items.Add("Not Selected or Add")

        ' Power level 0 is always listed, even when zero, and shown divided by 100, so the zero
        ' scan starts at index 1.
        cmbPwrTblPwrLvl.Items.Add(PwrTblPwrLvl(0) / 100)

        j = 1
        Do
            default_value = PwrTblPwrLvl(j) = 0
            If (default_value = True) Then
                Exit Do
            Else
                LastPower = j
                cmbPwrTblPwrLvl.Items.Add(PwrTblPwrLvl(j) / 100)
            End If
            j += 1
        Loop While j <= 12

        cmbPwrTblPwrLvl.Items.Add("Not Selected or Add")

        ' The grid is rebuilt before row deselection below so the rows exist.
        Load_dgvPwrPot()

        cmbPwrTblFreq.SelectedIndex = cmbPwrTblFreq.Items.Count - 1
        PwrTblFreqIndex = cmbPwrTblFreq.Items.Count - 1
        ' With contiguous entries the combo holds level 0, levels 1 to LastPower and then the add
        ' item, so LastPower + 1 is that last item. Three levels, for example, give LastPower 2
        ' and index 3.
        cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1
        PwrTblPwrLvlIndex = LastPower + 1

        ' LastFreq is at most 4, matching the grid's five rows. With no frequencies it stays 0 and
        ' row 0 is still deselected.
        For i = 0 To LastFreq
            dgvPwrPot.Rows(i).Selected = False
        Next


    End Sub
    ''' <summary>
    ''' Rebuilds dgvPwrPot as a 5-by-13 grid with frequencies as row headers, power levels as column
    ''' names and PwrTblPot values in the cells.
    ''' </summary>
    Private Sub Load_dgvPwrPot()
        Dim dgvRow As DataGridViewRow
        Dim i, j, k, m As Integer
        ' Setting both counts to zero first discards old rows and columns before resizing.
        dgvPwrPot.RowCount = 0
        dgvPwrPot.ColumnCount = 0
        dgvPwrPot.RowCount = 5
        dgvPwrPot.ColumnCount = 13
        j = 0
        k = 0
        dgvPwrPot.Focus()

        i = 0
        ' Labels each nonzero frequency row and records in k the first row whose frequency is
        ' zero. If that row is 0, or no row is zero, k stays 0.
        For Each dgvRow In dgvPwrPot.Rows
            If dgvRow.IsNewRow Then
            Else
                If (PwrTblFreq(i) <> 0) Then
                    dgvRow.HeaderCell.Value = PwrTblFreq(i)
                Else
                    If (k = 0) Then k = i
                End If
                i += 1
            End If
        Next dgvRow

        With dgvPwrPot
            For i = 0 To 12
                dgvPwrPot.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                ' Column 0 always takes its level as a name, while later zero levels get an empty
                ' name and j records the first of them. Levels {500, 1000, 0, ...} give columns
                ' "5", "10", "" and j = 2.
                If ((PwrTblPwrLvl(i) / 100 = 0) And (i <> 0)) Then
                    .Columns(i).Name = ""
                    If (j = 0) Then j = i
                Else
                    .Columns(i).Name = CStr(PwrTblPwrLvl(i) / 100)
                End If
            Next
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With

        With dgvPwrPot.Rows
            For i = 0 To 4
                For m = 0 To 12
                    ' A zero pot shows "0" only inside the filled block, before column j and row
                    ' k, and blank elsewhere. With j = 2 and k = 3, a zero at (1,1) shows "0" but
                    ' one at (1,2) is blank. When j or k is 0 the block is empty, so every zero
                    ' shows blank.
                    If PwrTblPot(i, m) = 0 Then
                        If (m < j) And (i < k) Then
                            .Item(i).Cells(m).Value = "0"
                        Else
                            .Item(i).Cells(m).Value = ""
                        End If
                    Else
                        .Item(i).Cells(m).Value = PwrTblPot(i, m)
                    End If
                Next m
            Next i
        End With
    End Sub

    ' The mode buttons of the Frequency tab. The channel is the last character of the name.
    Private Sub rbNXDNbwSCH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNXDNbwSCH1.CheckedChanged, rbNXDNbwSCH2.CheckedChanged, rbNXDNbwSCH3.CheckedChanged, rbNXDNbwSCH4.CheckedChanged, rbNXDNbwSCH5.CheckedChanged, rbNXDNbwSCH6.CheckedChanged, rbNXDNbwSCH7.CheckedChanged, rbNXDNbwSCH8.CheckedChanged
        ' sender is late bound, so Checked and Name are read at run time. Acting only when Checked
        ' is true ignores the event raised by the button being cleared.
        If sender.Checked Then UpdateChanBandWidth(sender, Asc("S"))
    End Sub

    Private Sub rbNXDNbwNCH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNXDNbwNCH1.CheckedChanged, rbNXDNbwNCH2.CheckedChanged, rbNXDNbwNCH3.CheckedChanged, rbNXDNbwNCH4.CheckedChanged, rbNXDNbwNCH5.CheckedChanged, rbNXDNbwNCH6.CheckedChanged, rbNXDNbwNCH7.CheckedChanged, rbNXDNbwNCH8.CheckedChanged
        If sender.Checked Then UpdateChanBandWidth(sender, Asc("N"))
    End Sub

    Private Sub rbANALOGCH1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbANALOGCH1.CheckedChanged, rbANALOGCH2.CheckedChanged, rbANALOGCH3.CheckedChanged, rbANALOGCH4.CheckedChanged, rbANALOGCH5.CheckedChanged, rbANALOGCH6.CheckedChanged, rbANALOGCH7.CheckedChanged, rbANALOGCH8.CheckedChanged
        If sender.Checked Then UpdateChanBandWidth(sender, Asc("A"))
    End Sub

    Private Sub UpdateChanBandWidth(ByVal sender As Object, ByVal BandWidth As Byte)
        ' The last character of the name is the channel digit, turned into a 0-based index, so
        ' rbNXDNbwNCH5 gives 4.
        Dim ch As Integer = Val(Microsoft.VisualBasic.Right(sender.Name, 1)) - 1

        ' The byte is stored before the early exit, so during loading or reading the in-memory
        ' data still changes but nothing is sent.
        currAlignmentData.ChanBandWidth(ch, 0) = BandWidth
        If LoadingFormData Or Reading Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' The command is "*02", a 4-digit hex address, a 2-digit hex byte and a carriage return.
        ' The address is the channel area start plus ch times the channel record size plus the
        ' band width offset, so every channel's byte sits at the same offset within its record.
        SendCmd("*02" & formattedHexint(Plus_EEChanStart + ch * SZ_CHANNEL_STRUCT + Plus_EE_ChanBandWidthOffset, 4) & formattedHex(BandWidth, 2) & vbCr, 10, 1)
        ' Records this change as bit 2048 of ChangesMade without clearing any other bits.
        ChangesMade = ChangesMade Or 2048
        Cursor = Cursors.Default
    End Sub
End Class
