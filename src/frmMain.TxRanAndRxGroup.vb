Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' --------------------------------------------------------------------------------
    ' Base Settings Tab Methods
    '

#Region "Base Settings Tab"

    ' Key press check from text box
    Private Sub rtb_Tx_RAN_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTX_RAN_1.KeyPress, rtbTX_RAN_2.KeyPress, rtbTX_RAN_3.KeyPress, rtbTX_RAN_4.KeyPress, rtbTX_RAN_5.KeyPress, rtbTX_RAN_6.KeyPress, rtbTX_RAN_7.KeyPress, rtbTX_RAN_8.KeyPress
        Dim MySender As String = sender.name        ' Used to fetch the name of the calling text box
        Dim ValToSend As Integer
        Dim TXRANAddress As Integer

        ' Spaces are dropped, so only digits and editing keys reach the text.
        If e.KeyChar = " "c Then
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(27) Then
            ' Escape undoes typing without writing anything to the radio.
            e.KeyChar = ""

            ' Go back to original value based on Escape key
            sender.Text = OldValue

            ' Set the alignment back 
            sender.SelectionAlignment = HorizontalAlignment.Center

        ElseIf e.KeyChar = Chr(Keys.Back) Then
            ' Backspace key

        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ""

            ' This is Enter key Use the text box value 
            ' Since Max value can be more than 2 digits, use this to setup the length.
            sender.MaxLength = MyLength

            ' When the check fails, nothing is stored or sent, and the box goes back to OldValue.
            If Not CompareMinMaxRTB(sender) Then
                ' This means the value was a no-no so reset back to old value 
                sender.Text = OldValue  ' set back to old value

                ' Focus and SelectAll let the next keystrokes replace the rejected entry.
                sender.Focus()

                ' Set the alignment 
                sender.SelectionAlignment = HorizontalAlignment.Center

                ' Select all items 
                sender.SelectAll()
            Else
                ' If Valid value, simply send the value out
                ValToSend = sender.Text     ' Get value from text box
                ' Round-tripping through an Integer makes the text, the stored array value and the
                ' value sent all read the same number.
                sender.Text = CStr(ValToSend)

                ' Now update the old value.
                OldValue = sender.text      ' So typing the Escape key will set back to this value.

                ' Set the alignment 
                sender.SelectionAlignment = HorizontalAlignment.Center

                ' Change cursor to busy
                Cursor = Cursors.WaitCursor


                ' Based on the name, set the TXRANAddress & the array to write to
                Select Case MySender
                    ' These Case strings must match the designer names of the text boxes exactly,
                    ' or no address or array entry is chosen.
                    Case "rtbTX_RAN_1"
                        ' TX RAN addresses step by 8 per slot: slot n is &H2095 + 8 * (n - 1), so
                        ' slot 3 is &H20A5. Each RAN sits 7 bytes past the same slot's RX group
                        ' address.
                        TXRANAddress = &H2095
                        ' The array index is the slot number minus one.
                        RadioData.NXDNPrefs.TXRAN(0) = sender.Text

                    Case "rtbTX_RAN_2"
                        TXRANAddress = &H209D
                        RadioData.NXDNPrefs.TXRAN(1) = sender.Text

                    Case "rtbTX_RAN_3"
                        TXRANAddress = &H20A5
                        RadioData.NXDNPrefs.TXRAN(2) = sender.Text

                    Case "rtbTX_RAN_4"
                        TXRANAddress = &H20AD
                        RadioData.NXDNPrefs.TXRAN(3) = sender.Text

                    Case "rtbTX_RAN_5"
                        TXRANAddress = &H20B5
                        RadioData.NXDNPrefs.TXRAN(4) = sender.Text

                    Case "rtbTX_RAN_6"
                        TXRANAddress = &H20BD
                        RadioData.NXDNPrefs.TXRAN(5) = sender.Text

                    Case "rtbTX_RAN_7"
                        TXRANAddress = &H20C5
                        RadioData.NXDNPrefs.TXRAN(6) = sender.Text

                    Case "rtbTX_RAN_8"
                        TXRANAddress = &H20CD
                        RadioData.NXDNPrefs.TXRAN(7) = sender.Text
                End Select

                ' Value is between the range
                SendCmd("*02" + formattedHexint(TXRANAddress, 4) + formattedHex(sender.Text, 2) + vbCr, 10, 1)

                ' Done, change cursor back to normal
                Cursor = Cursors.Default

                ' Mark it changed 
                ChangesMade = ChangesMade Or DataChanged.NXDNGroupSettings
            End If

            ' This runs after both the rejected and accepted paths, so a box is never left empty
            ' while a previous value exists.
            If ((sender.Text = "") And (OldValue <> "")) Then
                ' If You put a "c"(ClearMe) then a Carriage return, it will give an error, so this protects it.
                sender.Text = OldValue
                sender.focus()
            End If

        ElseIf Char.IsDigit(e.KeyChar) Then
            ' Set the align
            sender.SelectionAlignment = HorizontalAlignment.Center
        Else
            ' Ignore the char
            e.Handled = True
            Exit Sub
        End If

    End Sub


    ' Key press check from text box
    Private Sub rtbRX_Group_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRX_Group_1.KeyPress, rtbRX_Group_2.KeyPress, rtbRX_Group_3.KeyPress, rtbRX_Group_4.KeyPress, rtbRX_Group_5.KeyPress, rtbRX_Group_6.KeyPress, rtbRX_Group_7.KeyPress, rtbRX_Group_8.KeyPress
        Dim ValToSend As Integer
        Dim RXGroupVoiceAddress As Integer
        ' Holds the address of the high byte, one above the slot's base address.
        Dim TempRXData As Integer

        ' Spaces are dropped, so only digits and editing keys reach the text.
        If e.KeyChar = " "c Then
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(27) Then
            ' Escape undoes typing without writing anything to the radio.
            e.KeyChar = ""

            ' Go back to original value based on Escape key
            sender.Text = OldValue

            ' Set the alignment back 
            sender.SelectionAlignment = HorizontalAlignment.Center

        ElseIf e.KeyChar = Chr(Keys.Back) Then
            ' Backspace key

        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ""

            ' This is Enter key Use the text box value 
            ' Since Max value can be more than 2 digits, use this to setup the length.
            sender.MaxLength = MyLength

            ' When the check fails, nothing is stored or sent, and the box goes back to OldValue.
            If Not CompareMinMaxRTB(sender) Then
                ' This means the value was a no-no so reset back to old value 
                sender.Text = OldValue  ' set back to old value

                ' Focus and SelectAll let the next keystrokes replace the rejected entry.
                sender.Focus()

                ' Set the alignment 
                sender.SelectionAlignment = HorizontalAlignment.Center

                ' Select all items 
                sender.SelectAll()
            Else
                ' If Valid value, simply send the value out
                ValToSend = sender.Text     ' Get value from text box
                sender.Text = CStr(ValToSend)

                ' Now update the old value.
                OldValue = sender.text      ' So typing the Escape key will set back to this value.

                ' Set the alignment 
                sender.SelectionAlignment = HorizontalAlignment.Center

                ' Change cursor to busy
                Cursor = Cursors.WaitCursor

                ' Based on the name, set the RXGroupVoiceAddress & the array to write to
                Select Case sender.name
                    Case "rtbRX_Group_1"
                        ' Group addresses step by 8 per slot: slot n is &H208E + 8 * (n - 1), so
                        ' slot 3 is &H208E + 16 = &H209E.
                        RXGroupVoiceAddress = &H208E
                        ' The array index is the slot number minus one.
                        RadioData.NXDNPrefs.RXGroupVoice(0) = sender.Text
                    Case "rtbRX_Group_2"
                        RXGroupVoiceAddress = &H2096
                        RadioData.NXDNPrefs.RXGroupVoice(1) = sender.Text
                    Case "rtbRX_Group_3"
                        RXGroupVoiceAddress = &H209E
                        RadioData.NXDNPrefs.RXGroupVoice(2) = sender.Text
                    Case "rtbRX_Group_4"
                        RXGroupVoiceAddress = &H20A6
                        RadioData.NXDNPrefs.RXGroupVoice(3) = sender.Text
                    Case "rtbRX_Group_5"
                        RXGroupVoiceAddress = &H20AE
                        RadioData.NXDNPrefs.RXGroupVoice(4) = sender.Text
                    Case "rtbRX_Group_6"
                        RXGroupVoiceAddress = &H20B6
                        RadioData.NXDNPrefs.RXGroupVoice(5) = sender.Text
                    Case "rtbRX_Group_7"
                        RXGroupVoiceAddress = &H20BE
                        RadioData.NXDNPrefs.RXGroupVoice(6) = sender.Text
                    Case "rtbRX_Group_8"
                        RXGroupVoiceAddress = &H20C6
                        RadioData.NXDNPrefs.RXGroupVoice(7) = sender.Text
                End Select


                ' Send all the values
                TempRXData = RXGroupVoiceAddress + 1

                ' The group number takes two bytes, and the high byte goes to the address one
                ' above the slot's base address. Example: 1000 gives Int(1000 / 256) = 3 here and
                ' 1000 And &HFF = 232 on the next line.
                SendCmd("*02" + formattedHexint(TempRXData, 4) + formattedHex(Int(sender.Text / 256), 2) + vbCr, 10, 1)
                ' The low byte goes to the slot's base address. Both writes are needed; a value
                ' over 255 sent only here would lose its upper part.
                SendCmd("*02" + formattedHexint(RXGroupVoiceAddress, 4) + formattedHex(sender.Text And &HFF, 2) + vbCr, 10, 1)

                ' Done, change cursor back to normal
                Cursor = Cursors.Default

                ' Mark it changed 
                ChangesMade = ChangesMade Or DataChanged.NXDNGroupSettings
            End If

            ' This runs after both the rejected and accepted paths, so a box is never left empty
            ' while a previous value exists.
            If ((sender.Text = "") And (OldValue <> "")) Then
                ' If You put a "c"(ClearMe) then a Carriage return, it will give an error, so this protects it.
                sender.Text = OldValue
                sender.focus()
            End If

        ElseIf Char.IsDigit(e.KeyChar) Then
            ' Set the align
            sender.SelectionAlignment = HorizontalAlignment.Center
        Else
            ' Ignore the char
            e.Handled = True
            Exit Sub
        End If

    End Sub


#End Region
    ' End of Base Settings Tab Methods

End Class
