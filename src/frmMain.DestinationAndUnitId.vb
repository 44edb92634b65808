' Handles edits to the eight NXDN destination-ID boxes, the general unit-ID box and the eight
' transmit call-type combos. Each confirmed value is written into RadioData.NXDNPrefs and sent to
' the radio through SendCmd "*02" commands, each carrying a four-hex-digit address and a
' two-hex-digit byte. Text boxes accept digits only and commit on Enter. Escape, a failed range
' check or leaving the unit-ID box restores the shared OldValue field, which holds the last
' committed text. Call-type changes are ignored while LoadingFormData is True and otherwise enable
' or disable the matching destination box.
Imports System.Resources
Imports Microsoft.Win32
Imports System.Security.Permissions
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all eight destination boxes; sender is late-bound, so Text, MaxLength and
    ''' SelectionAlignment are resolved at run time on whichever box raised the event.
    ''' </summary>
    Private Sub rtbDestID_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDestID_1.KeyPress, rtbDestID_2.KeyPress, rtbDestID_3.KeyPress, rtbDestID_4.KeyPress, rtbDestID_5.KeyPress, rtbDestID_6.KeyPress, rtbDestID_7.KeyPress, rtbDestID_8.KeyPress
        'Weird Key Checks
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Space)) Then
            ' Setting KeyChar to the null character swallows the space so it never reaches the
            ' box.
            e.KeyChar = Microsoft.VisualBasic.ChrW(0)
        ElseIf (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape)) Then
            e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            ' Escape discards the typed text and shows the last committed value again.
            sender.Text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbBack Then  'Allow backspace 
        ElseIf (e.KeyChar = vbCr) Then
            e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            ' MaxLength is reset from the shared MyLength before the typed value is judged.
            sender.MaxLength = MyLength
            Dim Dest As Integer
            Dim REP_RESOURCE As Integer
            ' Either the number 65535 or the words "all call" in any letter case are taken as the
            ' all-call destination; the box then reads "All Call" while OldValue stores "65535",
            ' so a later Escape shows the number.
            If sender.text = "65535" Or UCase(sender.text) = "ALL CALL" Then
                sender.text = "All Call"
                Dest = 65535
                OldValue = "65535"
            Else
                ' When the range check returns False nothing is stored or sent: the old text is
                ' restored and selected, and the handler exits early.
                If Range.CompareMinMaxRTB(sender) = False Then
                    sender.Text = OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                    Exit Sub
                Else
                    ' Only digits can be typed into the box, so Val reads the whole entry as one
                    ' number.
                    Dest = Val(sender.Text)
                    OldValue = CStr(sender.text)
                End If
            End If
            sender.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            ' The slot is picked by the control's Name string, so a renamed box must be renamed
            ' here too; each slot's two-byte field sits 8 addresses after the previous one,
            ' starting at &H2090, and its DestID index is the box number minus one.
            Select Case sender.name
                Case "rtbDestID_1"
                    REP_RESOURCE = &H2090
                    RadioData.NXDNPrefs.DestID(0) = Dest
                Case "rtbDestID_2"
                    REP_RESOURCE = &H2098
                    RadioData.NXDNPrefs.DestID(1) = Dest
                Case "rtbDestID_3"
                    REP_RESOURCE = &H20A0
                    RadioData.NXDNPrefs.DestID(2) = Dest
                Case "rtbDestID_4"
                    REP_RESOURCE = &H20A8
                    RadioData.NXDNPrefs.DestID(3) = Dest
                Case "rtbDestID_5"
                    REP_RESOURCE = &H20B0
                    RadioData.NXDNPrefs.DestID(4) = Dest
                Case "rtbDestID_6"
                    REP_RESOURCE = &H20B8
                    RadioData.NXDNPrefs.DestID(5) = Dest
                Case "rtbDestID_7"
                    REP_RESOURCE = &H20C0
                    RadioData.NXDNPrefs.DestID(6) = Dest
                Case "rtbDestID_8"
                    REP_RESOURCE = &H20C8
                    RadioData.NXDNPrefs.DestID(7) = Dest
            End Select

            'Write new values
            SendCmd("*02" & TuningComm.formattedHexint(REP_RESOURCE + 1, 4) & TuningComm.formattedHex(Int(Dest / 256), 2) & vbCr, 10, 1)
            ' The high byte has already gone to REP_RESOURCE + 1, and this writes the low byte to
            ' REP_RESOURCE; for Dest = 1000, Int(1000 / 256) = 3 sends 03 and 1000 And 255 = 232
            ' sends E8, while All Call sends FF to both.
            SendCmd("*02" & TuningComm.formattedHexint(REP_RESOURCE, 4) & TuningComm.formattedHex(Dest And 255, 2) & vbCr, 10, 1)
            Me.Cursor = Cursors.Default
            ' Marks unsaved changes by setting bit &H800 of ChangesMade, leaving its other bits as
            ' they were.
            ChangesMade = ChangesMade _
                Or &H800
            ' Keeps the box from being left blank by putting back the last committed value.
            If (sender.Text = "") And (OldValue <> "") Then
                sender.Text = OldValue
                sender.focus()
            End If
        Else
            ' Digits are accepted and kept centred; any other key is marked handled so it is never
            ' inserted.
            If (Char.IsDigit(e.KeyChar)) Then
                sender.SelectionAlignment = HorizontalAlignment.Center
            Else
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same key handling as the destination boxes, for the single general unit-ID box; it has no
    ''' All Call case and passes 300 instead of 10 as SendCmd's second argument.
    ''' </summary>
    Private Sub rtbGenUnitID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbGenUnitID.KeyPress
        'Weird Key Checks
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Space)) Then
            e.KeyChar = Microsoft.VisualBasic.ChrW(0)
        ElseIf (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape)) Then
            e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            sender.Text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbBack Then  'Allow backspace 
        ElseIf (e.KeyChar = vbCr) Then
            e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            sender.MaxLength = MyLength
            ' On a failed range check the old value is restored and selected, and nothing is
            ' written.
            If Range.CompareMinMaxRTB(sender) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
            Else
                ' Converting the text to Integer and back normalises it, for example "0042"
                ' becomes "42", so the displayed, remembered and sent values agree.
                Dim x As Integer = sender.Text
                sender.Text = CStr(x)
                OldValue = sender.text
                sender.SelectionAlignment = HorizontalAlignment.Center
                Me.Cursor = Cursors.WaitCursor

                ' The value is split into two bytes, high byte to &H208D and low byte to &H208C;
                ' for 4660, Int(4660 / 256) = 18 is sent as 12, then 4660 And &HFF = 52 is sent as
                ' 34.
                SendCmd("*02" & TuningComm.formattedHexint(&H208D, 4) & TuningComm.formattedHex(Int(sender.Text / &H100), 2) & vbCr, 300, 1)
                SendCmd("*02" & TuningComm.formattedHexint(&H208C, 4) & TuningComm.formattedHex(sender.Text And &HFF, 2) & vbCr, 300, 1)
                Me.Cursor = Cursors.Default
                ' The preference is updated only after both bytes have been sent.
                RadioData.NXDNPrefs.SUID = rtbGenUnitID.Text

                ' Same unsaved-changes bit as the destination boxes.
                ChangesMade = ChangesMade _
                    Or &H800
            End If
            ' As in the destination handler, a blank box gets the last committed value back.
            If (sender.Text = "") And (OldValue <> "") Then
                sender.Text = OldValue
                sender.focus()
            End If
        Else
            If (Char.IsDigit(e.KeyChar)) Then
                sender.SelectionAlignment = HorizontalAlignment.Center
            Else
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving the box without pressing Enter drops any uncommitted edit, because OldValue changes
    ''' only on a successful commit.
    ''' </summary>
    Private Sub rtbGenUnitID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbGenUnitID.Leave
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' One handler serves all eight call-type combos; X is the radio address and Tmp the code byte
    ''' to send.
    ''' </summary>
    Private Sub cmbTXCallType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTXCallType_1.SelectedIndexChanged, cmbTXCallType_2.SelectedIndexChanged, cmbTXCallType_3.SelectedIndexChanged, cmbTXCallType_4.SelectedIndexChanged, cmbTXCallType_5.SelectedIndexChanged, cmbTXCallType_6.SelectedIndexChanged, cmbTXCallType_7.SelectedIndexChanged, cmbTXCallType_8.SelectedIndexChanged
        Dim X As Integer
        Dim Tmp As Integer
        ' Skipped while the form is being filled, so setting the combos from stored data sends no
        ' commands.
        If LoadingFormData = True Then Exit Sub
        ' Every combo is re-read on each change, mapping index 0, 1 and 2 to stored codes 0, 1 and
        ' 4; any other index, such as -1 when nothing is selected, leaves that slot's code as it
        ' was.
        If cmbTXCallType_1.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(0) = 0
        If cmbTXCallType_1.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(0) = 1
        If cmbTXCallType_1.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(0) = 4
        If cmbTXCallType_2.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(1) = 0
        If cmbTXCallType_2.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(1) = 1
        If cmbTXCallType_2.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(1) = 4
        If cmbTXCallType_3.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(2) = 0
        If cmbTXCallType_3.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(2) = 1
        If cmbTXCallType_3.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(2) = 4
        If cmbTXCallType_4.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(3) = 0
        If cmbTXCallType_4.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(3) = 1
        If cmbTXCallType_4.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(3) = 4
        If cmbTXCallType_5.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(4) = 0
        If cmbTXCallType_5.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(4) = 1
        If cmbTXCallType_5.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(4) = 4
        If cmbTXCallType_6.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(5) = 0
        If cmbTXCallType_6.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(5) = 1
        If cmbTXCallType_6.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(5) = 4
        If cmbTXCallType_7.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(6) = 0
        If cmbTXCallType_7.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(6) = 1
        If cmbTXCallType_7.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(6) = 4
        If cmbTXCallType_8.SelectedIndex = 0 Then RadioData.NXDNPrefs.TXCallType(7) = 0
        If cmbTXCallType_8.SelectedIndex = 1 Then RadioData.NXDNPrefs.TXCallType(7) = 1
        If cmbTXCallType_8.SelectedIndex = 2 Then RadioData.NXDNPrefs.TXCallType(7) = 4


        ' Index 0 disables the matching destination box and any other index enables it; each
        ' call-type byte sits two addresses above its slot's destination field, so slot 1 uses
        ' &H2092 beside &H2090.
        Select Case sender.name
            Case "cmbTXCallType_1"
                If cmbTXCallType_1.SelectedIndex = 0 Then
                    rtbDestID_1.Enabled = False
                Else
                    rtbDestID_1.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(0)
                X = &H2092
            Case "cmbTXCallType_2"
                If cmbTXCallType_2.SelectedIndex = 0 Then
                    rtbDestID_2.Enabled = False
                Else
                    rtbDestID_2.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(1)
                X = &H209A
            Case "cmbTXCallType_3"
                If cmbTXCallType_3.SelectedIndex = 0 Then
                    rtbDestID_3.Enabled = False
                Else
                    rtbDestID_3.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(2)
                X = &H20A2
            Case "cmbTXCallType_4"
                If cmbTXCallType_4.SelectedIndex = 0 Then
                    rtbDestID_4.Enabled = False
                Else
                    rtbDestID_4.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(3)
                X = &H20AA
            Case "cmbTXCallType_5"
                If cmbTXCallType_5.SelectedIndex = 0 Then
                    rtbDestID_5.Enabled = False
                Else
                    rtbDestID_5.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(4)
                X = &H20B2
            Case "cmbTXCallType_6"
                If cmbTXCallType_6.SelectedIndex = 0 Then
                    rtbDestID_6.Enabled = False
                Else
                    rtbDestID_6.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(5)
                X = &H20BA
            Case "cmbTXCallType_7"
                If cmbTXCallType_7.SelectedIndex = 0 Then
                    rtbDestID_7.Enabled = False
                Else
                    rtbDestID_7.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(6)
                X = &H20C2
            Case "cmbTXCallType_8"
                If cmbTXCallType_8.SelectedIndex = 0 Then
                    rtbDestID_8.Enabled = False
                Else
                    rtbDestID_8.Enabled = True
                End If
                Tmp = RadioData.NXDNPrefs.TXCallType(7)
                X = &H20CA
        End Select
        ' Only the combo that raised the event is written, as a single byte; for example index 2
        ' on slot 3 sends code 04 to &H20A2.
        SendCmd("*02" & TuningComm.formattedHexint(X, 4) & TuningComm.formattedHex(Tmp, 2) & vbCr, 10, 1)
        Me.Cursor = Cursors.Default
        ' Flags unsaved changes with the same &H800 bit as the text handlers.
        ChangesMade = ChangesMade _
            Or &H800

    End Sub
End Class
