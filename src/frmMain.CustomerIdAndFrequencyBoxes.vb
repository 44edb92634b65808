' Keeps the radio's customer ID, the eight channel frequency boxes and the per-channel check boxes
' for channels 1 to 4 in step with both RadioData and the connected radio. The customer ID is
' committed only when Enter is pressed: the text is cut to 35 characters, stored in
' RadioData.ProductID.CustomerIDNum, turned into hex and sent with SendCmd, and leaving the box
' restores the last committed value. Each frequency box records ChanIndex and its starting text in
' OldValue on Enter, then passes keys to EnterFreq and focus loss to rtb_Leave. OldValue is
' form-level state written by the customer ID KeyPress handler and by every frequency Enter
' handler. Each check box click sets or clears its own bit in a per-channel RadioData.ANALOGPrefs
' byte, then rebuilds that channel's whole flag byte and writes it to the radio.
Option Explicit On
Imports SYRIREN.types.RadioData

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Filters keys for the customer ID box; only Enter changes RadioData and talks to the radio,
    ''' while other allowed keys just reach the box.
    ''' </summary>
    Private Sub rtbCustID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles rtbCustID.KeyPress
        ' KeyAscii is a working copy of the key; setting it to 0 is what later turns into a
        ' swallowed key.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Backspace is always let through so a full box can still be edited, and Enter so a full
        ' box can still be committed. Every other key is dropped once the length reaches 36.
        If Len(rtbCustID.Text) < 36 Or KeyAscii = 8 Or KeyAscii = 13 Then
            ' Keys other than 8 and 13 match no case, so under the length limit they pass through
            ' unchanged.
            Select Case KeyAscii
                Case 8
                    'Do nothing
                Case 13
                    ' OldValue is what rtbCustID_Leave restores, so only text committed with Enter
                    ' survives leaving the box.
                    OldValue = Microsoft.VisualBasic.Left(rtbCustID.Text, 35)
                    ' Handled and Chr(0) stop the Enter from being inserted into the box as a line
                    ' break.
                    eventArgs.Handled = True
                    eventArgs.KeyChar = Chr(0)
                    ' MaxLength is set late-bound through eventSender, which is rtbCustID here, so
                    ' it depends on Option Strict staying off.
                    eventSender.MaxLength = MyLength  'THIS IS WHAT WORKED!!!  29 Sep 2011
                    KeyAscii = 0
                    ' Sets bit &H1000 of ChangesMade; because it is set just before, the test
                    ' below always passes on Enter.
                    ChangesMade = ChangesMade Or &H1000
                    ' The 36-key limit lets typing reach 36 characters, so this can drop one; a
                    ' 36-character entry keeps its first 35.
                    rtbCustID.Text = Microsoft.VisualBasic.Left(rtbCustID.Text, 35)
                    RadioData.ProductID.CustomerIDNum = rtbCustID.Text
                    If (ChangesMade And &H1000) = &H1000 Then
                        Dim HexString As String = ""
                        ' Always covers 35 positions, padding with "00" past the end of the ID, so
                        ' a short ID still fills the whole field. For "AB", positions 1 and 2 give
                        ' "41" and "42" and the other 33 give "00".
                        For i As Integer = 0 To 34
                            If (i + 1 <= Len(RadioData.ProductID.CustomerIDNum)) And (Len(RadioData.ProductID.CustomerIDNum) <> 0) Then
                                HexString = HexString & Hex(Asc(Mid(RadioData.ProductID.CustomerIDNum, i + 1, 1)))
                            Else
                                HexString = HexString & "00"
                            End If
                        Next
                        ' The command is "*02", the 4-wide result of formattedHexint(7476, 4), the
                        ' hex text and a carriage return.
                        Dim myCMD As String = "*02" & formattedHexint(7476, 4) & HexString & vbCr
                        SendCmd(myCMD, 73, 3)
                        ' Puts the cursor back to the default after the send.
                        Me.Cursor = Cursors.Default
                    End If
            End Select
        Else
            ' Any key other than backspace or Enter is zeroed once the text is 36 or more
            ' characters long.
            KeyAscii = 0
        End If
        '____________ override above if not valid __________
        RadioData.ProductID.CustomerIDNum = rtbCustID.Text
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Undoes any edit not committed with Enter by putting back OldValue, and makes RadioData match
    ''' it either way.
    ''' </summary>
    Private Sub rtbCustID_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbCustID.Leave
        If Not (OldValue = sender.Text) Then
            sender.Text = OldValue
        End If
        RadioData.ProductID.CustomerIDNum = OldValue
    End Sub

    ''' <summary>
    ''' Each frequency box Enter handler records its channel (1 to 8) in ChanIndex and saves its
    ''' starting text in OldValue before EnterFreq or rtb_Leave run.
    ''' </summary>
    Private Sub rtbTXFreq_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_1.Enter
        ChanIndex = 1
        OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' TX boxes pass -1 as the second argument to EnterFreq and RX boxes pass 0; that argument is
    ''' the only difference between the two KeyPress kinds.
    ''' </summary>
    Private Sub rtbTXFreq_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_1.KeyPress
        EnterFreq(e, -1, sender)
        ' Centers the box's text again after EnterFreq has handled the key.
        rtbTXFreq_1.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' Leave handling is shared through rtb_Leave for all sixteen boxes.
    ''' </summary>
    Private Sub rtbTXFreq_1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_1.Leave
        rtb_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' Same as the TX box of channel 1 except for the 0 passed to EnterFreq.
    ''' </summary>
    Private Sub rtbRXFreq_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_1.Enter
        ChanIndex = 1
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_1.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_1.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_1.Leave
        rtb_Leave(sender, e)
    End Sub


    ''' <summary>
    ''' Channel 2 uses the same Enter, KeyPress and Leave pattern, with ChanIndex 2.
    ''' </summary>
    Private Sub rtbTXFreq_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_2.Enter
        ChanIndex = 2
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_2.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_2.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_2.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_2.Enter
        ChanIndex = 2
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_2.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_2.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_2.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbTXFreq_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_3.Enter
        ChanIndex = 3
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_3.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_3.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_3.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_3.Enter
        ChanIndex = 3
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_3.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_3.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_3.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbTXFreq_4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_4.Enter
        ChanIndex = 4
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_4.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_4.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_4.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_4.Enter
        ChanIndex = 4
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_4.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_4.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_4.Leave
        rtb_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' Channel 5 follows the same pattern; only ChanIndex changes from one channel to the next.
    ''' </summary>
    Private Sub rtbTXFreq_5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_5.Enter
        ChanIndex = 5
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_5.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_5.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_5.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_5.Enter
        ChanIndex = 5
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_5.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_5.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_5.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbTXFreq_6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_6.Enter
        ChanIndex = 6
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_6.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_6.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_6.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_6.Enter
        ChanIndex = 6
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_6.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_6.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_6.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbTXFreq_7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_7.Enter
        ChanIndex = 7
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_7.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_7.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_7.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_7.Enter
        ChanIndex = 7
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_7.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_7.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_7.Leave
        rtb_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' Channel 8 is the last pair of boxes, with ChanIndex 8.
    ''' </summary>
    Private Sub rtbTXFreq_8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_8.Enter
        ChanIndex = 8
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXFreq_8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_8.KeyPress
        EnterFreq(e, -1, sender)
        rtbTXFreq_8.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbTXFreq_8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq_8.Leave
        rtb_Leave(sender, e)
    End Sub

    Private Sub rtbRXFreq_8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_8.Enter
        ChanIndex = 8
        OldValue = sender.Text
    End Sub
    Private Sub rtbRXFreq_8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_8.KeyPress
        EnterFreq(e, 0, sender)
        rtbRXFreq_8.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRXFreq_8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXFreq_8.Leave
        rtb_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds channel 1's flag byte from the check boxes and writes it to the radio in one
    ''' command.
    ''' </summary>
    Private Sub Save_Ch1_checkboxes()

        ' LoadingFormData stops sends while the form is being filled from RadioData.
        If LoadingFormData Then Exit Sub

        ' The byte is built from scratch each time, so its bits come only from the tests below and
        ' not from the ANALOGPrefs bytes the click handlers update.
        Dim myValue As Integer = 0

        ' Bit 64 comes from RadioData rather than a check box; index 0 belongs to channel 1. Bits
        ' 8 and 1 are never set here.
        If RadioData.ANALOGPrefs.btNXDNorANALOG(0) Then
            myValue = myValue + 64
        End If
        ' Bits 32, 16, 4 and 2 match the masks the click handlers use on btTx300HzHPF, bt300HzHPF,
        ' btTxBCL and btTxCTT.
        If chkTx300HzHPF_CH1.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 32
        End If
        If chk300HzHPF_CH1.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 16
        End If
        If chkBCLTxInhibitCH1.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 4
        End If
        If chkTxClearToTalkEnaCH1.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 2
        End If
        ' Example: with btNXDNorANALOG(0) true and only the BCL box checked, myValue is 64 + 4 =
        ' 68 (hex 44), sent as the value for 8404.
        Dim myCmd As String = "*02" & formattedHexint(8404, 4) & formattedHex(myValue, 2) & vbCr
        SendCmd(myCmd, 10, 1)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so setting Checked in code does not run it; by
    ''' the time Click fires, CheckState already holds the new state.
    ''' </summary>
    Private Sub chkTxClearToTalkEnaCH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH1.Click
        If chkTxClearToTalkEnaCH1.CheckState = CheckState.Checked Then
            ' Or &H2 sets bit 1 and And &HFD clears only that bit, leaving the other flags in
            ' btTxCTT(0) alone.
            RadioData.ANALOGPrefs.btTxCTT(0) = RadioData.ANALOGPrefs.btTxCTT(0) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(0) = RadioData.ANALOGPrefs.btTxCTT(0) And &HFD
        End If
        ' Runs after the RadioData update; the byte sent is rebuilt from the check boxes
        ' themselves.
        Save_Ch1_checkboxes()
    End Sub

    Private Sub chkBCLTxInhibitCH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH1.Click
        If chkBCLTxInhibitCH1.CheckState = CheckState.Checked Then
            ' &H4 and &HFB set and clear bit 2 of btTxBCL(0), the same bit Save_Ch1_checkboxes
            ' adds as 4.
            RadioData.ANALOGPrefs.btTxBCL(0) = RadioData.ANALOGPrefs.btTxBCL(0) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(0) = RadioData.ANALOGPrefs.btTxBCL(0) And &HFB
        End If
        Save_Ch1_checkboxes()
    End Sub

    Private Sub chk300HzHPF_CH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH1.Click
        If chk300HzHPF_CH1.CheckState = CheckState.Checked Then
            ' &H10 and &HEF set and clear bit 4, which is the 16 in the sent byte.
            RadioData.ANALOGPrefs.bt300HzHPF(0) = RadioData.ANALOGPrefs.bt300HzHPF(0) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(0) = RadioData.ANALOGPrefs.bt300HzHPF(0) And &HEF
        End If
        Save_Ch1_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_CH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH1.Click
        If chkTx300HzHPF_CH1.CheckState = CheckState.Checked Then
            ' &H20 and &HDF set and clear bit 5, which is the 32 in the sent byte.
            RadioData.ANALOGPrefs.btTx300HzHPF(0) = RadioData.ANALOGPrefs.btTx300HzHPF(0) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(0) = RadioData.ANALOGPrefs.btTx300HzHPF(0) And &HDF
        End If
        Save_Ch1_checkboxes()
    End Sub

    ''' <summary>
    ''' Same layout as channel 1, using array index 1 and the check boxes ending in CH2.
    ''' </summary>
    Private Sub Save_ch2_checkboxes()

        If LoadingFormData Then Exit Sub

        Dim myValue As Integer = 0

        If RadioData.ANALOGPrefs.btNXDNorANALOG(1) Then
            myValue = myValue + 64
        End If
        If chkTx300HzHPF_CH2.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 32
        End If
        If chk300HzHPF_CH2.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 16
        End If
        If chkBCLTxInhibitCH2.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 4
        End If
        If chkTxClearToTalkEnaCH2.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 2
        End If
        ' Channel addresses are 8 apart: 8404, 8412, 8420 and 8428 for channels 1 to 4.
        Dim myCmd As String = "*02" & formattedHexint(8412, 4) & formattedHex(myValue, 2) & vbCr
        SendCmd(myCmd, 10, 1)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each channel 2 handler updates index 1 of its ANALOGPrefs array, then calls
    ''' Save_ch2_checkboxes.
    ''' </summary>
    Private Sub chkTxClearToTalkEnaCH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH2.Click
        If chkTxClearToTalkEnaCH2.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(1) = RadioData.ANALOGPrefs.btTxCTT(1) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(1) = RadioData.ANALOGPrefs.btTxCTT(1) And &HFD
        End If
        Save_ch2_checkboxes()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles chkBCLTxInhibitCH2 and updates btTxBCL(1).
    ''' </summary>
    Private Sub chkQCLTxInhibitCH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH2.Click
        If chkBCLTxInhibitCH2.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(1) = RadioData.ANALOGPrefs.btTxBCL(1) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(1) = RadioData.ANALOGPrefs.btTxBCL(1) And &HFB
        End If
        Save_ch2_checkboxes()
    End Sub

    Private Sub chk300HzHPF_CH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH2.Click
        If chk300HzHPF_CH2.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(1) = RadioData.ANALOGPrefs.bt300HzHPF(1) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(1) = RadioData.ANALOGPrefs.bt300HzHPF(1) And &HEF
        End If
        Save_ch2_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_CH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH2.Click
        If chkTx300HzHPF_CH2.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(1) = RadioData.ANALOGPrefs.btTx300HzHPF(1) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(1) = RadioData.ANALOGPrefs.btTx300HzHPF(1) And &HDF
        End If
        Save_ch2_checkboxes()
    End Sub

    ''' <summary>
    ''' Channel 3 uses array index 2 and address 8420.
    ''' </summary>
    Private Sub Save_ch3_checkboxes()

        If LoadingFormData Then Exit Sub

        Dim myValue As Integer = 0

        If RadioData.ANALOGPrefs.btNXDNorANALOG(2) Then
            myValue = myValue + 64
        End If
        If chkTx300HzHPF_CH3.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 32
        End If
        If chk300HzHPF_CH3.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 16
        End If
        If chkBCLTxInhibitCH3.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 4
        End If
        If chkTxClearToTalkEnaCH3.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 2
        End If
        Dim myCmd As String = "*02" & formattedHexint(8420, 4) & formattedHex(myValue, 2) & vbCr
        SendCmd(myCmd, 10, 1)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Channel 3 handlers use index 2 with the same masks as channel 1.
    ''' </summary>
    Private Sub chkTxClearToTalkEnaCH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH3.Click
        If chkTxClearToTalkEnaCH3.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(2) = RadioData.ANALOGPrefs.btTxCTT(2) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(2) = RadioData.ANALOGPrefs.btTxCTT(2) And &HFD
        End If
        Save_ch3_checkboxes()
    End Sub

    ''' <summary>
    ''' Handles chkBCLTxInhibitCH3 and updates btTxBCL(2).
    ''' </summary>
    Private Sub chkQCLTxInhibitCH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH3.Click
        If chkBCLTxInhibitCH3.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(2) = RadioData.ANALOGPrefs.btTxBCL(2) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(2) = RadioData.ANALOGPrefs.btTxBCL(2) And &HFB
        End If
        Save_ch3_checkboxes()
    End Sub

    Private Sub chk300HzHPF_CH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH3.Click
        If chk300HzHPF_CH3.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(2) = RadioData.ANALOGPrefs.bt300HzHPF(2) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(2) = RadioData.ANALOGPrefs.bt300HzHPF(2) And &HEF
        End If
        Save_ch3_checkboxes()
    End Sub

    Private Sub chkTx300HzHPF_CH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH3.Click
        If chkTx300HzHPF_CH3.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(2) = RadioData.ANALOGPrefs.btTx300HzHPF(2) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(2) = RadioData.ANALOGPrefs.btTx300HzHPF(2) And &HDF
        End If
        Save_ch3_checkboxes()
    End Sub


    ''' <summary>
    ''' Channel 4 uses array index 3, and its address 8428 is 8404 + 3 × 8.
    ''' </summary>
    Private Sub Save_ch4_checkboxes()
        If LoadingFormData Then Exit Sub

        Dim myValue As Integer = 0

        If RadioData.ANALOGPrefs.btNXDNorANALOG(3) Then
            myValue = myValue + 64
        End If
        If chkTx300HzHPF_CH4.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 32
        End If
        If chk300HzHPF_CH4.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 16
        End If
        If chkBCLTxInhibitCH4.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 4
        End If
        If chkTxClearToTalkEnaCH4.CheckState = System.Windows.Forms.CheckState.Checked Then
            myValue = myValue + 2
        End If
        Dim myCmd As String = "*02" & formattedHexint(8428, 4) & formattedHex(myValue, 2) & vbCr
        SendCmd(myCmd, 10, 1)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Channel 4 handlers use index 3; with LoadingFormData set they still update RadioData but
    ''' send nothing.
    ''' </summary>
    Private Sub chkTxClearToTalkEnaCH4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxClearToTalkEnaCH4.Click
        If chkTxClearToTalkEnaCH4.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxCTT(3) = RadioData.ANALOGPrefs.btTxCTT(3) Or &H2
        Else
            RadioData.ANALOGPrefs.btTxCTT(3) = RadioData.ANALOGPrefs.btTxCTT(3) And &HFD
        End If
        Save_ch4_checkboxes()
    End Sub

    ''' <summary>
    ''' Handles chkBCLTxInhibitCH4 and updates btTxBCL(3) before the channel 4 byte is rebuilt.
    ''' </summary>
    Private Sub chkQCLTxInhibitCH4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBCLTxInhibitCH4.Click
        If chkBCLTxInhibitCH4.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTxBCL(3) = RadioData.ANALOGPrefs.btTxBCL(3) Or &H4
        Else
            RadioData.ANALOGPrefs.btTxBCL(3) = RadioData.ANALOGPrefs.btTxBCL(3) And &HFB
        End If
        Save_ch4_checkboxes()
    End Sub

    Private Sub chk300HzHPF_CH4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk300HzHPF_CH4.Click
        If chk300HzHPF_CH4.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.bt300HzHPF(3) = RadioData.ANALOGPrefs.bt300HzHPF(3) Or &H10
        Else
            RadioData.ANALOGPrefs.bt300HzHPF(3) = RadioData.ANALOGPrefs.bt300HzHPF(3) And &HEF
        End If
        Save_ch4_checkboxes()
    End Sub

    ''' <summary>
    ''' Last channel 4 handler; a new flag needs a matching mask here and a matching term in
    ''' Save_ch4_checkboxes.
    ''' </summary>
    Private Sub chkTx300HzHPF_CH4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTx300HzHPF_CH4.Click
        If chkTx300HzHPF_CH4.CheckState = CheckState.Checked Then
            RadioData.ANALOGPrefs.btTx300HzHPF(3) = RadioData.ANALOGPrefs.btTx300HzHPF(3) Or &H20
        Else
            RadioData.ANALOGPrefs.btTx300HzHPF(3) = RadioData.ANALOGPrefs.btTx300HzHPF(3) And &HDF
        End If
        ' Sends all channel 4 flags again, not just the one that changed.
        Save_ch4_checkboxes()
    End Sub


End Class
