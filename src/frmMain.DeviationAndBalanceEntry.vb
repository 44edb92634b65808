' Edits three sets of eight per-channel values in rich text boxes and writes each accepted value
' to the device. Each KeyPress handler maps the sending box's name to a channel index 0–7. When
' Enter is pressed it normalises the text to an integer and range-checks it through
' Range.CompareMinMaxRTB. Only if the device write succeeds is the value stored in
' currAlignmentData and a bit set in ChangesMade. The Enter handlers save the box's text in the
' shared OldValue field, which every rejected or failed edit is restored from. Option Strict Off
' is what allows the late-bound calls on sender.
Option Strict Off

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each name test is independent, so a sender matching none of the eight names keeps channel 0.
    ''' </summary>
    Private Sub rtbDevSCh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDevSCh1.KeyPress, rtbDevSCh2.KeyPress, rtbDevSCh3.KeyPress, rtbDevSCh4.KeyPress, rtbDevSCh5.KeyPress, rtbDevSCh6.KeyPress, rtbDevSCh7.KeyPress, rtbDevSCh8.KeyPress
        Dim cCh As Integer = 0
        If sender.name = "rtbDevSCh1" Then cCh = 0
        If sender.name = "rtbDevSCh2" Then cCh = 1
        If sender.name = "rtbDevSCh3" Then cCh = 2
        If sender.name = "rtbDevSCh4" Then cCh = 3
        If sender.name = "rtbDevSCh5" Then cCh = 4
        If sender.name = "rtbDevSCh6" Then cCh = 5
        If sender.name = "rtbDevSCh7" Then cCh = 6
        If sender.name = "rtbDevSCh8" Then cCh = 7
        ' Only a carriage return commits the edit; other keys just type into the box.
        If e.KeyChar = vbCr Then
            Dim newValue As Integer
            ' Val reads the leading number and yields 0 for non-numeric text. Assigning to Integer
            ' rounds to even, so "12abc" becomes 12, "3.5" becomes 4 and "2.5" becomes 2.
            newValue = Val(sender.Text)
            sender.Text = newValue
            ' On an out-of-range value the old text comes back, MaxLength is reset from MyLength,
            ' and the text is reselected so the user can retype it.
            If Not (Range.CompareMinMaxRTB(sender)) = True Then
                sender.Text = OldValue
                sender.MaxLength = MyLength
                sender.Focus()
                sender.Select(0, sender.Text.Length)
            Else
                ' The device is written before the cached data changes, so a failed write leaves
                ' currAlignmentData untouched and shows BadWrite.
                If Not SendCmd20(formattedString(2, 2), formattedHexint(newValue, 2), cCh) Then
                    sender.Text = OldValue
                    BadWrite()
                    Exit Sub
                End If
                currAlignmentData.DEVIATIONS(cCh) = sender.Text
                ' &H80 marks this channel's deviation as a custom value.
                currAlignmentData.CustDEVS(cCh) = &H80
                ChangesMade = ChangesMade Or 128
            End If
            Cursor = Cursors.Default
        End If
        ' This runs on every key press, keeping the text centred while typing.
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Saves the text on focus so a rejected entry can be reverted to it.
    ''' </summary>
    Private Sub rtbDevNCh_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDevNCh1.Enter, rtbDevNCh2.Enter, rtbDevNCh3.Enter, rtbDevNCh4.Enter, rtbDevNCh5.Enter, rtbDevNCh6.Enter, rtbDevNCh7.Enter, rtbDevNCh8.Enter
        OldValue = sender.Text
    End Sub
    Private Sub rtbDevNCh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDevNCh1.KeyPress, rtbDevNCh2.KeyPress, rtbDevNCh3.KeyPress, rtbDevNCh4.KeyPress, rtbDevNCh5.KeyPress, rtbDevNCh6.KeyPress, rtbDevNCh7.KeyPress, rtbDevNCh8.KeyPress
        Dim cCh As Integer = 0
        If sender.name = "rtbDevNCh1" Then cCh = 0
        If sender.name = "rtbDevNCh2" Then cCh = 1
        If sender.name = "rtbDevNCh3" Then cCh = 2
        If sender.name = "rtbDevNCh4" Then cCh = 3
        If sender.name = "rtbDevNCh5" Then cCh = 4
        If sender.name = "rtbDevNCh6" Then cCh = 5
        If sender.name = "rtbDevNCh7" Then cCh = 6
        If sender.name = "rtbDevNCh8" Then cCh = 7
        If e.KeyChar = vbCr Then
            Dim newValue As Integer
            newValue = Val(sender.Text)
            sender.Text = newValue
            If Not (Range.CompareMinMaxRTB(sender)) = True Then
                sender.Text = OldValue
                sender.MaxLength = MyLength
                sender.Focus()
                sender.Select(0, sender.Text.Length)
            Else
                ' Same flow as the other deviation handler, but SendCmd20 gets formattedString(4,
                ' 2) instead of (2, 2) and the result lands in DEVIATIONN and CustDEVN.
                If Not SendCmd20(formattedString(4, 2), formattedHexint(newValue, 2), cCh) Then
                    sender.Text = OldValue
                    BadWrite()
                    Exit Sub
                End If
                currAlignmentData.DEVIATIONN(cCh) = sender.Text
                currAlignmentData.CustDEVN(cCh) = &H80
                ChangesMade = ChangesMade Or 128
            End If
            Cursor = Cursors.Default
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbMODBALCh_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMODBALCh1.Enter, rtbMODBALCh2.Enter, rtbMODBALCh3.Enter, rtbMODBALCh4.Enter, rtbMODBALCh5.Enter, rtbMODBALCh6.Enter, rtbMODBALCh7.Enter, rtbMODBALCh8.Enter
        OldValue = sender.Text
    End Sub
    Private Sub rtbMODBALCh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbMODBALCh1.KeyPress, rtbMODBALCh2.KeyPress, rtbMODBALCh3.KeyPress, rtbMODBALCh4.KeyPress, rtbMODBALCh5.KeyPress, rtbMODBALCh6.KeyPress, rtbMODBALCh7.KeyPress, rtbMODBALCh8.KeyPress
        Dim cCh As Integer = 0
        If sender.name = "rtbMODBALCh1" Then cCh = 0
        If sender.name = "rtbMODBALCh2" Then cCh = 1
        If sender.name = "rtbMODBALCh3" Then cCh = 2
        If sender.name = "rtbMODBALCh4" Then cCh = 3
        If sender.name = "rtbMODBALCh5" Then cCh = 4
        If sender.name = "rtbMODBALCh6" Then cCh = 5
        If sender.name = "rtbMODBALCh7" Then cCh = 6
        If sender.name = "rtbMODBALCh8" Then cCh = 7
        If e.KeyChar = vbCr Then
            Dim newValue As Integer
            newValue = Val(sender.Text)
            sender.Text = newValue
            If Not (Range.CompareMinMaxRTB(sender)) = True Then
                sender.Text = OldValue
                sender.MaxLength = MyLength
                sender.Focus()
                sender.Select(0, sender.Text.Length)
            Else
                ' The first argument is a four-digit hex value spaced 80 apart per channel. For
                ' channel 0 it is 7516 + 52 + 1 = 7569, and for channel 3 it is 7569 + 240 = 7809.
                If Not (SendCmd19(formattedHexint(cCh * 80 + 7516 + 52 + 1, 4), formattedString(sender.Text, 4), cCh)) Then
                    sender.Text = OldValue
                    BadWrite()
                    Exit Sub
                End If
                currAlignmentData.MODBAL(cCh) = sender.Text
                currAlignmentData.CustMODBAL(cCh) = &H80
                ' These edits set bit 256 of ChangesMade, while the deviation edits set bit 128.
                ' Here the cursor is reset only after a successful write.
                ChangesMade = ChangesMade Or 256
                Cursor = Cursors.Default
            End If
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

End Class
