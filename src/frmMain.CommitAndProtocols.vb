' Saves radio settings to the PIC ROM, writes the power table, switches the radio's test protocol
' as alignment tabs and option buttons change, and handles deviation entry. All radio traffic goes
' through SendCmd as "*"-prefixed command strings ending in a carriage return. The protocol
' handlers set Globals.TestPinMode, and UpdateRamProtocol then sends that mode to the radio and
' copies it into RadioData. ChangesMade is a bit mask shared by these methods: a protocol change
' sets 2048, a deviation edit sets 128, and a successful ROM save clears it. Globals.Reading and,
' in some handlers, Globals.LoadingFormData stop radio writes while data is being loaded.
Imports SYRIREN.TuningComm
Imports SYRIREN.types
Imports SYRIREN.Comm
Imports SYRIREN.Globals

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters here: transmit is turned off, both channel selectors are moved to index 8,
    ''' and UpdateDOP runs, all before the "*04" save command goes out. The wait cursor is reset
    ''' whether or not the save succeeds.
    ''' </summary>
    Private Sub CommitROM()
        ' Contains all of the calls to save the radio data to either the parameter file or the PIC ROM

        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(New Object, New EventArgs) 'Turn off TX

        Me.Cursor = Cursors.WaitCursor ' Set wait cursor
        If cmbSelectChan.SelectedIndex <> 8 Then 'Bring to Last freq and power
            cmbSelectChan.SelectedIndex = 8
        End If
        If cmbSelectChan2.SelectedIndex <> 8 Then 'Bring to Last freq and power
            cmbSelectChan2.SelectedIndex = 8
        End If

        'Must be saved, in case it was just changed.
        UpdateDOP()

        ' ChangesMade is cleared only when SendCmd returns True, so after a failed save every
        ' pending change bit stays set.
        If SendCmd("*04" & Chr(&HD), 1, 1) Then '   Save radio values to PIC ROM
            ChangesMade = 0                     '   All changes have been saved to ROM now.
        End If
        Me.Cursor = Cursors.Default                 'Reset to the default mouse cursor
    End Sub

    ''' <summary>
    ''' Writes the five frequency slots, indices 0 to 4. For each slot, "*60" with the index as two
    ''' hex digits selects the slot, then "*64" writes its value.
    ''' </summary>
    Private Sub WritePwrTblFreq()
        For freqIndex As Int16 = 0 To 4
            SendCmd("*60" & formattedHexint(freqIndex, 2) & Chr(&HD), 7, 1) 'point to freq location in freq table
            ' The value is padded on the right and then cut to nine characters. For example,
            ' "45000" becomes "450000000", and an eleven-digit value loses its last two digits.
            Dim digit As String = Mid(PwrTblFreq(freqIndex) & "0000000000", 1, 9)    'adds extra zeros to assure string length of 9
            SendCmd("*64" & digit & Chr(&HD), 13, 1)  'Writes address and 5 data bytes, SHOULD RECEIVE ONLY "?" or 1 byte = 13 + 1 CHars
        Next
    End Sub

    ''' <summary>
    ''' Writes the thirteen power levels, indices 0 to 12. Each level is selected with "*61" and
    ''' then written with "*65" as four hex digits.
    ''' </summary>
    Private Sub WritePwrTblLvl()
        For powerIndex As Int16 = 0 To 12
            SendCmd("*61" & formattedHexint(powerIndex, 2) & Chr(&HD), 7, 1) 'point to power location in power table
            SendCmd("*65" & formattedHexint(PwrTblPwrLvl(powerIndex), 4) & Chr(&HD), 9, 1)  '   4 writable bits, should recieve 1 byte or "?" = 9 Chars
        Next
    End Sub

    ''' <summary>
    ''' Sends every cell of the 5 by 13 pot grid with "*68", followed by the frequency index, the
    ''' power index and the pot value, each as two hex digits.
    ''' </summary>
    Private Sub WritePwrTblPots()
        For freqIndex As Int16 = 0 To 4
            For powerIndex As Int16 = 0 To 12
                ' Cells past the last used frequency or power are zeroed in the array itself, not
                ' just in the value sent. With LastFreq = 2 and LastPower = 7, rows 3 and 4 and
                ' columns 8 to 12 become 0.
                If (freqIndex >= (LastFreq + 1)) Or (powerIndex >= (LastPower + 1)) Then
                    PwrTblPot(freqIndex, powerIndex) = 0
                End If
                SendCmd("*68" & formattedHexint(freqIndex, 2) & formattedHexint(powerIndex, 2) & formattedHexint(PwrTblPot(freqIndex, powerIndex), 2) & Chr(&HD), 10, 1) 'should recieve 1 byte or "?" = 10 chars
            Next
        Next
    End Sub

    ''' <summary>
    ''' Globals.tcMainIndex holds the tab that was selected before this change. The code uses it to
    ''' decide what to undo when the user leaves tab index 4.
    ''' </summary>
    Private Sub tcMain_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcMain.Selecting
        Dim varStep As Int16 = 0
        Dim data As String = ""

        Me.Cursor = Cursors.WaitCursor 'Set wait cursor
        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)
        cmdMonitor.Enabled = False 'The cmdMonitor button is only enabled when the

        If tcMain.SelectedTab.Text = "Alignment" Then
            cmdMonitor.Enabled = True 'The cmdMonitor button is only enabled when the Alignment TabMenu is selected
            ' After the user clicks OK, alignwarn is cleared, so the warning does not show again
            ' until alignwarn is set elsewhere. Cancel puts the previous tab back and exits before
            ' tcMainIndex is updated.
            If alignwarn Then
                Warnformtxt = "Warning! Changing the radio parameters from the factory preset" & vbCr & _
                "defaults may reduce the radio's performance or render it inoperative."
                Dim msgboxresult As String = CStr(MsgBox(Warnformtxt, MsgBoxStyle.OkCancel, "Warning!"))
                If msgboxresult = vbCancel Then
                    tcMain.SelectedIndex = Globals.tcMainIndex
                    Me.Cursor = Cursors.Default
                    Exit Sub
                Else
                    alignwarn = False
                End If
            End If

            cmbPwrTblFreq.Enabled = True
            cmbPwrTblPwrLvl.Enabled = True
            ' If LastFreq + 1 or LastPower + 1 lies past the combo's item count, setting
            ' SelectedIndex throws. The catch reloads the table with Load_PwrTbl, selects the last
            ' frequency entry and sets the power index again.
            Try
                cmbPwrTblFreq.SelectedIndex = LastFreq + 1
                cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1
            Catch ex As Exception
                Load_PwrTbl()
                cmbPwrTblFreq.SelectedIndex = cmbPwrTblFreq.Items.Count - 1
                cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1
            End Try

            ' After this call, data selects the S/N/A branch below and varStep is used as an item
            ' index into cmbSelectChan.
            Comm.ReadRadioStatus(varStep, data)
            Me.Cursor = Cursors.Default

            ' The inner tab chosen here is stored in Globals.tcAlignIndex, which the leaving
            ' branch reads later.
            Select Case tcAlign.SelectedIndex
                Case 0 'Transceiver Module Alignment
                    Globals.tcAlignIndex = 0

                    If LastChannel <> 8 Then
                        cmbSelectChan.SelectedIndex = 8
                        LastChannel = 8
                    End If

                    Dim tempval As Integer
                    ' Each letter loads its own low/high ADEV pair into the sliders and text
                    ' boxes. "S" and "N" enable the NXDN-related buttons and check rbNXDN_Prot;
                    ' "A" enables the analog button and checks it. Checking a button raises its
                    ' CheckedChanged handler, which may then send the protocol. Any other value
                    ' leaves the controls as they were.
                    Select Case data
                        Case "S"
                            tempval = currAlignmentData.ADEVSL

                            ' Assigning a value outside the slider's Minimum..Maximum range throws
                            ' ArgumentOutOfRangeException.
                            hsADEVL.Value = tempval
                            rtbADEVL.Text = tempval.ToString
                            rtbADEVL.SelectionAlignment = HorizontalAlignment.Center

                            tempval = currAlignmentData.ADEVSH

                            hsADEVH.Value = tempval
                            rtbADEVH.Text = tempval.ToString
                            rtbADEVH.SelectionAlignment = HorizontalAlignment.Center

                            rbAnalogProt.Enabled = False
                            rb600HzModSetup.Enabled = True
                            rbNXDN_Prot.Enabled = True
                            rbSINE_GEN.Enabled = True
                            rbNXDN1031HzMode.Enabled = True
                            rbSINE_GEN.Enabled = True
                            rbNXDN_Prot.Checked = True
                        Case "N"
                            tempval = currAlignmentData.ADEVNL

                            hsADEVL.Value = tempval
                            rtbADEVL.Text = tempval.ToString
                            rtbADEVL.SelectionAlignment = HorizontalAlignment.Center

                            tempval = currAlignmentData.ADEVNH

                            hsADEVH.Value = tempval
                            rtbADEVH.Text = tempval.ToString
                            rtbADEVH.SelectionAlignment = HorizontalAlignment.Center

                            rbAnalogProt.Enabled = False
                            rb600HzModSetup.Enabled = True
                            rbNXDN_Prot.Enabled = True
                            rbSINE_GEN.Enabled = True
                            rbNXDN1031HzMode.Enabled = True
                            rbSINE_GEN.Enabled = True
                            rbNXDN_Prot.Checked = True
                        Case "A"
                            tempval = currAlignmentData.ADEVAL

                            hsADEVL.Value = tempval
                            rtbADEVL.Text = tempval.ToString
                            rtbADEVL.SelectionAlignment = HorizontalAlignment.Center

                            tempval = currAlignmentData.ADEVAH

                            hsADEVH.Value = tempval
                            rtbADEVH.Text = tempval.ToString
                            rtbADEVH.SelectionAlignment = HorizontalAlignment.Center

                            rbAnalogProt.Enabled = True
                            rb600HzModSetup.Enabled = False
                            rbNXDN_Prot.Enabled = False
                            rbSINE_GEN.Enabled = True
                            rbNXDN1031HzMode.Enabled = False
                            rbSINE_GEN.Enabled = False
                            rbAnalogProt.Checked = True
                    End Select
                Case 1 'Power Output Alignment
                    Globals.tcAlignIndex = 1
                Case 2 'iDen Wideband Receive Alignment
                    ' Takes the item text starting five characters after the position where "RX: "
                    ' begins. If "RX: " is not found, InStr returns 0, so the text is taken from
                    ' character 5.
                    rtbRX_AlignFreq.Text = Mid(cmbSelectChan.Items(varStep).ToString(), (InStr(cmbSelectChan.Items(varStep).ToString(), "RX: ") + 5))
                    rtbRX_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
                    Globals.tcAlignIndex = 2
            End Select
        Else
            If Globals.tcMainIndex = 4 Then
                Select Case Globals.tcAlignIndex
                    Case 1
                        ' Both selectors must differ from their last-used positions, because the
                        ' test uses And, before the link is reset and the status box hidden.
                        If (cmbPwrTblFreq.SelectedIndex <> (LastFreq + 1)) And (cmbPwrTblPwrLvl.SelectedIndex <> (LastPower + 1)) Then
                            Comm.Reset()
                            gbStatus.Visible = False
                            Me.Cursor = Cursors.Default
                        End If
                    Case 0, 2
                        If cmbSelectChan.SelectedIndex <> 8 Then
                            cmbSelectChan.SelectedIndex = 8
                            LastChannel = 8
                            Me.Cursor = Cursors.Default
                        End If

                        If cmbSelectChan2.SelectedIndex <> 8 Then
                            cmbSelectChan2.SelectedIndex = 8
                            LastChannel = 8
                            Me.Cursor = Cursors.Default
                        End If

                        ' While not reading, the code sends "*999", reads the status again and
                        ' picks the mode from the channel's bandwidth code. 83 and 78, the
                        ' character codes of S and N, give 11, the NXDN mode. 65, the code of A,
                        ' gives 3, the analog mode. Any other code keeps the current TestPinMode,
                        ' which is then sent.
                        If Not Globals.Reading Then
                            SendCmd("*999" & Chr(&HD), 12, 1)
                            Comm.ReadRadioStatus(varStep, data)
                            Select Case currAlignmentData.ChanBandWidth(varStep, 0)
                                Case 83, 78
                                    Globals.TestPinMode = 11

                                Case 65
                                    Globals.TestPinMode = 3
                            End Select
                            UpdateRamProtocol()
                        End If

                End Select
            Else
                If cmbSelectChan.SelectedIndex <> 8 Then
                    cmbSelectChan.SelectedIndex = 8
                    LastChannel = 8
                End If

                If cmbSelectChan2.SelectedIndex <> 8 Then
                    cmbSelectChan2.SelectedIndex = 8
                    LastChannel = 8
                End If

            End If

        End If

        ' This index is what the next call treats as the previous tab. A cancelled warning returns
        ' before reaching this line.
        Globals.tcMainIndex = tcMain.SelectedIndex
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This handler and the next two skip everything while form data loads. The 1031 Hz, sine and
    ''' carrier handlers check only Globals.Reading.
    ''' </summary>
    Private Sub rbAnalogProt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnalogProt.CheckedChanged
        If Globals.LoadingFormData Then Exit Sub

        If rbAnalogProt.Checked Then
            Globals.TestPinMode = 3
            If Not (Globals.Reading) Then UpdateRamProtocol()
        End If
    End Sub

    Private Sub rbNXDN_Prot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNXDN_Prot.CheckedChanged
        If Globals.LoadingFormData Then Exit Sub

        If rbNXDN_Prot.Checked Then
            Globals.TestPinMode = 11
            If Not (Globals.Reading) Then UpdateRamProtocol()
        End If
    End Sub

    ''' <summary>
    ''' While 600 Hz mode is checked, the analog and NXDN deviation boxes for channels 1 to 4 are
    ''' disabled, and unchecking re-enables them. Re-enabling happens even during loading, because
    ''' the LoadingFormData check exits first in both cases.
    ''' </summary>
    Private Sub rb600HzModSetup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb600HzModSetup.CheckedChanged
        If Globals.LoadingFormData Then Exit Sub

        If rb600HzModSetup.Checked Then
            rtbDevACh1.Enabled = False
            rtbDevACh2.Enabled = False
            rtbDevACh3.Enabled = False
            rtbDevACh4.Enabled = False
            rtbDevNCh1.Enabled = False
            rtbDevNCh2.Enabled = False
            rtbDevNCh3.Enabled = False
            rtbDevNCh4.Enabled = False
            Globals.TestPinMode = 2
            If Not (Globals.Reading) Then UpdateRamProtocol()
        Else
            rtbDevACh1.Enabled = True
            rtbDevACh2.Enabled = True
            rtbDevACh3.Enabled = True
            rtbDevACh4.Enabled = True
            rtbDevNCh1.Enabled = True
            rtbDevNCh2.Enabled = True
            rtbDevNCh3.Enabled = True
            rtbDevNCh4.Enabled = True
        End If
    End Sub

    Private Sub rbNXDN1031HzMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNXDN1031HzMode.CheckedChanged
        If rbNXDN1031HzMode.Checked Then
            Globals.TestPinMode = 4
            If Not (Globals.Reading) Then UpdateRamProtocol()
        End If
    End Sub

    ''' <summary>
    ''' Sine mode disables the MODBAL boxes for channels 1 to 4 in the same way, and unchecking
    ''' restores them.
    ''' </summary>
    Private Sub rbSINE_GEN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSINE_GEN.CheckedChanged
        If rbSINE_GEN.Checked Then
            Globals.TestPinMode = 5
            rtbMODBALCh1.Enabled = False
            rtbMODBALCh2.Enabled = False
            rtbMODBALCh3.Enabled = False
            rtbMODBALCh4.Enabled = False
            If Not (Globals.Reading) Then UpdateRamProtocol()
        Else
            rtbMODBALCh1.Enabled = True
            rtbMODBALCh2.Enabled = True
            rtbMODBALCh3.Enabled = True
            rtbMODBALCh4.Enabled = True
        End If
    End Sub

    Private Sub rbTXCarrierMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTXCarrierMode.CheckedChanged
        If rbTXCarrierMode.Checked Then
            Globals.TestPinMode = 6
            If Not (Globals.Reading) Then UpdateRamProtocol()
        End If
    End Sub

    ''' <summary>
    ''' Refresh repaints the form before the blocking send. The command writes the mode as two hex
    ''' digits to address 2088 using "*02". Bit 2048 of ChangesMade and
    ''' RadioData.ModemPrefs.Protocol are updated whether or not SendCmd succeeds.
    ''' </summary>
    Private Sub UpdateRamProtocol()
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        SendCmd("*02" & formattedHexint(&H2088, 4) & formattedHex(Globals.TestPinMode, 2) & Chr(&HD), 10, 1)
        ChangesMade = ChangesMade Or 2048
        RadioData.ModemPrefs.Protocol = Globals.TestPinMode
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' OldValue is one field shared by every deviation box. It holds the text from when the box
    ''' gained focus, so a rejected or failed entry can be put back.
    ''' </summary>
    Private Sub rtbDevACh_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDevACh1.Enter, rtbDevACh2.Enter, rtbDevACh3.Enter, rtbDevACh4.Enter, rtbDevACh5.Enter, rtbDevACh6.Enter, rtbDevACh7.Enter, rtbDevACh8.Enter
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' The sender's name maps to a channel index from 0 to 7; any other name leaves 0. Only the
    ''' Enter key commits a value. Every other key just falls through to the re-centering at the
    ''' end.
    ''' </summary>
    Private Sub rtbDevACh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDevACh1.KeyPress, rtbDevACh2.KeyPress, rtbDevACh3.KeyPress, rtbDevACh4.KeyPress, rtbDevACh5.KeyPress, rtbDevACh6.KeyPress, rtbDevACh7.KeyPress, rtbDevACh8.KeyPress
        Dim index As Int32 = 0

        If sender.name = "rtbDevACh1" Then index = 0
        If sender.name = "rtbDevACh2" Then index = 1
        If sender.name = "rtbDevACh3" Then index = 2
        If sender.name = "rtbDevACh4" Then index = 3
        If sender.name = "rtbDevACh5" Then index = 4
        If sender.name = "rtbDevACh6" Then index = 5
        If sender.name = "rtbDevACh7" Then index = 6
        If sender.name = "rtbDevACh8" Then index = 7

        If e.KeyChar = vbCr Then
            ' Val reads the leading number and the Int32 assignment rounds it. For example,
            ' "12.5abc" gives 12.5 and then 12 under banker's rounding, "abc" gives 0, and the
            ' result replaces the box text.
            Dim devValue As Int32 = Val(sender.Text)
            sender.Text = devValue
            ' An out-of-range value restores the old text and re-selects all of it. Nothing is
            ' sent to the radio in that case.
            If Not CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.MaxLength = Globals.MyLength
                sender.Focus()
                sender.Select(0, sender.text.length)
            Else
                ' On a failed write, the text is restored and the method returns early, so the
                ' cursor reset and re-centering are skipped.
                If Not (SendCmd20(formattedString(CStr(1), 2), formattedHexint(devValue, 2), CByte(index))) Then
                    sender.Text = OldValue
                    BadWrite()
                    Exit Sub
                End If

                'insert the data into the RAM data structure
                currAlignmentData.DEVIATIONA(index) = sender.Text
                ' The 128 in CustDEVA marks this channel's deviation as user-set, and bit 128 of
                ' ChangesMade records the edit until CommitROM clears the mask after a successful
                ' save.
                currAlignmentData.CustDEVA(index) = 128
                ChangesMade = ChangesMade Or 128
            End If
            Me.Cursor = Cursors.Default
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Stores the starting text in the same shared OldValue field that the analog deviation boxes
    ''' use.
    ''' </summary>
    Private Sub rtbDevSCh_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDevSCh1.Enter, rtbDevSCh2.Enter, rtbDevSCh3.Enter, rtbDevSCh4.Enter, rtbDevSCh5.Enter, rtbDevSCh6.Enter, rtbDevSCh7.Enter, rtbDevSCh8.Enter
        OldValue = sender.Text
    End Sub

End Class
