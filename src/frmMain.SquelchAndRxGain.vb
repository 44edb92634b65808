' Keeps the radio, the form and the in-memory alignment data in step for the NXDN squelch type of
' channel slots 1 to 8, receive gain, the high and low carrier-detect squelch thresholds and the
' two carrier-detect calibration points, and starts a restore from file. Each numeric field works
' the same way: Enter saves the current text in the shared OldValue, Enter-key commits reformat
' the text and send it through SendCmd, and Leave puts OldValue back if the text was edited but
' never committed. Gain and squelch text boxes are paired with sliders whose Scroll events mirror
' the value into the box and run the same Update routine. The Update routines also write the new
' value into currAlignmentData and set a bit in ChangesMade, so later code can tell which areas
' were edited.
Imports System.IO
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NXDN Settings
    ''' </summary>
    Private Sub cmbSQType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSQType_8.SelectedIndexChanged,
        cmbSQType_5.SelectedIndexChanged, cmbSQType_7.SelectedIndexChanged, cmbSQType_6.SelectedIndexChanged,
        cmbSQType_2.SelectedIndexChanged, cmbSQType_1.SelectedIndexChanged, cmbSQType_4.SelectedIndexChanged,
        cmbSQType_3.SelectedIndexChanged
        Dim index As Integer
        Dim chan As Integer
        ' The eight combo boxes share this handler, and late-bound sender.name picks the branch.
        ' Each branch reads that box's index, stores it in the matching SQType slot (box 1 to
        ' element 0) and picks a fixed chan number, spaced 8 apart from 8339 for box 1 to 8395 for
        ' box 8.
        Select Case sender.name
            Case "cmbSQType_1"
                index = cmbSQType_1.SelectedIndex
                chan = 8339
                ' The index is stored before the LoadingFormData check, so SQType follows the
                ' combo box even while the form is being filled and nothing is sent.
                RadioData.NXDNPrefs.SQType(0) = index
                ' Index 0 disables both the RAN and Group boxes, 1 enables only RAN, 2 only Group
                ' and 3 both. Any other index, such as -1 with nothing selected, leaves both boxes
                ' as they were.
                If index = 0 Then
                    rtbRX_RAN_1.Enabled = False
                    rtbRX_Group_1.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_1.Enabled = True
                    rtbRX_Group_1.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_1.Enabled = False
                    rtbRX_Group_1.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_1.Enabled = True
                    rtbRX_Group_1.Enabled = True
                End If
            Case "cmbSQType_2"
                index = cmbSQType_2.SelectedIndex
                chan = 8347
                RadioData.NXDNPrefs.SQType(1) = index
                If index = 0 Then
                    rtbRX_RAN_2.Enabled = False
                    rtbRX_Group_2.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_2.Enabled = True
                    rtbRX_Group_2.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_2.Enabled = False
                    rtbRX_Group_2.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_2.Enabled = True
                    rtbRX_Group_2.Enabled = True
                End If
            Case "cmbSQType_3"
                index = cmbSQType_3.SelectedIndex
                chan = 8355
                RadioData.NXDNPrefs.SQType(2) = index
                If index = 0 Then
                    rtbRX_RAN_3.Enabled = False
                    rtbRX_Group_3.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_3.Enabled = True
                    rtbRX_Group_3.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_3.Enabled = False
                    rtbRX_Group_3.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_3.Enabled = True
                    rtbRX_Group_3.Enabled = True
                End If
            Case "cmbSQType_4"
                index = cmbSQType_4.SelectedIndex
                chan = 8363
                RadioData.NXDNPrefs.SQType(3) = index
                If index = 0 Then
                    rtbRX_RAN_4.Enabled = False
                    rtbRX_Group_4.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_4.Enabled = True
                    rtbRX_Group_4.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_4.Enabled = False
                    rtbRX_Group_4.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_4.Enabled = True
                    rtbRX_Group_4.Enabled = True
                End If
            Case "cmbSQType_5"
                index = cmbSQType_5.SelectedIndex
                chan = 8371
                RadioData.NXDNPrefs.SQType(4) = index
                If index = 0 Then
                    rtbRX_RAN_5.Enabled = False
                    rtbRX_Group_5.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_5.Enabled = True
                    rtbRX_Group_5.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_5.Enabled = False
                    rtbRX_Group_5.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_5.Enabled = True
                    rtbRX_Group_5.Enabled = True
                End If
            Case "cmbSQType_6"
                index = cmbSQType_6.SelectedIndex
                chan = 8379
                RadioData.NXDNPrefs.SQType(5) = index
                If index = 0 Then
                    rtbRX_RAN_6.Enabled = False
                    rtbRX_Group_6.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_6.Enabled = True
                    rtbRX_Group_6.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_6.Enabled = False
                    rtbRX_Group_6.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_6.Enabled = True
                    rtbRX_Group_6.Enabled = True
                End If
            Case "cmbSQType_7"
                index = cmbSQType_7.SelectedIndex
                chan = 8387
                RadioData.NXDNPrefs.SQType(6) = index
                If index = 0 Then
                    rtbRX_RAN_7.Enabled = False
                    rtbRX_Group_7.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_7.Enabled = True
                    rtbRX_Group_7.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_7.Enabled = False
                    rtbRX_Group_7.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_7.Enabled = True
                    rtbRX_Group_7.Enabled = True
                End If
            Case "cmbSQType_8"
                index = cmbSQType_8.SelectedIndex
                chan = 8395
                RadioData.NXDNPrefs.SQType(7) = index
                If index = 0 Then
                    rtbRX_RAN_8.Enabled = False
                    rtbRX_Group_8.Enabled = False
                ElseIf index = 1 Then
                    rtbRX_RAN_8.Enabled = True
                    rtbRX_Group_8.Enabled = False
                ElseIf index = 2 Then
                    rtbRX_RAN_8.Enabled = False
                    rtbRX_Group_8.Enabled = True
                ElseIf index = 3 Then
                    rtbRX_RAN_8.Enabled = True
                    rtbRX_Group_8.Enabled = True
                End If
        End Select

        'Update only if data is not being loaded
        If LoadingFormData Then Exit Sub
        ' The command is "*02", then chan at width 4 and the index at width 2 through the hex
        ' formatting helpers, then a carriage return. For box 3 set to index 2, chan is 8355 and
        ' the index is 2.
        SendCmd("*02" & formattedHexint(chan, 4) & formattedHex(CByte(index), 2) & vbCr, 1, 1)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub rtbRXGN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXGN.Enter
        ' The text on entry becomes the value that Leave restores if the user types without
        ' pressing Enter.
        OldValue = sender.Text
    End Sub

    Private Sub rtbRXGN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXGN.KeyPress
        ' And does not short-circuit, so EnterKeypress runs for every key. The commit branch runs
        ' only when it returns True and the key is a carriage return.
        If EnterKeypress(rtbRXGN, e) And e.KeyChar = ChrW(13) Then
            ' Clearing KeyChar swallows the Enter so the rich text box does not insert a line
            ' break.
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            ' The text is converted implicitly to the slider's integer Value. Text that is not
            ' numeric, or that falls outside the slider's range, makes this assignment throw.
            hsRXGN.Value = rtbRXGN.Text          'Sync slider with text box
            OldValue = rtbRXGN.Text
            ' Format with "###" prints nothing for zero, so a zero entry is left as typed. Other
            ' values are rounded to whole numbers, so "12.6" becomes "13".
            If Not Val(rtbRXGN.Text) = 0 Then
                rtbRXGN.Text = Format(Val(rtbRXGN.Text), "###")
            End If
            rtbRXGN.SelectionAlignment = HorizontalAlignment.Center

            Me.Cursor = Cursors.WaitCursor
            UpdateRXGN()
            ' Bit &H8 marks receive gain as changed. Both squelch thresholds share bit &H10.
            ChangesMade = ChangesMade Or &H8
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbRXGN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXGN.Leave
        ' A reverted value of zero is written as "0", because "###" would give an empty box.
        If sender.Text <> OldValue Then sender.Text = IIf(Val(OldValue) = 0, "0", Format(Val(OldValue), "###"))
        rtbRXGN.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsRXGN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsRXGN.Enter
        OldValue = rtbRXGN.Text
    End Sub

    Private Sub hsRXGN_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsRXGN.Scroll
        ' Focusing the text box makes its Leave handler run when focus later moves on, so the box
        ' is checked against OldValue.
        If Not rtbRXGN.Focused Then rtbRXGN.Focus()
        If e.NewValue <> e.OldValue Then          'Only take action if value has changed
            ' OldValue is updated first, so the text written just below matches it and Leave does
            ' not revert it.
            OldValue = e.NewValue
            If Not Val(e.NewValue) = 0 Then
                rtbRXGN.Text = Format(Val(e.NewValue), "###")
            Else
                rtbRXGN.Text = "0"
            End If
            rtbRXGN.SelectionAlignment = HorizontalAlignment.Center

            Me.Cursor = Cursors.WaitCursor
            UpdateRXGN()
            ChangesMade = ChangesMade Or &H8
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sends "*10" plus the gain as three characters, with zero sent as "000", and then stores the
    ''' gain as one byte. CByte throws for values below 0 or above 255.
    ''' </summary>
    Private Sub UpdateRXGN()
        Dim txtStr As String

        If Val(rtbRXGN.Text) = 0 Then
            txtStr = "000"
        Else
            txtStr = formattedString(rtbRXGN.Text, 3)
        End If

        'Update radio immediately
        SendCmd("*10" & txtStr & vbCr, 1, 1)

        ' Update internal EEPROM array to hold new data
        currAlignmentData.AuxOutGNArray(0, 0) = CByte(Val(rtbRXGN.Text))
        ' Both rows of AuxOutGNArray always hold the same gain byte.
        currAlignmentData.AuxOutGNArray(1, 0) = currAlignmentData.AuxOutGNArray(0, 0)

    End Sub

    Private Sub rtbHiSq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbHiSq.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbHiSq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbHiSq.KeyPress
        If EnterKeypress(rtbHiSq, e) And e.KeyChar = ChrW(13) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            hsHiSq.Value = rtbHiSq.Text          'Sync slider with text box
            ' With "###.0" the box always shows one decimal place, so "-95" becomes "-95.0", and
            ' zero shows as ".0", which Val and CDbl still read as 0.
            rtbHiSq.Text = Format(Val(rtbHiSq.Text), "###.0")
            rtbHiSq.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbHiSq.Text

            Me.Cursor = Cursors.WaitCursor
            UpdateHiSq()
            ChangesMade = ChangesMade Or &H10
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbHiSq_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbHiSq.Leave
        ' Leave reverts to OldValue in the same one-decimal format that the commit uses.
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        rtbHiSq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsHiSq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsHiSq.Enter
        OldValue = rtbHiSq.Text
    End Sub

    Private Sub hsHiSq_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsHiSq.Scroll
        If Not rtbHiSq.Focused Then rtbHiSq.Focus()
        If e.NewValue <> e.OldValue Then          'Only take action if value has changed
            ' Slider values are whole numbers, so text set from the slider always ends in ".0". A
            ' typed tenth is kept in the text but rounded when copied to the slider.
            rtbHiSq.Text = Format(e.NewValue, "###.0")
            rtbHiSq.SelectionAlignment = HorizontalAlignment.Center
            OldValue = Format(e.NewValue, "###.0")

            Me.Cursor = Cursors.WaitCursor
            UpdateHiSq()
            ChangesMade = ChangesMade Or &H10
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' The command is "*11" plus the absolute threshold in tenths at width 4. For "-95.5" the
    ''' number sent is 955, so the sign is not sent. The EEPROM copy stores the signed tenths as a
    ''' 16-bit two's-complement value by adding 65536.
    ''' </summary>
    Private Sub UpdateHiSq()
        Dim txtStr As String
        Dim outVal As Integer
        Dim i As Integer

        txtStr = formattedString(Math.Abs(Val(rtbHiSq.Text)), 4)

        'Update radio immediately
        SendCmd("*11" & formattedString(CStr(Math.Abs(Val(rtbHiSq.Text) * 10)), 4) & vbCr, 8, 1)

        ' Update internal EEPROM array to hold new data
        outVal = CInt((CDbl(65536) + (CDbl(rtbHiSq.Text) * 10)))
        ' Worked example for "-95.5": 65536 + (-955) = 64581, which is FC45 in hex. The high byte
        ' is Int(64581 / 256) = 252 (FC) and the low byte is 64581 And 255 = 69 (45).
        For i = 0 To 1
            ' Both rows of CarDetOnSet get the same two bytes, low byte in column 0 and high byte
            ' in column 1; the And 255 drops the 65536 bit when the value is zero or positive.
            currAlignmentData.CarDetOnSet(i, 1) = Int(outVal / CDbl(256)) And CDbl(255)
            currAlignmentData.CarDetOnSet(i, 0) = Int(outVal And 255)
        Next
    End Sub

    Private Sub rtbLoSqSet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbLoSqSet.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbLoSqSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbLoSqSet.KeyPress
        If EnterKeypress(rtbLoSqSet, e) And e.KeyChar = ChrW(13) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            ' Same text-to-slider sync as the other fields, with the same risk of an exception for
            ' text that is out of range or not numeric.
            hsLoSqSet.Value = rtbLoSqSet.Text          'Sync slider with text box
            rtbLoSqSet.Text = Format(Val(rtbLoSqSet.Text), "###.0")
            rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbLoSqSet.Text

            Me.Cursor = Cursors.WaitCursor
            UpdateLoSqSet()
            ChangesMade = ChangesMade Or &H10
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbLoSqSet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbLoSqSet.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsLoSqSet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsLoSqSet.Enter
        OldValue = rtbLoSqSet.Text
    End Sub

    Private Sub hsLoSqSet_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsLoSqSet.Scroll
        If Not rtbLoSqSet.Focused Then rtbLoSqSet.Focus()
        If e.NewValue <> e.OldValue Then          'Only take action if value has changed
            ' The slider value is shown with one decimal, so -110 appears as "-110.0", and the
            ' same string becomes OldValue.
            rtbLoSqSet.Text = Format(e.NewValue, "###.0")
            rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center
            OldValue = Format(e.NewValue, "###.0")

            Me.Cursor = Cursors.WaitCursor
            UpdateLoSqSet()
            ChangesMade = ChangesMade Or &H10
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Mirrors UpdateHiSq, sending "*12" and filling CarDetOffSet instead of CarDetOnSet with the
    ''' same 16-bit encoding.
    ''' </summary>
    Private Sub UpdateLoSqSet()
        Dim outVal As Integer
        Dim i As Integer

        'Update radio immediately
        SendCmd("*12" & formattedString(CStr(Math.Abs(Val(rtbLoSqSet.Text) * 10)), 4) & vbCr, 8, 1)

        ' Update internal EEPROM array to hold new data
        outVal = CInt((CDbl(65536) + (CDbl(rtbLoSqSet.Text) * 10)))
        ' Worked example for "-110.0": 65536 - 1100 = 64436, which is FBB4 in hex. The high byte
        ' is 251 and the low byte is 180, in both rows.
        For i = 0 To 1
            currAlignmentData.CarDetOffSet(i, 1) = Int(outVal / CDbl(256)) And CDbl(255)
            currAlignmentData.CarDetOffSet(i, 0) = Int(outVal And 255)
        Next

    End Sub

    Private Sub rtbCD_CAL_LOW_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_LOW.Enter
        OldValue = sender.Text 'preset if want to restore previous value
    End Sub

    Private Sub rtbCD_CAL_LOW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCD_CAL_LOW.KeyPress
        If EnterKeypress(rtbCD_CAL_LOW, e) And e.KeyChar = ChrW(13) Then
            e.KeyChar = ChrW(0)
            Me.Cursor = Cursors.WaitCursor

            ' The calibration boxes have no slider, EEPROM array or ChangesMade bit. A commit only
            ' reformats the value and sends "*45" with the absolute value in tenths.
            rtbCD_CAL_LOW.Text = Format(Val(rtbCD_CAL_LOW.Text), "###.0")
            rtbCD_CAL_LOW.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbCD_CAL_LOW.Text

            'Update radio immediately
            SendCmd("*45" & formattedString(CStr(Math.Abs(Val(rtbCD_CAL_LOW.Text) * 10)), 4) & vbCr, 1, 1) 'only setting on CDM RX board

            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbCD_CAL_LOW_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_LOW.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbCD_CAL_HI_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_HI.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbCD_CAL_HI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCD_CAL_HI.KeyPress
        If EnterKeypress(rtbCD_CAL_HI, e) And e.KeyChar = ChrW(13) Then
            e.KeyChar = ChrW(0)
            Me.Cursor = Cursors.WaitCursor

            rtbCD_CAL_HI.Text = Format(Val(rtbCD_CAL_HI.Text), "###.0")
            rtbCD_CAL_HI.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbCD_CAL_HI.Text

            'Update radio immediately
            SendCmd("*44" & formattedString(CStr(Math.Abs(Val(rtbCD_CAL_HI.Text) * 10)), 4) & vbCr, 1, 1) 'only setting on CDM RX board

            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbCD_CAL_HI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_HI.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub btCD_CAL_LOW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCD_CAL_LOW.Click
        ' Fixed value: Abs(-110 * 10) = 1100, so the command carries 1100 at width 4.
        SendCmd("*45" & formattedString(CStr(Math.Abs(Val(-110) * 10)), 4) & vbCr, 1, 1) 'only setting on CDM RX board
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btCD_CAL_HI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCD_CAL_HI.Click
        ' Fixed value: Abs(-80 * 10) = 800, formatted at width 4 after "*44".
        SendCmd("*44" & formattedString(CStr(Math.Abs(Val(-80) * 10)), 4) & vbCr, 1, 1) 'only setting on CDM RX board
        Me.Cursor = Cursors.Default
    End Sub

    'restore from file then transfer to radio
    Private Sub RestoreFromFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFile.Click
        Dim MyVers As String = ""
        Dim MyPower As Single
        Dim MyModel As Byte

        ProgressBar1.Value = 0      'Initialize progress bar

        ' If the button caption shows "Transmitting", its click handler is run first, before any
        ' model query or restore.
        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)
        ListenForModel(MyModel, MyVers, MyPower, MemMapId)
        ' The result of this call decides the path. On failure the status frame is hidden, the
        ' cursor is reset and Reading is cleared, and no restore runs.
        If Not ListenForModel(MyModel, MyVers, MyPower, MemMapId) Then
            Beep()
            MsgBox("Model not recognized!", MsgBoxStyle.Critical, "Model Error!")
            gbStatus.SendToBack() 'Hide status frame
            gbStatus.Visible = False
            Me.Cursor = Cursors.Default
            Reading = False
        Else
            ' full_restore, ProgBar1Num and Init are set before EEPROM_Restore, so they are in
            ' effect for the whole call. Init is cleared as soon as it returns.
            full_restore = True
            ProgBar1Num = 2 'set equal to 2 about half way through
            Init = True ' set to initialize EEPROM write interruption protection
            EEPROM_Restore()
            Init = False ' done with EEPROM enter updated version into EEPROM to protect it ;0)
            ' After a restore the first tab of tcMain is selected.
            tcMain.SelectedIndex = 0
        End If

    End Sub

    'load but initialization
    Private Sub LoadFromFile()
        ' Runs the same restore with InitProgram cleared for the duration of the call and then set
        ' back to True.
        InitProgram = False
        EEPROM_Restore()
        InitProgram = True
    End Sub

End Class
