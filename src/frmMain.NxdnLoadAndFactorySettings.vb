' Partial form code that loads the NXDN channel settings into the form and writes factory values
' to the radio. LoadNXDN_Data copies eight channel slots from the shared RadioData.NXDNPrefs into
' matching rich text boxes and combo boxes. While doing so it rewrites out-of-range call types and
' squelch types in that shared object. The button and key handlers build command strings for
' SendCmd, and most of them follow one or more "*02" address-plus-data writes with a "*04" save
' command. Every handler that sends a command ends by restoring the default cursor.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every NXDN control from RadioData.NXDNPrefs, slot N (0–7) feeding the controls
    ''' suffixed N+1. The destination boxes are filled before the call-type check further down, so
    ''' they show DestID as it was on entry even when that check later zeroes it.
    ''' </summary>
    Public Sub LoadNXDN_Data()
        rtbGenUnitID.Text = RadioData.NXDNPrefs.SUID
        ' Alignment is set after the Text assignment, so it applies to the text just loaded; the
        ' same order is kept for every box below.
        rtbGenUnitID.SelectionAlignment = HorizontalAlignment.Center

        ' 65535 is displayed as the words "All Call" instead of a number. For example, DestID(0) =
        ' 65535 shows "All Call", and DestID(0) = 120 shows "120". The same rule is repeated for
        ' all eight slots.
        If RadioData.NXDNPrefs.DestID(0) = 65535 Then
            rtbDestID_1.Text = "All Call"
        Else
            rtbDestID_1.Text = RadioData.NXDNPrefs.DestID(0)
        End If
        If RadioData.NXDNPrefs.DestID(1) = 65535 Then
            rtbDestID_2.Text = "All Call"
        Else
            rtbDestID_2.Text = RadioData.NXDNPrefs.DestID(1)
        End If
        If RadioData.NXDNPrefs.DestID(2) = 65535 Then
            rtbDestID_3.Text = "All Call"
        Else
            rtbDestID_3.Text = RadioData.NXDNPrefs.DestID(2)
        End If
        If RadioData.NXDNPrefs.DestID(3) = 65535 Then
            rtbDestID_4.Text = "All Call"
        Else
            rtbDestID_4.Text = RadioData.NXDNPrefs.DestID(3)
        End If
        If RadioData.NXDNPrefs.DestID(4) = 65535 Then
            rtbDestID_5.Text = "All Call"
        Else
            rtbDestID_5.Text = RadioData.NXDNPrefs.DestID(4)
        End If
        If RadioData.NXDNPrefs.DestID(5) = 65535 Then
            rtbDestID_6.Text = "All Call"
        Else
            rtbDestID_6.Text = RadioData.NXDNPrefs.DestID(5)
        End If
        If RadioData.NXDNPrefs.DestID(6) = 65535 Then
            rtbDestID_7.Text = "All Call"
        Else
            rtbDestID_7.Text = RadioData.NXDNPrefs.DestID(6)
        End If
        If RadioData.NXDNPrefs.DestID(7) = 65535 Then
            rtbDestID_8.Text = "All Call"
        Else
            rtbDestID_8.Text = RadioData.NXDNPrefs.DestID(7)
        End If
        rtbDestID_1.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_2.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_3.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_4.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_5.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_6.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_7.SelectionAlignment = HorizontalAlignment.Center
        rtbDestID_8.SelectionAlignment = HorizontalAlignment.Center

        ' Receive group values are shown exactly as stored, with no sentinel handling.
        rtbRX_Group_1.Text = RadioData.NXDNPrefs.RXGroupVoice(0)
        rtbRX_Group_2.Text = RadioData.NXDNPrefs.RXGroupVoice(1)
        rtbRX_Group_3.Text = RadioData.NXDNPrefs.RXGroupVoice(2)
        rtbRX_Group_4.Text = RadioData.NXDNPrefs.RXGroupVoice(3)
        rtbRX_Group_5.Text = RadioData.NXDNPrefs.RXGroupVoice(4)
        rtbRX_Group_6.Text = RadioData.NXDNPrefs.RXGroupVoice(5)
        rtbRX_Group_7.Text = RadioData.NXDNPrefs.RXGroupVoice(6)
        rtbRX_Group_8.Text = RadioData.NXDNPrefs.RXGroupVoice(7)
        rtbRX_Group_1.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_2.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_3.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_4.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_5.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_6.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_7.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_Group_8.SelectionAlignment = HorizontalAlignment.Center

        ' Only call types 0, 1 and 4 are accepted. Any other value, for example 2, is forced to 0
        ' in the shared prefs and that slot's DestID is cleared, so the radio data itself is
        ' changed by loading the form.
        If Not ((RadioData.NXDNPrefs.TXCallType(0) = 0) Or (RadioData.NXDNPrefs.TXCallType(0) = 1) Or (RadioData.NXDNPrefs.TXCallType(0) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(0) = 0
            RadioData.NXDNPrefs.DestID(0) = 0
        End If
        ' Stored call types map to combo positions 0→0, 1→1 and 4→2, because the combo has three
        ' entries in that order. Type 0 disables the destination box, while types 1 and 4 enable
        ' it for editing.
        If RadioData.NXDNPrefs.TXCallType(0) = 0 Then
            cmbTXCallType_1.SelectedIndex = 0
            rtbDestID_1.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(0) = 1 Then
            cmbTXCallType_1.SelectedIndex = 1
            rtbDestID_1.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(0) = 4 Then
            cmbTXCallType_1.SelectedIndex = 2
            rtbDestID_1.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(1) = 0) Or (RadioData.NXDNPrefs.TXCallType(1) = 1) Or (RadioData.NXDNPrefs.TXCallType(1) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(1) = 0
            RadioData.NXDNPrefs.DestID(1) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(1) = 0 Then
            cmbTXCallType_2.SelectedIndex = 0
            rtbDestID_2.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(1) = 1 Then
            cmbTXCallType_2.SelectedIndex = 1
            rtbDestID_2.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(1) = 4 Then
            cmbTXCallType_2.SelectedIndex = 2
            rtbDestID_2.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(2) = 0) Or (RadioData.NXDNPrefs.TXCallType(2) = 1) Or (RadioData.NXDNPrefs.TXCallType(2) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(2) = 0
            RadioData.NXDNPrefs.DestID(2) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(2) = 0 Then
            cmbTXCallType_3.SelectedIndex = 0
            rtbDestID_3.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(2) = 1 Then
            cmbTXCallType_3.SelectedIndex = 1
            rtbDestID_3.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(2) = 4 Then
            cmbTXCallType_3.SelectedIndex = 2
            rtbDestID_3.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(3) = 0) Or (RadioData.NXDNPrefs.TXCallType(3) = 1) Or (RadioData.NXDNPrefs.TXCallType(3) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(3) = 0
            RadioData.NXDNPrefs.DestID(3) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(3) = 0 Then
            cmbTXCallType_4.SelectedIndex = 0
            rtbDestID_4.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(3) = 1 Then
            cmbTXCallType_4.SelectedIndex = 1
            rtbDestID_4.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(3) = 4 Then
            cmbTXCallType_4.SelectedIndex = 2
            rtbDestID_4.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(4) = 0) Or (RadioData.NXDNPrefs.TXCallType(4) = 1) Or (RadioData.NXDNPrefs.TXCallType(4) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(4) = 0
            RadioData.NXDNPrefs.DestID(4) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(4) = 0 Then
            cmbTXCallType_5.SelectedIndex = 0
            rtbDestID_5.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(4) = 1 Then
            cmbTXCallType_5.SelectedIndex = 1
            rtbDestID_5.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(4) = 4 Then
            cmbTXCallType_5.SelectedIndex = 2
            rtbDestID_5.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(5) = 0) Or (RadioData.NXDNPrefs.TXCallType(5) = 1) Or (RadioData.NXDNPrefs.TXCallType(5) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(5) = 0
            RadioData.NXDNPrefs.DestID(5) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(5) = 0 Then
            cmbTXCallType_6.SelectedIndex = 0
            rtbDestID_6.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(5) = 1 Then
            cmbTXCallType_6.SelectedIndex = 1
            rtbDestID_6.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(5) = 4 Then
            cmbTXCallType_6.SelectedIndex = 2
            rtbDestID_6.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(6) = 0) Or (RadioData.NXDNPrefs.TXCallType(6) = 1) Or (RadioData.NXDNPrefs.TXCallType(6) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(6) = 0
            RadioData.NXDNPrefs.DestID(6) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(6) = 0 Then
            cmbTXCallType_7.SelectedIndex = 0
            rtbDestID_7.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(6) = 1 Then
            cmbTXCallType_7.SelectedIndex = 1
            rtbDestID_7.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(6) = 4 Then
            cmbTXCallType_7.SelectedIndex = 2
            rtbDestID_7.Enabled = True
        End If
        If Not ((RadioData.NXDNPrefs.TXCallType(7) = 0) Or (RadioData.NXDNPrefs.TXCallType(7) = 1) Or (RadioData.NXDNPrefs.TXCallType(7) = 4)) Then
            RadioData.NXDNPrefs.TXCallType(7) = 0
            RadioData.NXDNPrefs.DestID(7) = 0
        End If
        If RadioData.NXDNPrefs.TXCallType(7) = 0 Then
            cmbTXCallType_8.SelectedIndex = 0
            rtbDestID_8.Enabled = False
        ElseIf RadioData.NXDNPrefs.TXCallType(7) = 1 Then
            cmbTXCallType_8.SelectedIndex = 1
            rtbDestID_8.Enabled = True
        ElseIf RadioData.NXDNPrefs.TXCallType(7) = 4 Then
            cmbTXCallType_8.SelectedIndex = 2
            rtbDestID_8.Enabled = True
        End If

        ' The stored squelch type is used directly as the combo index, so anything above 3 is
        ' reset to 0 first. This keeps SelectedIndex within the four entries, and the reset is
        ' written back to the shared prefs.
        If RadioData.NXDNPrefs.SQType(0) > 3 Then
            RadioData.NXDNPrefs.SQType(0) = 0
        End If
        cmbSQType_1.SelectedIndex = RadioData.NXDNPrefs.SQType(0)
        If RadioData.NXDNPrefs.SQType(1) > 3 Then
            RadioData.NXDNPrefs.SQType(1) = 0
        End If
        cmbSQType_2.SelectedIndex = RadioData.NXDNPrefs.SQType(1)
        If RadioData.NXDNPrefs.SQType(2) > 3 Then
            RadioData.NXDNPrefs.SQType(2) = 0
        End If
        cmbSQType_3.SelectedIndex = RadioData.NXDNPrefs.SQType(2)
        If RadioData.NXDNPrefs.SQType(3) > 3 Then
            RadioData.NXDNPrefs.SQType(3) = 0
        End If
        cmbSQType_4.SelectedIndex = RadioData.NXDNPrefs.SQType(3)
        If RadioData.NXDNPrefs.SQType(4) > 3 Then
            RadioData.NXDNPrefs.SQType(4) = 0
        End If
        cmbSQType_5.SelectedIndex = RadioData.NXDNPrefs.SQType(4)
        If RadioData.NXDNPrefs.SQType(5) > 3 Then
            RadioData.NXDNPrefs.SQType(5) = 0
        End If
        cmbSQType_6.SelectedIndex = RadioData.NXDNPrefs.SQType(5)
        If RadioData.NXDNPrefs.SQType(6) > 3 Then
            RadioData.NXDNPrefs.SQType(6) = 0
        End If
        cmbSQType_7.SelectedIndex = RadioData.NXDNPrefs.SQType(6)
        If RadioData.NXDNPrefs.SQType(7) > 3 Then
            RadioData.NXDNPrefs.SQType(7) = 0
        End If
        cmbSQType_8.SelectedIndex = RadioData.NXDNPrefs.SQType(7)

        ' Receive and transmit RAN values are shown as stored, followed by the same centring step
        ' used for the other boxes.
        rtbRX_RAN_1.Text = RadioData.NXDNPrefs.RXRAN(0)
        rtbRX_RAN_2.Text = RadioData.NXDNPrefs.RXRAN(1)
        rtbRX_RAN_3.Text = RadioData.NXDNPrefs.RXRAN(2)
        rtbRX_RAN_4.Text = RadioData.NXDNPrefs.RXRAN(3)
        rtbRX_RAN_5.Text = RadioData.NXDNPrefs.RXRAN(4)
        rtbRX_RAN_6.Text = RadioData.NXDNPrefs.RXRAN(5)
        rtbRX_RAN_7.Text = RadioData.NXDNPrefs.RXRAN(6)
        rtbRX_RAN_8.Text = RadioData.NXDNPrefs.RXRAN(7)
        rtbRX_RAN_1.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_2.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_3.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_4.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_5.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_6.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_7.SelectionAlignment = HorizontalAlignment.Center
        rtbRX_RAN_8.SelectionAlignment = HorizontalAlignment.Center

        rtbTX_RAN_1.Text = RadioData.NXDNPrefs.TXRAN(0)
        rtbTX_RAN_2.Text = RadioData.NXDNPrefs.TXRAN(1)
        rtbTX_RAN_3.Text = RadioData.NXDNPrefs.TXRAN(2)
        rtbTX_RAN_4.Text = RadioData.NXDNPrefs.TXRAN(3)
        rtbTX_RAN_5.Text = RadioData.NXDNPrefs.TXRAN(4)
        rtbTX_RAN_6.Text = RadioData.NXDNPrefs.TXRAN(5)
        rtbTX_RAN_7.Text = RadioData.NXDNPrefs.TXRAN(6)
        rtbTX_RAN_8.Text = RadioData.NXDNPrefs.TXRAN(7)
        rtbTX_RAN_1.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_2.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_3.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_4.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_5.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_6.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_7.SelectionAlignment = HorizontalAlignment.Center
        rtbTX_RAN_8.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub btnSaveBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBackUp.Click

        ' Sends the bare "*50" command terminated by a carriage return; no address or data is
        ' attached.
        SendCmd("*50" & vbCr, 1, 1)    '/ *50
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRecallBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecallBackUp.Click

        ' Sends the bare "*51" command, paired with the "*50" handler above.
        SendCmd("*51" & vbCr, 1, 1)    '/ *51
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub btnReadUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadUsage.Click

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the date-of-manufacture year and week as two ASCII characters each. The year goes to
    ''' address 7472 and the week to 7474, two apart, matching the two bytes each value occupies.
    ''' </summary>
    Private Sub btnProgDateOfMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgDateOfMan.Click

        Dim i As Integer
        Dim yrtemp As String
        Dim wktemp As String
        Dim SendString As String
        Dim MyChar As String

        ' change from 4 digit number to 2 digit number (we really don't need the century)
        yrtemp = Microsoft.VisualBasic.Right(rtbYear.Text, 2)
        RadioData.ReadOnlys.DOMYR = yrtemp

        SendString = "*02" & formattedHexint(7472, 4) 'year in ascii
        i = 1

        Do
            ' Each character becomes its character code as two hex digits, and the "00" prefix
            ' with Right pads a one-digit result. For example, "19" gives "31" then "39", so the
            ' command is "*02" + formattedHexint(7472, 4) + "3139".
            MyChar = Microsoft.VisualBasic.Right("00" & Trim(Hex(Asc(Mid(yrtemp, i, 1)))), 2)
            SendString = SendString & MyChar
            i = i + 1
        Loop Until i > 2
        SendCmd(SendString & vbCr, 1, 1)


        ' The week follows the same steps. For example, "07" produces data "3037" written at
        ' address 7474 and is stored in DOMWK.
        wktemp = Microsoft.VisualBasic.Right(rtbWeek.Text, 2)
        RadioData.ReadOnlys.DOMWK = wktemp
        SendString = "*02" & formattedHexint(7474, 4)
        i = 1

        Do
            MyChar = Microsoft.VisualBasic.Right("00" & Trim(Hex(Asc(Mid(wktemp, i, 1)))), 2)
            SendString = SendString & MyChar
            i = i + 1
        Loop Until i > 2
        SendCmd(SendString & vbCr, 1, 1)

        i = Len(Echo)

        ' One save command follows both writes, so year and week are committed together.
        SendCmd("*04" & vbCr, 1, 1)    ' Save Changes
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the serial number one character per "*02" command, starting at the last character and
    ''' working back to address 7390. Character k (1-based) goes to 7390 + k − 1. For example,
    ''' "AB12" writes '2' (32) to 7393, '1' (31) to 7392, 'B' (42) to 7391 and 'A' (41) to 7390.
    ''' </summary>
    Private Sub cmdProgSerNumb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgSerNumb.Click

        Dim SendString As String = ""
        Dim strng As String = ""
        Dim len_strng As Short

        strng = rtbSerNumb.Text
        rtbSerNumb.SelectionAlignment = HorizontalAlignment.Center
        ' With an empty box the loop body never runs, but UpdateDOP and the "*04" save are still
        ' sent.
        len_strng = Len(strng)  ' get length of string

        Do While len_strng >= 1 ' loop moves from right to left
            SendString = Hex(Asc(Mid(strng, len_strng, 1)))
            SendCmd("*02" & formattedHexint(7390 + len_strng - 1, 4) & SendString & vbCr, 2, 1)   ' count backwards from 7390 to compose address while moving right-to-left through string
            len_strng = len_strng - 1
        Loop

        ' UpdateDOP runs after all character writes and before the save command.
        UpdateDOP()

        SendCmd("*04" & vbCr, 1, 1)    ' Save Changes
        Me.Cursor = Cursors.Default
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Pressing Enter in the serial box programs it. Setting KeyChar to Chr(0) keeps the carriage
    ''' return out of the text, and MaxLength is reset to MyLength before the write.
    ''' </summary>
    Private Sub rtbSerNumb_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSerNumb.KeyPress
        If e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            cmdProgSerNumb_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for the four fixed regulator radio buttons. The first character of the
    ''' clicked button's caption is sent as a two-digit hex code. For example, a caption of "H"
    ''' sends data "48" to address Plus_EEModelReg.
    ''' </summary>
    Private Sub rbReg(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReg_H.Click, rbReg_L.Click, rbReg_I.Click, rbReg_D.Click
        Dim temp_str As String = ""


        ' The manual entry box is disabled and its decoded label hidden, because the value now
        ' comes from the button rather than from typed input.
        rtbRegulator.Enabled = False
        lbl_Regulator.Visible = False

        temp_str = formattedHex(Asc(sender.text), 2)
        rtbRegulator.Text = temp_str
        rtbRegulator.SelectionAlignment = HorizontalAlignment.Center

        ' SendCmd's result gates the save. On success UpdateDOP runs and "*04" commits the change;
        ' on failure only an error box is shown and nothing is saved.
        If SendCmd("*02" & Plus_EEModelReg & temp_str & vbCr, 2, 1) Then
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
        Else
            MsgBox("Error Writing Data!", vbCritical, "Data Write Error!")
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clears and enables the regulator box so a code can be typed; the write itself happens in
    ''' rtbReg_KeyPress when Enter is pressed.
    ''' </summary>
    Private Sub rbReg_Other_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReg_Other.Click
        rtbRegulator.Text = ""
        rtbRegulator.Enabled = True
        rtbRegulator.Focus()
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Key filter and submit handler for the manual regulator code. Enter writes the typed text
    ''' as-is as the data after Plus_EEModelReg. When the box is already at MaxLength further keys
    ''' are dropped, and lowercase a–f are turned into capitals.
    ''' </summary>
    Private Sub rtbReg_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRegulator.KeyPress

        If e.KeyChar = vbCr Then
            ' Clearing KeyChar stops the carriage return from being inserted into the box before
            ' its text is sent.
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            If Not SendCmd("*02" & Plus_EEModelReg & sender.text & vbCr, 2, 1) Then
                MsgBox("Error Writing Data!", vbCritical, "Data Write Error!")
            Else ' it worked
                UpdateDOP()
                SendCmd("*04" & vbCr, 1, 1)
                lbl_Regulator.Visible = True
                ' After a successful write the label shows the character whose code hex2num
                ' returns for the typed text. This mirrors how the fixed buttons turn a character
                ' into hex, in reverse.
                lbl_Regulator.Text = Chr(hex2num(sender.text))
            End If
            Me.Cursor = Cursors.Default
        ElseIf Len(sender.text) = sender.MaxLength Then
            e.KeyChar = Chr(0)
        ElseIf InStr("abcdef", e.KeyChar) > 0 Then
            e.KeyChar = UCase(e.KeyChar)
            Me.Cursor = Cursors.Default
        End If
        ' Re-centres the text after every keypress, including keys that were suppressed.
        rtbRegulator.SelectionAlignment = HorizontalAlignment.Center
    End Sub


End Class
