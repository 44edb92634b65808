#Region "Imports"

Imports System.IO.Ports

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Alignment Procedure Code"

    Private Sub SortPwrTblbyPwr(ByVal sender As Object)
        ' Sorts the Power table by power level
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim L As Short

        If sender.Text = "" Then
            ' Delete entry
            LastPower -= 1
            ' Deleting pulls every later entry down one place. The loop reads index I + 1 up to
            ' 13, so both tables must hold at least 14 entries.
            For I = PwrTblPwrLvlIndex To 12
                PwrTblPwrLvl(I) = PwrTblPwrLvl(I + 1)
                For J = 0 To 4
                    PwrTblPot(J, I) = PwrTblPot(J, I + 1)
                Next
            Next
        Else
            ' Levels are stored as the typed value times 100, so "2.5" is kept as 250. A value
            ' above the current last entry is appended instead of sorted in.
            If PwrTblPwrLvl(LastPower) < sender.Text * 100 Then
                ' New value is bigger, add at end and return
                LastPower += 1
                PwrTblPwrLvl(LastPower) = sender.Text * 100
                For J = 4 To 0 Step -1
                    ' A new top level starts with the pot settings of the entry below it rather
                    ' than zeros.
                    PwrTblPot(J, LastPower) = PwrTblPot(J, LastPower - 1)
                Next
                Return
            End If

            ' An existing selection is overwritten in place, and no re-sort happens on this path.
            If PwrTblPwrLvlIndex <= LastPower Then
                ' Change the selected power entry
                PwrTblPwrLvl(PwrTblPwrLvlIndex) = sender.Text * 100
            Else
                ' Add a new power entry and sort the table 
                For I = 0 To 12
                    If PwrTblPwrLvl(I) = sender.Text * 100 Then
                        Exit For ' When match is found I will be the index of the start of the move
                    End If

                    If PwrTblPwrLvl(I) > sender.Text * 100 Then
                        LastPower += 1 ' increment the Last power
                        ' Grab the index of the end of the move
                        For K = 12 To I Step -1 ' move the horizontal into the newly created index
                            If K = 0 Then Exit For
                            PwrTblPwrLvl(K) = PwrTblPwrLvl(K - 1)
                            For L = 4 To 0 Step -1
                                PwrTblPot(L, K) = PwrTblPot(L, K - 1)
                            Next L
                        Next K
                        ' change Pwr1 
                        PwrTblPwrLvl(K + 1) = sender.Text * 100
                        Exit For ' When match is found I will be the index of the start of the move
                    End If
                Next I
            End If
        End If

    End Sub

    Private Sub cmbPwrTblPwrLvl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbPwrTblPwrLvl.KeyPress

        ' Allows the user to add or delete power levels
        ' Sorts new power levels and renumbers existing pwr levels
        If e.KeyChar = Chr(Keys.Space) Then
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.KeyChar = ""
        ElseIf e.KeyChar = vbBack Then
            Exit Sub

        ElseIf e.KeyChar = vbCr Then

            Me.Cursor = Cursors.WaitCursor

            ' The order matters: sort the tables, write the levels, write the pots, then reload
            ' the display from the sorted tables.
            SortPwrTblbyPwr(sender)

            WritePwrTblLvl()

            WritePwrTblPots()

            ' Reload combo box since it has been sorted
            Reading = True
            Load_PwrTbl()

            ' Update the DAC Out Pots
            UpdateDOP()

            ' Unkey the radio here
            SendCmd("*04" & vbCr, 1, 1)

            Reading = False

            Me.Cursor = Cursors.Default

        Else

            ' Only digits and the decimal point are typed into the level box. Any other key is
            ' swallowed.
            If InStr("0123456789.", CStr(e.KeyChar)) > 0 Then Exit Sub
            ' Ignore bad entry
            e.KeyChar = ""
        End If
    End Sub

    Private Sub cmbPwrTblPwrLvl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPwrTblPwrLvl.SelectedIndexChanged

        If Not Reading Then
            ' With no frequency selected, this takes the same fallback as the frequency list.
            If cmbPwrTblFreq.SelectedIndex < 0 Then cmbPwrTblFreq.SelectedIndex = LastFreq + 1
            rtbPwrTblPot.Text = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
            rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
            hsPwrTblPot.Value = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
            PwrTblPwrLvlIndex = cmbPwrTblPwrLvl.SelectedIndex
        End If
    End Sub

    Private Sub hsPwrTblPot_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsPwrTblPot.Scroll
        Dim sString As String

        ' An unchanged value is ignored, so no serial command goes out.
        If e.NewValue = e.OldValue Then
            Exit Sub
        End If

        rtbPwrTblPot.Text = e.NewValue
        rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center

        ' PwrTblPot is indexed by frequency first, then power level. The grid uses the same
        ' layout, with frequency as rows and power level as columns.
        PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex) = rtbPwrTblPot.Text

        Me.Cursor = Cursors.WaitCursor

        sString = "*46" & formattedHexint(CInt(rtbPwrTblPot.Text), 2) & vbCr

        SendCmd(sString, 1, 1)

        dgvPwrPot.Rows(cmbPwrTblFreq.SelectedIndex).Cells(cmbPwrTblPwrLvl.SelectedIndex).Value = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub tcAlign_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcAlign.Selecting

        Dim sString As String = ""               ' Returned String from Serial Port
        Dim iRet As Short                 ' Return Value from Binary Searches
        Dim Aval As String

        ' A tab change while transmitting first runs the TX/RX button handler.
        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)

        ' Moving from Power tbl tab
        If tcAlignIndex = 1 And tcAlign.SelectedIndex <> 1 Then
            ' reset the tables of the PC
            If cmbPwrTblFreq.SelectedIndex <> LastFreq + 1 And cmbPwrTblPwrLvl.SelectedIndex <> LastPower + 1 Then
                Comm.Reset()
                Comm.PingRadio()
                Me.Cursor = Cursors.Default
            End If
            ' Enable the Freq and Power Combos
            cmbPwrTblFreq.Enabled = True
            cmbPwrTblPwrLvl.Enabled = True
            cmbPwrTblFreq.SelectedIndex = cmbPwrTblFreq.Items.Count - 1
            cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1
        End If
        cmdMonitor.Enabled = True
        If tcAlignIndex = 0 And tcAlign.SelectedIndex <> 0 And LastChannel <> 4 Then
            ' Moving from Frequency Tab so set MDI to Fifo Data when not at a fifo channel
            ' Because the MDI is often off frequency when setting frequency from MOT data
            cmbSelectChan.SelectedIndex = 8
            LastChannel = 8
        End If
        ' Figure out which tab is being accessed and revise the Menu
        If tcAlign.SelectedIndex = 0 Then
            tcAlignIndex = 0
        ElseIf tcAlign.SelectedIndex = 1 Then
            tcAlignIndex = 1

        ElseIf tcAlign.SelectedIndex = 2 Then
            tcAlignIndex = 2
            If types.RadioData.ReadOnlys.RADFRQM > 0 Then
                ' The M frequency is used when it is nonzero, otherwise the L frequency. The MHz
                ' value is sent in Hz, so 451.5 is sent as 451500000.
                Aval = CStr(types.RadioData.ReadOnlys.RADFRQM * 1000000) ' is in MHz
            Else
                Aval = CStr(types.RadioData.ReadOnlys.RADFRQL * 1000000) ' is in MHz
            End If
            ' The TX frequency is set first, then the RX frequency after a 100 ms pause, using the
            ' same value with a "t" or "r" suffix.
            If Not SendCmd("*09" & Aval & "t" & vbCr, 15, 2) Then MsgBox("Did not set TX Freq.") 'Send Frequency to Radio using Freq string
            Threading.Thread.Sleep(100)
            If Not SendCmd("*09" & Aval & "r" & vbCr, 15, 2) Then MsgBox("Did not set RX Freq.") 'Send Frequency to Radio
            rtbRX_AlignFreq.Text = Aval
            rtbRX_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
            ' The mode command is tried twice before reporting failure.
            If Not SendCmd("*701" & vbCr, 5, 7) Then If Not SendCmd("*701" & vbCr, 5, 7) Then MsgBox("Did not set mode.") ' Set FM mode force squelch open
        End If

        gbStatus.SendToBack()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub UpdateChanCmbo()
        cmbSelectChan.Items.RemoveAt(ChanIndex - 1)
        ' ChanIndex is 1-based, and FreqCh holds Hz in column 0 for TX and column 1 for RX.
        ' Example: 451500000 shows as "451.500000 MHz". Remove then Insert keeps the item at the
        ' same position in both combos.
        cmbSelectChan.Items.Insert(ChanIndex - 1, "Channel " & ChanIndex & "    TX:   " & Format(FreqCh(ChanIndex - 1, 0) / 1000000, "000.000000") & " MHz,    RX:  " & Format(FreqCh(ChanIndex - 1, 1) / 1000000, "000.000000") & " MHz")
        cmbSelectChan2.Items.RemoveAt(ChanIndex - 1)
        cmbSelectChan2.Items.Insert(ChanIndex - 1, "Channel " & ChanIndex & "    TX:   " & Format(FreqCh(ChanIndex - 1, 0) / 1000000, "000.000000") & " MHz,    RX:  " & Format(FreqCh(ChanIndex - 1, 1) / 1000000, "000.000000") & " MHz")
    End Sub

    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNLOPWR.Enter, rtbPWRHCh8.Enter, rtbPWRHCh7.Enter, rtbPWRLCh7.Enter, rtbPWRHCh6.Enter, rtbPWRHCh5.Enter, rtbPWRLCh8.Enter, rtbPWRLCh5.Enter, rtbPWRLCh6.Enter, rtbPWRLCh2.Enter, rtbPWRLCh1.Enter, rtbPWRHCh2.Enter, rtbPWRLCh3.Enter, rtbPWRHCh4.Enter, rtbPWRHCh3.Enter, rtbPWRLCh4.Enter, rtbPWRHCh1.Enter, rtbCustID.Enter, rtbRX_RAN_8.Enter, rtbRX_Group_8.Enter, rtbDestID_8.Enter, rtbTX_RAN_8.Enter, rtbRX_RAN_5.Enter, rtbRX_Group_5.Enter, rtbTX_RAN_5.Enter, rtbDestID_5.Enter, rtbRX_RAN_7.Enter, rtbRX_Group_7.Enter, rtbDestID_7.Enter, rtbTX_RAN_7.Enter, rtbRX_RAN_6.Enter, rtbRX_Group_6.Enter, rtbTX_RAN_6.Enter, rtbDestID_6.Enter, rtbRX_RAN_2.Enter, rtbRX_Group_2.Enter, rtbTX_RAN_2.Enter, rtbDestID_2.Enter, rtbGenUnitID.Enter, rtbRX_RAN_1.Enter, rtbRX_Group_1.Enter, rtbTX_RAN_1.Enter, rtbDestID_1.Enter, rtbRX_RAN_4.Enter, rtbRX_Group_4.Enter, rtbTX_RAN_4.Enter, rtbDestID_4.Enter, rtbRX_RAN_3.Enter, rtbRX_Group_3.Enter, rtbTX_RAN_3.Enter, rtbDestID_3.Enter, rtbKeyTag.Enter, rtbTXFreq.Enter

        ' MaxLength and the text are saved on entry so Escape and Leave can restore them.
        MyLength = sender.MaxLength
        OldValue = sender.Text ' Save possible error for later
    End Sub

    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbRXFreq_8.KeyDown, rtbTXFreq_8.KeyDown, rtbRXFreq_7.KeyDown, rtbTXFreq_7.KeyDown, rtbRXFreq_6.KeyDown, rtbTXFreq_6.KeyDown, rtbRXFreq_5.KeyDown, rtbTXFreq_5.KeyDown, rtbRXFreq_1.KeyDown, rtbRXFreq_3.KeyDown, rtbRXFreq_4.KeyDown, rtbTXFreq_1.KeyDown, rtbTXFreq_3.KeyDown, rtbTXFreq_4.KeyDown, rtbCOMNLOPWR.KeyDown, rtbPWRHCh8.KeyDown, rtbPWRHCh7.KeyDown, rtbPWRLCh7.KeyDown, rtbPWRHCh6.KeyDown, rtbPWRHCh5.KeyDown, rtbPWRLCh8.KeyDown, rtbPWRLCh5.KeyDown, rtbPWRLCh6.KeyDown, rtbPWRLCh2.KeyDown, rtbPWRLCh1.KeyDown, rtbPWRHCh2.KeyDown, rtbPWRLCh3.KeyDown, rtbPWRHCh4.KeyDown, rtbPWRHCh3.KeyDown, rtbPWRLCh4.KeyDown, rtbPWRHCh1.KeyDown, rtbCustID.KeyDown, rtbTXTimeOut.KeyDown, rtbCOMNHIPWR.KeyDown, rtbRX_RAN_8.KeyDown, rtbRX_Group_8.KeyDown, rtbDestID_8.KeyDown, rtbTX_RAN_8.KeyDown, rtbRX_RAN_5.KeyDown, rtbRX_Group_5.KeyDown, rtbTX_RAN_5.KeyDown, rtbDestID_5.KeyDown, rtbRX_RAN_7.KeyDown, rtbRX_Group_7.KeyDown, rtbDestID_7.KeyDown, rtbTX_RAN_7.KeyDown, rtbRX_RAN_6.KeyDown, rtbRX_Group_6.KeyDown, rtbTX_RAN_6.KeyDown, rtbDestID_6.KeyDown, rtbRX_RAN_2.KeyDown, rtbRX_Group_2.KeyDown, rtbTX_RAN_2.KeyDown, rtbDestID_2.KeyDown, rtbGenUnitID.KeyDown, rtbRX_RAN_1.KeyDown, rtbRX_Group_1.KeyDown, rtbTX_RAN_1.KeyDown, rtbDestID_1.KeyDown, rtbRX_RAN_4.KeyDown, rtbRX_Group_4.KeyDown, rtbTX_RAN_4.KeyDown, rtbDestID_4.KeyDown, rtbRX_RAN_3.KeyDown, rtbRX_Group_3.KeyDown, rtbTX_RAN_3.KeyDown, rtbDestID_3.KeyDown, rtbKeyTag.KeyDown, hsNXDNgain.KeyDown, rtbNXDNGain.KeyDown, hsAnalogGain.KeyDown, rtbAnalogGain.KeyDown, rtbRXGN.KeyDown, rtbLoSqSet.KeyDown, rtbHiSq.KeyDown, rtbDevACh1.KeyDown, rtbRX_Gain.KeyDown, rtbABALH.KeyDown, rtbADEVH.KeyDown, rtbRXFreq.KeyDown, rtbADEVL.KeyDown, rtbABALL.KeyDown, rtbTXFreq.KeyDown, rtbCD_CAL_LOW.KeyDown, rtbCD_CAL_HI.KeyDown, rtbRXFreq_2.KeyDown, rtbTXFreq_2.KeyDown
        Try
            ' Some handled controls are scroll bars with no MaxLength. The late-bound read throws
            ' for them, and MyLength falls back to 0.
            MyLength = sender.MaxLength
        Catch
            MyLength = 0
        End Try

        ' The escape key does not register in the keypress event
        ' So the data stays highlighted when tabing unless the length is changed
        ' so on keydown on enter key set the maxlength so empty characters
        ' are squeezed out and no data is highlighted on exit
        If e.KeyCode = Keys.Enter Then
            sender.MaxLength = sender.TextLength
        End If
    End Sub

    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbKeyTag.KeyPress
        Dim ss As String = ""
        Dim sString As String = ""

        ' Escape reverts to pre-edit alue
        '   Tab or other selection moves does not change data value
        '   Carriage return and enter all the same

        Select Case sender.name
            Case rtbKeyTag.Name
                Select Case e.KeyChar
                    Case Chr(Keys.Back)  'Backspace

                    Case Chr(Keys.Escape)
                        sender.text = OldValue

                    Case Chr(Keys.Enter)
                        If CompareMinMaxRTB(sender) Then
                            Me.Cursor = Cursors.WaitCursor
                            e.Handled = True
                            If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                            e.KeyChar = ""
                            ' This restores the MaxLength that KeyDown shrank to the text length
                            ' when Enter was pressed.
                            sender.MaxLength = MyLength
                            ' OldValue takes the accepted text, so the Leave handler does not
                            ' revert it afterwards.
                            OldValue = sender.text

                            ' Write the new tag to the doubled handheld register
                            ' Load the value back into the bottom grid
                            SerialPort1.RtsEnable = True
                            Threading.Thread.Sleep(500) 'Delay half second
                            SerialPort1.RtsEnable = False
                            Threading.Thread.Sleep(500) 'Delay half second
                            dgvKeyData.Rows(KeyIndex).Cells(2).Value = rtbKeyTag.Text  ' this should be hex already
                            types.RadioData.NXDNPrefs.chTXkeyDLP(KeyIndex) = dgvKeyData.Rows(KeyIndex).Cells(2).Value
                            ' The frame is "*52", then the tag left-padded to 10 characters
                            ' (longer tags keep only the last 10), "k", then the 1-based key
                            ' number as two digits. Example: tag 1234 at KeyIndex 0 gives
                            ' "*520000001234k01". LTrim strips the sign space that Str adds.
                            sString = "*52" & Microsoft.VisualBasic.Right("0000000000" & rtbKeyTag.Text, 10) & "k" & Microsoft.VisualBasic.Right("00" & LTrim(Str(KeyIndex + 1)), 2) & vbCr
                            ' The frame goes straight to the port rather than through SendCmd, so
                            ' no reply is checked.
                            SerialPort1.Write(sString)
                            Threading.Thread.Sleep(100)
                            UpdateDLP()
                            Me.Cursor = Cursors.Default
                        Else
                            sender.text = OldValue
                        End If

                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                End Select
                sender.SelectionAlignment = HorizontalAlignment.Center
            Case Else
                Select Case e.KeyChar
                    Case Chr(Keys.Back)  'Backspace

                    Case Chr(Keys.Escape)
                        sender.text = OldValue

                    Case Chr(Keys.Enter)
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = ""
                        sender.MaxLength = MyLength

                        rtb_Leave(sender, New System.EventArgs())

                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                End Select

                sender.SelectionAlignment = HorizontalAlignment.Center
        End Select

    End Sub

    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNLOPWR.Leave, rtbPWRHCh8.Leave, rtbPWRHCh7.Leave, rtbPWRLCh7.Leave, rtbPWRHCh6.Leave, rtbPWRHCh5.Leave, rtbPWRLCh8.Leave, rtbPWRLCh5.Leave, rtbPWRLCh6.Leave, rtbPWRLCh2.Leave, rtbPWRLCh1.Leave, rtbPWRHCh2.Leave, rtbPWRLCh3.Leave, rtbPWRHCh4.Leave, rtbPWRHCh3.Leave, rtbPWRLCh4.Leave, rtbPWRHCh1.Leave, rtbRX_RAN_8.Leave, rtbRX_Group_8.Leave, rtbDestID_8.Leave, rtbTX_RAN_8.Leave, rtbRX_RAN_5.Leave, rtbRX_Group_5.Leave, rtbTX_RAN_5.Leave, rtbDestID_5.Leave, rtbRX_RAN_7.Leave, rtbRX_Group_7.Leave, rtbDestID_7.Leave, rtbTX_RAN_7.Leave, rtbRX_RAN_6.Leave, rtbRX_Group_6.Leave, rtbTX_RAN_6.Leave, rtbDestID_6.Leave, rtbRX_RAN_2.Leave, rtbRX_Group_2.Leave, rtbTX_RAN_2.Leave, rtbDestID_2.Leave, rtbRX_RAN_1.Leave, rtbRX_Group_1.Leave, rtbTX_RAN_1.Leave, rtbDestID_1.Leave, rtbRX_RAN_4.Leave, rtbRX_Group_4.Leave, rtbTX_RAN_4.Leave, rtbDestID_4.Leave, rtbRX_RAN_3.Leave, rtbRX_Group_3.Leave, rtbTX_RAN_3.Leave, rtbDestID_3.Leave, rtbKeyTag.Leave, rtbTXFreq.Leave
        ' Any text that differs from OldValue is thrown away. An edit only survives if the Enter
        ' key path has already copied it into OldValue.
        If Not OldValue = sender.Text Then sender.Text = OldValue ' escape pressed revert here and select
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ' These will set the Enable Flag bit for the OCX-1 Radio
    '   They will clear the changes made bit
    '   In the beginning Changes Made is used to reset the radio
    '   At the end it will indicate if a call to SetFreqData is needed
    '   ProgEEFLAG() will set both so when writing Ch and Freq data the changes made should be cleared first.

    Private Function ProgEEFLAG() As Boolean
        ' Create the first byte to be programmed as EEFLAG1 First byte
        ProgEEFLAG = False
        Me.Cursor = Cursors.WaitCursor
        ' Byte 0 bit values: 1 when RNET_Enabled, 2 NXDN preamp disable, 4 analog preamp disable,
        ' 8 CTS polarity, 16 RX de-emphasis flag. Example: RNET_Enabled with CTSPol set gives 9.
        EEFlag1_0 = 0

        ' NON-RNET BIT
        If RNET_Enabled = True Then
            EEFlag1_0 = EEFlag1_0 Or 1
        End If

        ' PREAMP NOT NXDN INPUT
        If NXDN_Mic_PreAmp_Disable Then
            EEFlag1_0 = EEFlag1_0 Or 2
        End If

        ' PREAMP NOT MIC INPUT
        If Analog_Mic_PreAmp_Disable Then
            EEFlag1_0 = EEFlag1_0 Or 4
        End If

        'CTS POLARITY
        If CTSPol Then
            EEFlag1_0 = EEFlag1_0 Or 8
        End If
        ' RX De-Emphasis
        If RXDef_En Then
            EEFlag1_0 = EEFlag1_0 Or 16
        End If

        ' Byte 1 bit values: 1 TX pre-emphasis, 2 squelch, 8 carrier detect polarity, 16 PTT
        ' polarity, 32 monitor input polarity. Bit value 4 is never set.
        EEFlag1_1 = 0
        If TX_PreEmph_En Then
            EEFlag1_1 = EEFlag1_1 Or 1
        End If

        ' Squelch Flag
        If RX_SQ_En Then
            EEFlag1_1 = EEFlag1_1 Or 2
        End If

        ' Car Det Pol
        If CarDetPolOut Then
            EEFlag1_1 = EEFlag1_1 Or 8
        End If

        'PTT Polarity
        If PTT_Pol Then
            EEFlag1_1 = EEFlag1_1 Or 16
        End If

        ' Monitor Pol Input
        If MonInputPol Then
            EEFlag1_1 = EEFlag1_1 Or 32
        End If

        Echo = Echo

        ' During Init both flag bytes go out in one write starting at address 7380. Otherwise each
        ' byte is written on its own, with a pause between them and one retry on the second.
        If Init Then
            If Not SendCmd("*02" & formattedHexint(7380, 4) & formattedHex(EEFlag1_0, 2) & formattedHex(EEFlag1_1, 2) & vbCr, 2, 1) Then GoTo errhanProgEEFlags
        Else  ' Power up default
            If Not SendCmd("*02" & formattedHexint(7380, 4) & formattedHex(EEFlag1_0, 2) & vbCr, 11, 5) Then GoTo errhanProgEEFlags
            Threading.Thread.Sleep(100 + ProgramWait)
            If Not SendCmd("*02" & formattedHexint(7381, 4) & formattedHex(EEFlag1_1, 2) & vbCr, 11, 5) Then
                Threading.Thread.Sleep(500)
                If Not SendCmd("*02" & formattedHexint(7381, 4) & formattedHex(EEFlag1_1, 2) & vbCr, 11, 5) Then GoTo errhanProgEEFlags
            End If
        End If

        ' True is returned only after every write succeeds. The error path leaves the result
        ' False.
        ProgEEFLAG = True
        Me.Cursor = Cursors.Default
        ChangesMade = ChangesMade Or 1 ' Changes are re-programmed so make a change for stats
        Exit Function

