' Handles the analog-option checkboxes for channels 5 to 8 and the common low and high power
' values on the main form, and writes each change to the radio through SendCmd as soon as it is
' made. Each checkbox Click handler first flips its own bit in the matching RadioData.ANALOGPrefs
' array entry. It then calls its channel's Save routine, which rebuilds the whole option byte from
' the checkbox states and writes it to that channel's address. Each power value has a text box
' showing it and a slider holding the same value times 100. Committing either one stores the text
' in the shared OldValue, runs the Update routine that writes the radio and mirrors the bytes into
' currAlignmentData, sets the 512 flag in ChangesMade, and reloads the power table.
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " code for Chan5 "

    ''' <summary>
    ''' Builds channel 5's option byte from the current checkbox states and writes it to address
    ''' 8436. Bits &amp;H80, &amp;H8 and &amp;H1 are always sent as zero. Because the whole byte is
    ''' rebuilt, each write also carries the state of every other checkbox, not just the one that
    ''' was clicked.
    ''' </summary>
    Private Sub Save_ch5_checkboxes()

        ' Skips the write while the form is being filled, so setting checkboxes during loading
        ' does not send commands to the radio.
        If LoadingFormData Then Return

        '- bit2 - QCL Tx Inhibit
        '- bit1 - Tx Clear To Talk Enable

        Dim TempByte As Integer = 0

        ' The mode flag is not a checkbox on this form, so it is copied from the stored prefs as
        ' bit 6 (&H40). Any nonzero value counts as set. Without this, every checkbox write would
        ' clear that bit on the radio.
        If RadioData.ANALOGPrefs.btNXDNorANALOG(4) Then TempByte = TempByte Or &H40

        ' Bit 5 (&H20) and bit 4 (&H10) use the same masks that the click handlers below keep in
        ' btTx300HzHPF and bt300HzHPF.
        If chkTx300HzHPF_CH5.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H20
        End If

        If chk300HzHPF_CH5.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H10
        End If

        If chkBCLTxInhibitCH5.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H4
        End If

        If chkTxClearToTalkEnaCH5.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H2
        End If

        ' Example: with only the two filter boxes checked and the mode flag clear, TempByte is
        ' &H20 Or &H10 = &H30, sent as two hex digits after the 4-digit address.
        SendCmd("*02" & formattedHexint(8436, 4) & formattedHex(TempByte, 2) & vbCr, 10, 1)

        ' Puts the cursor back to default once the write returns.
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs on Click, not on CheckedChanged, so it fires for user clicks only. Index 4 is channel
    ''' 5, because the per-channel arrays count from zero.
    ''' </summary>
    Private Sub chkTxClearToTalkEnach5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH5.Click
        If chkTxClearToTalkEnaCH5.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(4) = RadioData.ANALOGPrefs.btTxCTT(4) Or &H2
        Else
            ' &HFD is &H2 inverted within a byte, so only bit 1 is cleared and the other bits in
            ' the stored value are kept.
            RadioData.ANALOGPrefs.btTxCTT(4) = RadioData.ANALOGPrefs.btTxCTT(4) And &HFD
        End If
        Save_ch5_checkboxes()
    End Sub

    Private Sub chkQCLTxInhibitch5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH5.Click
        If chkBCLTxInhibitCH5.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(4) = RadioData.ANALOGPrefs.btTxBCL(4) Or &H4
        Else
            ' &HFB clears bit 2 only, matching the &H4 that Save_ch5_checkboxes sends for this
            ' box.
            RadioData.ANALOGPrefs.btTxBCL(4) = RadioData.ANALOGPrefs.btTxBCL(4) And &HFB
        End If
        Save_ch5_checkboxes()
    End Sub

    Private Sub chk300HzHPF_ch5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH5.Click
        If chk300HzHPF_CH5.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(4) = RadioData.ANALOGPrefs.bt300HzHPF(4) Or &H10
        Else
            ' &HEF clears bit 4, the inverse of the &H10 set above.
            RadioData.ANALOGPrefs.bt300HzHPF(4) = RadioData.ANALOGPrefs.bt300HzHPF(4) And &HEF
        End If
        Save_ch5_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_ch5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH5.Click
        If chkTx300HzHPF_CH5.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(4) = RadioData.ANALOGPrefs.btTx300HzHPF(4) Or &H20
        Else
            ' &HDF clears bit 5, the inverse of the &H20 set above.
            RadioData.ANALOGPrefs.btTx300HzHPF(4) = RadioData.ANALOGPrefs.btTx300HzHPF(4) And &HDF
        End If
        Save_ch5_checkboxes()
    End Sub

