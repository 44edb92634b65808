' Lets the user edit per-channel low and high output power levels and eight receive RAN values on
' the main form, and pushes each accepted entry to the device. Each KeyPress handler acts when
' Enter is pressed. It range-checks the box through Range.CompareMinMaxRTB, restores OldValue on
' failure, or on success sends a "*" command through SendCmd and sets a bit in ChangesMade. Power
' levels are also stored as two bytes in currAlignmentData. OldValue and MyLength are shared by
' all these boxes, so OldValue must be set when a box gains focus for a restore to bring back that
' box's own value.
Imports System.Runtime.InteropServices
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub rtbPWRLCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        rtbPWRLCh1.KeyPress, rtbPWRLCh2.KeyPress, rtbPWRLCh3.KeyPress, rtbPWRLCh4.KeyPress, rtbPWRLCh5.KeyPress,
        rtbPWRLCh6.KeyPress, rtbPWRLCh7.KeyPress, rtbPWRLCh8.KeyPress

        ' Maps the box name to a channel index from 0 to 7; a name that matches none leaves index
        ' 0.
        Dim ChanInx As Integer = 0
        If sender.name = "rtbPWRLCh1" Then ChanInx = 0
        If sender.name = "rtbPWRLCh2" Then ChanInx = 1
        If sender.name = "rtbPWRLCh3" Then ChanInx = 2
        If sender.name = "rtbPWRLCh4" Then ChanInx = 3
        If sender.name = "rtbPWRLCh5" Then ChanInx = 4
        If sender.name = "rtbPWRLCh6" Then ChanInx = 5
        If sender.name = "rtbPWRLCh7" Then ChanInx = 6
        If sender.name = "rtbPWRLCh8" Then ChanInx = 7

        'Send Power Reference Message to Control Handler

        If e.KeyChar = ChrW(Keys.Enter) Then
            e.KeyChar = ChrW(0)
            Dim M As Double
            Dim N As Integer

            ' Val reads the leading number and ignores trailing text, so "12.5dB" gives 12.5 and
            ' "abc" gives 0; writing M back puts that normalised number in the box before the
            ' range check.
            M = Val(sender.Text)

            sender.Text = M

            ' A failed check restores the last accepted text and selects it so the user can
            ' retype.
            If Not Range.CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.MaxLength = MyLength
                sender.Focus()
                sender.Select(0, sender.Text.Length)
            Else
                OldValue = sender.Text
                ' The level is sent times 100 after "*18", followed by the channel digit; LTrim
                ' removes the leading space that Str adds to non-negative numbers.
                SendCmd("*18" & formattedString(CStr(sender.Text * 100), 4) & LTrim(Str(ChanInx)) & vbCr, 1, 1)
                ChangesMade = (ChangesMade Or 512)

                ' Assigning to an Integer rounds the scaled value, so 12.5 becomes N = 1250.
                N = (100 * M)     'Strip out decimal point from output power level
                ' Splits N into high and low bytes: 1250 / 256 gives 4, and 1250 And 255 gives
                ' 226, because 4 × 256 + 226 = 1250.
                currAlignmentData.PWRL(ChanInx, 1) = Int(N / 256)
                currAlignmentData.PWRL(ChanInx, 0) = Int(N And 255)
                Me.Cursor = Cursors.Default

            End If

        End If

        ' Runs on every keystroke, not only Enter, so typed text stays centred.
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub rtbPWRHCh_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saves the text on entry so a failed range check can put it back.
        OldValue = sender.Text
    End Sub

    Private Sub rtbPWRHCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
         rtbPWRHCh1.KeyPress, rtbPWRHCh2.KeyPress, rtbPWRHCh3.KeyPress, rtbPWRHCh4.KeyPress, rtbPWRHCh5.KeyPress,
         rtbPWRHCh6.KeyPress, rtbPWRHCh7.KeyPress, rtbPWRHCh8.KeyPress

        Dim ChanInx As Integer = 0
        If sender.name = "rtbPWRHCh1" Then ChanInx = 0
        If sender.name = "rtbPWRHCh2" Then ChanInx = 1
        If sender.name = "rtbPWRHCh3" Then ChanInx = 2
        If sender.name = "rtbPWRHCh4" Then ChanInx = 3
        If sender.name = "rtbPWRHCh5" Then ChanInx = 4
        If sender.name = "rtbPWRHCh6" Then ChanInx = 5
        If sender.name = "rtbPWRHCh7" Then ChanInx = 6
        If sender.name = "rtbPWRHCh8" Then ChanInx = 7
        'Send Power Reference Message to Control Handler

        If e.KeyChar = ChrW(Keys.Enter) Then
            e.KeyChar = ChrW(0)
            Dim M As Double
            Dim N As Integer
            M = Val(sender.Text)


            sender.Text = M

            If Not Range.CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.MaxLength = MyLength
                sender.Focus()
                sender.Select(0, sender.Text.Length)
            Else
                OldValue = sender.Text
                ' Same flow as the low-power handler, but the command prefix is "*17" and the
                ' bytes go to PWRH.
                SendCmd("*17" & formattedString(CStr(sender.Text * 100), 4) & LTrim(Str(ChanInx)) & vbCr, 1, 1)
                ChangesMade = (ChangesMade Or 512)

                N = (100 * M)     'Strip out decimal point from output power level
                currAlignmentData.PWRH(ChanInx, 1) = Int(N / 256)
                currAlignmentData.PWRH(ChanInx, 0) = Int(N And 255)
                Me.Cursor = Cursors.Default

            End If

        End If

        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub rtb_Rx_RAN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
     rtbRX_RAN_1.KeyPress, rtbRX_RAN_2.KeyPress, rtbRX_RAN_3.KeyPress, rtbRX_RAN_4.KeyPress, rtbRX_RAN_5.KeyPress, rtbRX_RAN_6.KeyPress,
         rtbRX_RAN_7.KeyPress, rtbRX_RAN_8.KeyPress

        Dim addr As Integer
        ' Spaces are discarded before any other test.
        If e.KeyChar = " "c Then
            e.KeyChar = ChrW(0)
            Exit Sub
        End If

        If e.KeyChar = ChrW(Keys.Escape) Then
            'ESC Key Pressed Restore Original Text Value
            e.KeyChar = ChrW(0)
            sender.Text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
            ' Backspace passes through untouched so editing works normally.
            Exit Sub
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.KeyChar = ChrW(0)
            Dim tempValue As Integer
            sender.MaxLength = MyLength
            If Not Range.CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
            Else
                ' Converting through an Integer strips leading zeros, so "007" is stored and shown
                ' as "7".
                tempValue = sender.Text
                sender.Text = CStr(tempValue)
                'Store Original Text Value
                OldValue = sender.text
                'Send out NXDN RXRAN received RAN (system access)
                sender.SelectionAlignment = HorizontalAlignment.Center
                Me.Cursor = Cursors.WaitCursor
                ' Each box writes its own RXRAN slot; addresses step by 8 per channel, from 8340
                ' for box 1 up to 8396 for box 8.
                Select Case sender.name
                    Case "rtbRX_RAN_1"
                        addr = 8340
                        RadioData.NXDNPrefs.RXRAN(0) = sender.Text
                    Case "rtbRX_RAN_2"
                        addr = 8348
                        RadioData.NXDNPrefs.RXRAN(1) = sender.Text
                    Case "rtbRX_RAN_3"
                        addr = 8356
                        RadioData.NXDNPrefs.RXRAN(2) = sender.Text
                    Case "rtbRX_RAN_4"
                        addr = 8364
                        RadioData.NXDNPrefs.RXRAN(3) = sender.Text
                    Case "rtbRX_RAN_5"
                        addr = 8372
                        RadioData.NXDNPrefs.RXRAN(4) = sender.Text
                    Case "rtbRX_RAN_6"
                        addr = 8380
                        RadioData.NXDNPrefs.RXRAN(5) = sender.Text
                    Case "rtbRX_RAN_7"
                        addr = 8388
                        RadioData.NXDNPrefs.RXRAN(6) = sender.Text
                    Case "rtbRX_RAN_8"
                        addr = 8396
                        RadioData.NXDNPrefs.RXRAN(7) = sender.Text
                End Select
                ' CByte raises an OverflowException for text outside 0 to 255.
                SendCmd("*02" & formattedHexint(addr, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 10, 1)
                Me.Cursor = Cursors.Default
                ChangesMade = (ChangesMade Or 2048)
            End If
            ' If the box ends up empty after Enter, the earlier value is put back and focus
            ' returns to the box.
            If sender.text = "" And OldValue <> "" Then
                sender.Text = OldValue
                sender.focus()
            End If
        ElseIf Char.IsDigit(e.KeyChar) Then
            sender.SelectionAlignment = HorizontalAlignment.Center
        Else
            ' Any other key, such as a letter or a decimal point, is rejected, so only digits can
            ' be typed.
            e.Handled = True
        End If

    End Sub

End Class