errhanProgEEFlags:
        MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")  ' Display error message
        Me.Cursor = Cursors.Default
    End Function

    Private Sub rbRXDE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRXDE.CheckedChanged
        ' Each option is a pair of radio buttons that both raise CheckedChanged. Only the newly
        ' checked one writes, so each change programs the flags once. Reading blocks writes while
        ' the form is being loaded.
        If Not Reading Then If rbRXDE.Checked Then RXDef_En = False : ProgEEFLAG()
    End Sub

    Private Sub rbRXFlat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRXFlat.CheckedChanged
        ' Checking Flat sets RXDef_En to True. Checking De-emphasis clears it.
        If Not Reading Then If rbRXFlat.Checked Then RXDef_En = True : ProgEEFLAG()
    End Sub

    Private Sub rbTXPre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTXPre.CheckedChanged
        If Not Reading Then If rbTXPre.Checked Then TX_PreEmph_En = False : ProgEEFLAG()
    End Sub

    Private Sub rbTXFlat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTXFlat.CheckedChanged
        If Not Reading Then If rbTXFlat.Checked Then TX_PreEmph_En = True : ProgEEFLAG()
    End Sub

    Private Sub rbSQ_En_On_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSQ_En_On.CheckedChanged
        If Not Reading Then If rbSQ_En_On.Checked Then RX_SQ_En = True : ProgEEFLAG()
    End Sub

    Private Sub rbSQ_En_Off_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSQ_En_Off.CheckedChanged
        If Not Reading Then If rbSQ_En_Off.Checked Then RX_SQ_En = False : ProgEEFLAG()
    End Sub

    Private Sub rbCarDetHi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCarDetHi.CheckedChanged
        If Not Reading Then If rbCarDetHi.Checked Then CarDetPolOut = False : ProgEEFLAG()
    End Sub

    Private Sub rbCarDetLo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCarDetLo.CheckedChanged
        If Not Reading Then If rbCarDetLo.Checked Then CarDetPolOut = True : ProgEEFLAG()
    End Sub

    Private Sub rbPTT_Pol_Hi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPTT_Pol_Hi.CheckedChanged
        If Not Reading Then If rbPTT_Pol_Hi.Checked Then PTT_Pol = False : ProgEEFLAG()
    End Sub

    Private Sub rbPTT_Pol_Lo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPTT_Pol_Lo.CheckedChanged
        If Not Reading Then If rbPTT_Pol_Lo.Checked Then PTT_Pol = True : ProgEEFLAG()
    End Sub

    Private Sub rbCTS_Pol_Hi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCTS_Pol_Hi.CheckedChanged
        If Not Reading Then If rbCTS_Pol_Hi.Checked Then CTSPol = False : ProgEEFLAG()
    End Sub

    Private Sub rbCTS_Pol_Lo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCTS_Pol_Lo.CheckedChanged
        If Not Reading Then If rbCTS_Pol_Lo.Checked Then CTSPol = True : ProgEEFLAG()
    End Sub


    Private Sub rbRNET_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRNET.CheckedChanged
        ' The frequency data is reloaded before the flags are written whenever the RNET mode
        ' changes.
        If Not Reading Then If rbRNET.Checked Then RNET_Enabled = True : Load_Frequency_Data() : ProgEEFLAG()
    End Sub

    Private Sub rbHiLoPwr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHiLoPwr.CheckedChanged
        If Not Reading Then If rbHiLoPwr.Checked Then RNET_Enabled = False : Load_Frequency_Data() : ProgEEFLAG()
    End Sub

#End Region

End Class