#End Region

#Region " Code for chan 6 "

    ''' <summary>
    ''' Same layout as channel 5, at address 8444. The four channel addresses step by 8 (8436, 8444,
    ''' 8452, 8460), and prefs index 5 is channel 6.
    ''' </summary>
    Private Sub Save_ch6_checkboxes()

        If LoadingFormData Then Return

        '- bit2 - QCL Tx Inhibit

        Dim TempByte As Integer = 0

        ' Bit 6 again carries the stored mode flag for this channel, so the checkbox write keeps
        ' it.
        If RadioData.ANALOGPrefs.btNXDNorANALOG(5) Then TempByte = TempByte Or &H40

        If chkTx300HzHPF_CH6.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H20
        End If

        If chk300HzHPF_CH6.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H10
        End If

        If chkBCLTxInhibitCH6.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H4
        End If

        If chkTxClearToTalkEnaCH6.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H2
        End If

        SendCmd("*02" & formattedHexint(8444, 4) & formattedHex(TempByte, 2) & vbCr, 10, 1)

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each channel 6 handler updates array slot 5 with the same set and clear masks as the channel
    ''' 5 handlers, then rewrites the whole byte.
    ''' </summary>
    Private Sub chkTxClearToTalkEnach6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH6.Click
        If chkTxClearToTalkEnaCH6.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(5) = RadioData.ANALOGPrefs.btTxCTT(5) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(5) = RadioData.ANALOGPrefs.btTxCTT(5) And &HFD
        End If
        Save_ch6_checkboxes()
    End Sub

    Private Sub chkQCLTxInhibitch6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH6.Click
        If chkBCLTxInhibitCH6.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(5) = RadioData.ANALOGPrefs.btTxBCL(5) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(5) = RadioData.ANALOGPrefs.btTxBCL(5) And &HFB
        End If
        Save_ch6_checkboxes()
    End Sub

    Private Sub chk300HzHPF_ch6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH6.Click
        If chk300HzHPF_CH6.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(5) = RadioData.ANALOGPrefs.bt300HzHPF(5) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(5) = RadioData.ANALOGPrefs.bt300HzHPF(5) And &HEF
        End If
        Save_ch6_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_ch6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH6.Click
        If chkTx300HzHPF_CH6.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(5) = RadioData.ANALOGPrefs.btTx300HzHPF(5) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(5) = RadioData.ANALOGPrefs.btTx300HzHPF(5) And &HDF
        End If
        Save_ch6_checkboxes()
    End Sub

#End Region

#Region " Code for chan 7 "

    ''' <summary>
    ''' Channel 7 variant, writing to address 8452 and reading prefs index 6.
    ''' </summary>
    Private Sub Save_ch7_checkboxes()

        If LoadingFormData Then Return

        '- bit2 - QCL Tx Inhibit
        '- bit1 - Tx Clear To Talk Enable

        Dim TempByte As Integer = 0

        If RadioData.ANALOGPrefs.btNXDNorANALOG(6) Then TempByte = TempByte Or &H40

        If chkTx300HzHPF_CH7.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H20
        End If

        If chk300HzHPF_CH7.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H10
        End If

        If chkBCLTxInhibitCH7.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H4
        End If

        If chkTxClearToTalkEnaCH7.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H2
        End If

        SendCmd("*02" & formattedHexint(8452, 4) & formattedHex(TempByte, 2) & vbCr, 10, 1)

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Channel 7 handlers use array slot 6. Each one keeps its bit in the prefs and then rewrites
    ''' the whole option byte.
    ''' </summary>
    Private Sub chkTxClearToTalkEnach7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH7.Click
        If chkTxClearToTalkEnaCH7.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(6) = RadioData.ANALOGPrefs.btTxCTT(6) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(6) = RadioData.ANALOGPrefs.btTxCTT(6) And &HFD
        End If
        Save_ch7_checkboxes()
    End Sub

    Private Sub chkQCLTxInhibitch7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH7.Click
        If chkBCLTxInhibitCH7.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(6) = RadioData.ANALOGPrefs.btTxBCL(6) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(6) = RadioData.ANALOGPrefs.btTxBCL(6) And &HFB
        End If
        Save_ch7_checkboxes()
    End Sub

    Private Sub chk300HzHPF_ch7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH7.Click
        If chk300HzHPF_CH7.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(6) = RadioData.ANALOGPrefs.bt300HzHPF(6) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(6) = RadioData.ANALOGPrefs.bt300HzHPF(6) And &HEF
        End If
        Save_ch7_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_ch7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH7.Click
        If chkTx300HzHPF_CH7.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(6) = RadioData.ANALOGPrefs.btTx300HzHPF(6) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(6) = RadioData.ANALOGPrefs.btTx300HzHPF(6) And &HDF
        End If
        Save_ch7_checkboxes()
    End Sub

#End Region


#Region " code for chan 8 "

    ''' <summary>
    ''' Channel 8 variant, writing to address 8460 and reading prefs index 7, the last of the four
    ''' channels handled here.
    ''' </summary>
    Private Sub Save_ch8_checkboxes()

        If LoadingFormData Then Return

        '- bit2 - QCL Tx Inhibit
        '- bit1 - Tx Clear To Talk Enable

        Dim TempByte As Integer = 0

        If RadioData.ANALOGPrefs.btNXDNorANALOG(7) Then TempByte = TempByte Or &H40

        If chkTx300HzHPF_CH8.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H20
        End If

        If chk300HzHPF_CH8.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H10
        End If

        If chkBCLTxInhibitCH8.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H4
        End If

        If chkTxClearToTalkEnaCH8.CheckState = CheckState.Checked Then
            TempByte = TempByte Or &H2
        End If

        SendCmd("*02" & formattedHexint(8460, 4) & formattedHex(TempByte, 2) & vbCr, 10, 1)

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Channel 8 handlers use array slot 7, with the same masks as the other channels.
    ''' </summary>
    Private Sub chkTxClearToTalkEnach8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH8.Click
        If chkTxClearToTalkEnaCH8.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(7) = RadioData.ANALOGPrefs.btTxCTT(7) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(7) = RadioData.ANALOGPrefs.btTxCTT(7) And &HFD
        End If
        Save_ch8_checkboxes()
    End Sub

    Private Sub chkQCLTxInhibitch8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH8.Click
        If chkBCLTxInhibitCH8.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(7) = RadioData.ANALOGPrefs.btTxBCL(7) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(7) = RadioData.ANALOGPrefs.btTxBCL(7) And &HFB
        End If
        Save_ch8_checkboxes()
    End Sub

    Private Sub chk300HzHPF_ch8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH8.Click
        If chk300HzHPF_CH8.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(7) = RadioData.ANALOGPrefs.bt300HzHPF(7) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(7) = RadioData.ANALOGPrefs.bt300HzHPF(7) And &HEF
        End If
        Save_ch8_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_ch8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH8.Click
        If chkTx300HzHPF_CH8.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(7) = RadioData.ANALOGPrefs.btTx300HzHPF(7) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(7) = RadioData.ANALOGPrefs.btTx300HzHPF(7) And &HDF
        End If
        Save_ch8_checkboxes()
    End Sub

#End Region


#Region " code for LO PWR "

#Disable Warning BC42301 ' XML documentation comment must be the first statement on a line
    ''' <summary>
    ''' Textbox for entering desired power from low power calibration table
    ''' </summary>
    ''' <param name="sender">rtbCOMNLOPWR</param>
    Private Sub rtbCOMNLOPWR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCOMNLOPWR.KeyPress
#Enable Warning BC42301 ' XML documentation comment must be the first statement on a line

        '/validate entry
        If EnterKeypress(rtbCOMNLOPWR, e) And e.KeyChar = vbCr Then

            ' Reached only when EnterKeypress accepts the entry and the key is Enter. The
            ' non-short-circuit And calls EnterKeypress on every keypress, not only on Enter.
            e.KeyChar = Chr(0)              '/ prevent ding sound
            ' MaxLength is late-bound through the Object sender and is set to the form-level
            ' MyLength.
            sender.MaxLength = MyLength

            '/set hsCOMNLOPWR value
            hsCOMNLOPWR.Value = CDbl(rtbCOMNLOPWR.Text) * 100

            '/value is good, write value to radio
            Cursor = Cursors.WaitCursor
            ' The slider Value is set in hundredths (10.5 becomes 1050), and setting it in code
            ' does not raise Scroll, so the radio is written only once. A value outside the
            ' slider's Minimum and Maximum makes the assignment throw.
            OldValue = rtbCOMNLOPWR.Text            '/needed for when parameter is written

            UpdateCOMNLOPWR()
            ' ORing in 512 sets that one flag and leaves the other ChangesMade bits as they are,
            ' so repeated edits are harmless.
            ChangesMade = ChangesMade Or 512
            ' Runs after UpdateCOMNLOPWR has written the radio and updated currAlignmentData.
            LoadLowPowerTable()
            Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the text box value when the slider gains focus, so later comparisons
    ''' against OldValue have a starting point.
    ''' </summary>
    Private Sub hsCOMNLOPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsCOMNLOPWR.Enter
        OldValue = rtbCOMNLOPWR.Text
    End Sub

#Disable Warning BC42301 ' XML documentation comment must be the first statement on a line
    ''' <summary>
    ''' Associates text box with slider
    ''' </summary>
    ''' <param name="sender">hsCOMNLOPWR</param>
    Private Sub hsCOMNLOPWR_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsCOMNLOPWR.Scroll
#Enable Warning BC42301 ' XML documentation comment must be the first statement on a line

        If Not rtbCOMNLOPWR.Focused Then rtbCOMNLOPWR.Focus()        '/ So mouse clicks and wheel action cause LostFocus to occur
        ' Scroll also fires for events that leave the value unchanged. Those are skipped, so the
        ' radio is written only on a real change.
        If e.NewValue <> e.OldValue Then                                  '/ otherwise Focus is triggered
            ' Slider units are hundredths, rounded to one decimal for display. For example, 1057
            ' shows as 10.6, so UpdateCOMNLOPWR then writes 1060, not the slider's 1057.
            rtbCOMNLOPWR.Text = Math.Round(CDbl(e.NewValue / 100), 1)
            ' The new text becomes the committed value, so a later revert back to OldValue keeps
            ' what the slider set.
            OldValue = rtbCOMNLOPWR.Text
            rtbCOMNLOPWR.SelectionAlignment = HorizontalAlignment.Center

            '/value is good, write value to radio
            Cursor = Cursors.WaitCursor
            UpdateCOMNLOPWR()
            ChangesMade = ChangesMade Or 512
            LoadLowPowerTable()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Writes the low power value in three forms: two bytes at address 8280, one *18 command for
    ''' each of the indexes 0 to 7, and the byte copies kept in currAlignmentData.
    ''' </summary>
    Private Sub UpdateCOMNLOPWR()

        Dim COMNLOPWR As String
        Dim PWRLCMD As String

        ' The text times 100 becomes four hex digits. For 10.00 that is 1000, or 03E8.
        COMNLOPWR = HexFormat(CInt(rtbCOMNLOPWR.Text * 100), "0000")    '/ LSByte first
        ' The two Mid calls take the last two digits and then the two before them, so the low byte
        ' goes first. 1000 (03E8) is sent as E8 then 03.
        SendCmd("*02" & formattedHexint(8280, 4) & Mid(COMNLOPWR, Len(COMNLOPWR) - 1, 2) & Mid(COMNLOPWR, Len(COMNLOPWR) - 3, 2) & vbCr, Len("*02" & formattedHexint(8280, 4) & Mid(COMNLOPWR, Len(COMNLOPWR) - 1, 2) & Mid(COMNLOPWR, Len(COMNLOPWR) - 3, 2) & vbCr) + 2, 2)    '/ COMNLOPWR

        ' The same value is formatted again here for the per-index commands, with formattedString
        ' in place of HexFormat.
        COMNLOPWR = formattedString(CDbl(rtbCOMNLOPWR.Text) * 100, 4)
        For i As Int16 = 0 To 7
            ' Appends the index as one digit, so the eight commands differ only in their last
            ' character.
            PWRLCMD = "*18" & COMNLOPWR & CStr(i)
            ' The table slot bytes do not depend on i, so all eight PWRL rows get the same pair.
            ' For 1000, column 0 gets E8 (232) and column 1 gets 03 (3).
            SendCmd(PWRLCMD & vbCr, Len(PWRLCMD & vbCr) + 2, 2)

            '/ update local var storage
            '/ convert 3rd and 4th characters to number
            currAlignmentData.PWRL(i, 0) = hex2num(Mid(formattedHexint(CInt(Val(rtbCOMNLOPWR.Text) * 100), 4), 3, 2))
            '/ 1st and 2nd characters to number
            currAlignmentData.PWRL(i, 1) = hex2num(Mid(formattedHexint(CInt(Val(rtbCOMNLOPWR.Text) * 100), 4), 1, 2))
        Next

        ' Example: 10.0 gives temp 1000, so COMNLOPWR(0) = 3 and COMNLOPWR(1) = 232 (3 * 256 + 232
        ' = 1000).
        Dim temp As Integer = 100 * CDbl(Val(rtbCOMNLOPWR.Text))
        ' COMNLOPWR is stored high byte first, the reverse of the PWRL columns, which put the low
        ' byte in column 0.
        currAlignmentData.COMNLOPWR(0) = Int(temp / 256)
        currAlignmentData.COMNLOPWR(1) = temp And &HFF

    End Sub

#End Region

#Region " code for HI PWR "

    ''' <summary>
    ''' Records the committed text on entry so that rtbCOMNHIPWR_Leave can restore it if the user
    ''' leaves without pressing Enter.
    ''' </summary>
    Private Sub rtbCOMNHIPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNHIPWR.Enter
        OldValue = sender.Text
    End Sub

#Disable Warning BC42301 ' XML documentation comment must be the first statement on a line
    ''' <summary>
    ''' Textbox for entering desired power from high power calibration table
    ''' </summary>
    ''' <param name="sender">rtbCOMNHIPWR</param>
    Private Sub rtbCOMNHIPWR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCOMNHIPWR.KeyPress
#Enable Warning BC42301 ' XML documentation comment must be the first statement on a line

        '/validate entry
        If EnterKeypress(rtbCOMNHIPWR, e) And e.KeyChar = vbCr Then

            ' Same commit path as the low power box: it acts only on an accepted Enter, and the
            ' key is cleared here.
            e.KeyChar = Chr(0)              '/ prevent ding sound
            sender.MaxLength = MyLength

            '/set hsCOMNHIPWR value
            hsCOMNHIPWR.Value = CDbl(rtbCOMNHIPWR.Text) * 100

            '/value is good, write value to radio
            Cursor = Cursors.WaitCursor
            ' Updating OldValue before the box loses focus is what stops rtbCOMNHIPWR_Leave from
            ' reverting the value just written.
            OldValue = rtbCOMNHIPWR.Text            '/needed for when parameter is written

            UpdateCOMNHIPWR()
            ChangesMade = ChangesMade Or 512
            LoadHiPowerTable()
            Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Discards any text typed but not committed with Enter or the slider, putting back the last
    ''' committed value.
    ''' </summary>
    Private Sub rtbCOMNHIPWR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNHIPWR.Leave
        If rtbCOMNHIPWR.Text <> OldValue Then rtbCOMNHIPWR.Text = OldValue
        ' Recentres the text, since resetting Text can lose the alignment.
        rtbCOMNHIPWR.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsCOMNHIPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsCOMNHIPWR.Enter
        OldValue = rtbCOMNHIPWR.Text
    End Sub

    ''' <summary>
    ''' Mirrors the low power slider: it focuses the text box, writes only on a changed value, and
    ''' shows NewValue / 100 rounded to one decimal.
    ''' </summary>
    Private Sub hsCOMNHIPWR_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsCOMNHIPWR.Scroll
        If Not rtbCOMNHIPWR.Focused Then rtbCOMNHIPWR.Focus()
        If e.NewValue <> e.OldValue Then
            rtbCOMNHIPWR.Text = Math.Round(CDbl(e.NewValue / 100), 1)
            rtbCOMNHIPWR.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbCOMNHIPWR.Text

            '/value is good, write value to radio
            Cursor = Cursors.WaitCursor
            UpdateCOMNHIPWR()
            ChangesMade = ChangesMade Or 512
            LoadHiPowerTable()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' High power counterpart of UpdateCOMNLOPWR. It uses address 8282, two bytes above the low
    ''' power value, and the *17 command for indexes 0 to 7.
    ''' </summary>
    Private Sub UpdateCOMNHIPWR()

        Dim COMNHIPWR As String
        Dim PWRHCMD As String

        COMNHIPWR = HexFormat(CInt(rtbCOMNHIPWR.Text * 100), "0000")
        ' Low byte is sent first here too. For 25.00 the value is 2500 (09C4), sent as C4 then 09.
        SendCmd("*02" & formattedHexint(8282, 4) & Mid(COMNHIPWR, Len(COMNHIPWR) - 1, 2) & Mid(COMNHIPWR, Len(COMNHIPWR) - 3, 2) & vbCr, 1, 1)    '/ COMNHIPWR

        COMNHIPWR = formattedString(CDbl(rtbCOMNHIPWR.Text) * 100, 4)
        For i As Int16 = 0 To 7
            PWRHCMD = "*17" & COMNHIPWR & CStr(i)
            SendCmd(PWRHCMD & vbCr, 2, 2)

            ' Column 0 takes hex digits 3 and 4 (the low byte) and column 1 takes digits 1 and 2
            ' (the high byte), repeated for all eight indexes.
            currAlignmentData.PWRH(i, 0) = hex2num(Mid(formattedHexint(CInt(Val(rtbCOMNHIPWR.Text) * 100), 4), 3, 2))
            currAlignmentData.PWRH(i, 1) = hex2num(Mid(formattedHexint(CInt(Val(rtbCOMNHIPWR.Text) * 100), 4), 1, 2))
        Next

        ' After the loop, one more *17 command sends the value with no index digit.
        PWRHCMD = "*17" & COMNHIPWR & vbCr
        SendCmd(PWRHCMD, 2, 2)

        Dim temp As Integer = 100 * CDbl(Val(rtbCOMNHIPWR.Text))
        currAlignmentData.COMNHIPWR(1) = temp And &HFF
        ' Int(temp / 256) gives the high byte. For 2500 it is 9, and temp And &HFF gives 196.
        currAlignmentData.COMNHIPWR(0) = Int(temp / 256)

    End Sub


#End Region

#Region " Other code "

    ''' <summary>
    ''' Saves the sender's text as OldValue when it gains focus. The sender is a late-bound Object,
    ''' so .Text is resolved at run time.
    ''' </summary>
    Private Sub rtbPWRLCh_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        OldValue = sender.Text
    End Sub

#End Region

End Class
