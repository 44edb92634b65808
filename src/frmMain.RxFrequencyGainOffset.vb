' Handles the receive-side alignment controls: RX frequency, RX gain and RX offset, each a rich
' text box paired with a horizontal scrollbar. Entering a control records OldValue, and a scroll
' step or an accepted Enter key commits the value through SendCmd, copies it into
' currAlignmentData and sets a ChangesMade bit (1024 for frequency, 8 for gain and offset).
' OldValue is one field shared by every control here, so it holds whichever control was entered
' last, and Leave or Escape restores from it. While the frequency box has focus, cmbSelectChan
' shows the local oscillator frequency; on leaving, the combo is forced back to index 8.
Imports System.Math


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "RX Frequency/Channel"

    ''' <summary>
    ''' AdjRXFreq keeps OldValue from being recorded more than once per editing session, for
    ''' instance when the scrollbar handler refocuses this box. For indices 0 to 8 the channel comes
    ''' from ReadRadioStatus and is shown 1-based. The oscillator is FreqCh(IFFC,1)/1,000,000 plus
    ''' 43.65 on VHF models and minus 43.65 otherwise: 100,000,000 gives 143.65 or 56.35 MHz.
    ''' </summary>
    Private Sub rtbRXFreq_Enter(sender As Object, e As System.EventArgs) Handles rtbRXFreq.Enter
        Dim IFFC As Byte
        Dim FreqNumStr As String = ""

        If AdjRXFreq = False Then
            AdjRXFreq = True
            ' Saved so Escape or an out-of-range entry can bring this text back.
            OldValue = sender.Text
            If cmbSelectChan.SelectedIndex <= 8 Then
                ReadRadioStatus(IFFC, FreqNumStr)
                If VHFmodel Then
                    cmbSelectChan.Text = "Hardware Chan Select " & IFFC + 1 & " *Local Oscillator:  " & CStr(FreqCh(IFFC, 1) / 1000000# + 43.65) & " MHz  * "
                Else
                    cmbSelectChan.Text = "Hardware Chan Select " & IFFC + 1 & " *Local Oscillator:  " & CStr(FreqCh(IFFC, 1) / 1000000# - 43.65) & " MHz  * "
                End If
            ElseIf cmbSelectChan.SelectedIndex = 9 Or cmbSelectChan.SelectedIndex = 11 Or cmbSelectChan.SelectedIndex = 13 Then
                If VHFmodel Then
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 & " *Local Oscillator:  " & CStr(RadioData.ReadOnlys.RADFRQL + 43.65) & " MHz  * "
                Else
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 & " *Local Oscillator:  " & CStr(RadioData.ReadOnlys.RADFRQL - 43.65) & " MHz  * "
                End If
            ElseIf cmbSelectChan.SelectedIndex = 10 Or cmbSelectChan.SelectedIndex = 12 Or cmbSelectChan.SelectedIndex = 14 Then
                If VHFmodel Then
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 & " *Local Oscillator:  " & CStr(RadioData.ReadOnlys.RADFRQH + 43.65) & " MHz  * "
                Else
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 & " *Local Oscillator:  " & CStr(RadioData.ReadOnlys.RADFRQH - 43.65) & " MHz  * "
                End If
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Setting KeyChar to Chr(0) swallows the keystroke. Backspace, digits and minus pass through,
    ''' and minus is allowed because UpdateRXFreq sends negative values.
    ''' </summary>
    Private Sub rtbRXFreq_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq.KeyPress
        '*****************************************************************
        'When a key is pressed, validate it to be sure it's an allowed key.
        '*****************************************************************
        If e.KeyChar = Chr(Keys.Space) Then              'No spaces permitted.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(Keys.Escape) Then        'Escape key? Then replace w/ last good value.
            e.KeyChar = Chr(0)
            rtbRXFreq.Text = OldValue
            ' Resyncs the scrollbar with the restored text through implicit string-to-integer
            ' conversion.
            hsRXFreq.Value = rtbRXFreq.Text
        ElseIf e.KeyChar = vbBack Then     'Backspace OK.

        ElseIf e.KeyChar = Chr(Keys.Enter) Then               'Enter key? Then perform updates
            e.KeyChar = Chr(0)                  'Don't let the tone of bing.
            sender.MaxLength = MyLength
            ' When the range check fails, nothing is sent and the whole text is selected so it can
            ' be retyped.
            If CompareMinMaxRTB(rtbRXFreq) = False Then       'Value not within Min/Max range?
                rtbRXFreq.Text = OldValue       'Restore last good value.
                rtbRXFreq.Focus()
                rtbRXFreq.Select(0, rtbRXFreq.Text.Length)
            Else
                Me.Cursor = Cursors.WaitCursor           'Show busy cursor.
                UpdateRXFreq()
                hsRXFreq.Value = rtbRXFreq.Text
                ' Taken after UpdateRXFreq, which may already have put OldValue back into the box
                ' if the radio was transmitting.
                OldValue = rtbRXFreq.Text     'Current changes/value becomes new old value.
                ChangesMade = ChangesMade Or 1024                'Mark that RX Freq has been changed.
                Me.Cursor = Cursors.Default                 'Return cursor to normal

            End If
        ElseIf InStr("0123456789-", e.KeyChar) > 0 Then 'Numbers or minus ok.

        Else
            ' Letters, punctuation and every other key not matched above are discarded here.
            e.KeyChar = Chr(0)                          'Disallow all others keys.
        End If
        ' Reapplied after every key so typed text stays centred.
        rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Clearing AdjRXFreq lets the next Enter record OldValue afresh.
    ''' </summary>
    Private Sub rtbRXFreq_Leave(sender As Object, e As System.EventArgs) Handles rtbRXFreq.Leave
        AdjRXFreq = False
        Me.cmbSelectChan.SelectedIndex = 8
        If cmbSelectChan.SelectedIndex = 8 Then
            cmbSelectChan.Text = "Channel Controlled by Hardware"
            ' Called directly so the handler runs even if the index was already 8 and assigning it
            ' raised no change event.
            cmbSelectChan_SelectedIndexChanged(cmbSelectChan, New System.EventArgs)
        Else
            cmbSelectChan.SelectedIndex = 8
        End If

    End Sub

    Private Sub hsRXFreq_Enter(sender As Object, e As System.EventArgs) Handles hsRXFreq.Enter
        OldValue = sender.Value
    End Sub

    ''' <summary>
    ''' Focusing the box runs rtbRXFreq_Enter first, so OldValue holds the value from before the
    ''' scroll. Each distinct scroll position is sent to the radio at once.
    ''' </summary>
    Private Sub hsRXFreq_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles hsRXFreq.Scroll
        If AdjRXFreq = False Then
            rtbRXFreq.Focus()
        End If
        If e.NewValue <> e.OldValue Then
            rtbRXFreq.Text = CStr(e.NewValue)
            rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor           'Show busy cursor.
            UpdateRXFreq()
            OldValue = rtbRXFreq.Text                   'Current is new Old Value.
            ChangesMade = ChangesMade Or 1024    'Set flag that changes made.
            Me.Cursor = Cursors.Default              'Show  unbusy cursor.
            hsRXFreq.Value = rtbRXFreq.Text
        End If
    End Sub

    ''' <summary>
    ''' Asks for radio status with *96 and refuses to set the frequency while transmitting.
    ''' Otherwise it sends *16 with an explicit sign and the magnitude formatted to four places: -25
    ''' sends "*16-" followed by 25 formatted.
    ''' </summary>
    Private Sub UpdateRXFreq()

        Dim f As Integer
        Dim rxf As Double
        Dim iffcI As Integer
        Dim status As String

        SendCmd("*96" & vbCr, 8, 1)

        ' If Echo has no asterisk, InStr returns 0 and Mid reads the sixth character of Echo.
        Dim intstatus As Short = InStr(Echo, "*")
        status = Mid(Echo, intstatus + 6, 1)

        If status = "T" Then
            rtbRXFreq.Text = OldValue
            rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center
            MsgBox("RX frequency can not be set while transmitting.", MsgBoxStyle.Critical, "Radio is Transmitting")
        Else
            ' An empty box is treated as 128 before sending.
            If rtbRXFreq.Text = ("") Then
                rtbRXFreq.Text = CStr(128)
            End If

            f = Val(rtbRXFreq.Text)
            If f < 0 Then
                SendCmd("*16-" & formattedString(Math.Abs((Val(rtbRXFreq.Text))), 4) & vbCr, 1, 1)
            Else
                SendCmd("*16+" & formattedString((f), 4) & vbCr, 1, 1)
            End If
        End If

        ' This runs on both paths, so when transmitting the alignment data is rebuilt from the
        ' restored OldValue text. The value is shifted by 150 and scaled by 15, so -150 maps to 0.
        rxf = CDbl(rtbRXFreq.Text)
        iffcI = (rxf + 150#) * 15
        Dim Ffcn As Integer = 0
        Dim cn As Integer
        ' Both rows 0 and 1 get the same high and low bytes. For a frequency value of 10, iffcI is
        ' 160 × 15 = 2400, the high byte is Int(2400/256) = 9 and the low byte is 2400 And 255 =
        ' 96.
        For cn = Ffcn To 1
            currAlignmentData.RX_FR_REF(cn, 1) = Int(iffcI / 256) And (255)
            currAlignmentData.RX_FR_REF(cn, 0) = Int(iffcI And (255))
        Next cn
    End Sub

#End Region

#Region "RX Gain"

    ''' <summary>
    ''' Taking focus runs rtbRX_Gain_Enter. OldValue is then overwritten with the new position so
    ''' rtbRX_Gain_Leave keeps the scrolled value instead of reverting it.
    ''' </summary>
    Private Sub hsRX_Gain_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles hsRX_Gain.Scroll
        If rtbRX_Gain.Focused = False Then                      'If control being scrolled doesn't have focus, take it.
            rtbRX_Gain.Focus()
        End If
        If e.NewValue <> e.OldValue Then

            rtbRX_Gain.Text = CStr(e.NewValue)

            OldValue = e.NewValue
            rtbRX_Gain.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor           'Show busy cursor.

            UpdateData_RX_Gain()
            ChangesMade = ChangesMade Or 8          'Set flag that changes made.
            Me.Cursor = Cursors.Default              'Show  unbusy cursor.
        End If
    End Sub


    Private Sub rtbRX_Gain_Enter(sender As Object, e As System.EventArgs) Handles rtbRX_Gain.Enter
        OldValue = rtbRX_Gain.Text
    End Sub

    Private Sub rtbRX_Gain_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRX_Gain.KeyPress
        ' Commits only when EnterKeypress returns True and the key is a carriage return. The steps
        ' then match the scroll path.
        If EnterKeypress(rtbRX_Gain, e) And e.KeyChar = vbCr Then

            e.KeyChar = Chr(0)                  'Don't let the tone of bing.
            sender.MaxLength = MyLength
            hsRX_Gain.Value = rtbRX_Gain.Text      'Update scrollbars.
            OldValue = rtbRX_Gain.Text                  'Current is new old value.
            rtbRX_Gain.SelectionAlignment = HorizontalAlignment.Center

            Me.Cursor = Cursors.WaitCursor           'Show busy cursor.

            UpdateData_RX_Gain()
            ChangesMade = ChangesMade Or 8          'Set flag that changes made.
            Me.Cursor = Cursors.Default              'Show  unbusy cursor.

        End If
    End Sub

    ''' <summary>
    ''' Typed text that was never committed with Enter or a scroll reverts to OldValue.
    ''' </summary>
    Private Sub rtbRX_Gain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRX_Gain.Leave
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Records the text box value, not the scrollbar value as hsRXFreq_Enter does.
    ''' </summary>
    Private Sub hsRX_Gain_Enter(sender As Object, e As System.EventArgs) Handles hsRX_Gain.Enter
        OldValue = rtbRX_Gain.Text
    End Sub

    ''' <summary>
    ''' Writes the gain with command *02: address 8330 (hex 208A) in four hex digits, then the gain
    ''' in two hex digits. The same text is stored in currAlignmentData.
    ''' </summary>
    Private Sub UpdateData_RX_Gain()

        SendCmd("*02" & formattedHexint(8330, 4) & formattedHex(rtbRX_Gain.Text, 2) & vbCr, 1, 1)
        currAlignmentData.Data_RX_Gain = (rtbRX_Gain.Text)

    End Sub

#End Region

#Region "RX Offset"

    Private Sub rtbRX_Offset_Enter(sender As Object, e As System.EventArgs) Handles rtbRX_Offset.Enter
        OldValue = rtbRX_Offset.Text
    End Sub

    Private Sub rtbRX_Offset_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRX_Offset.KeyPress

        ' Same commit sequence as the gain box. Offset and gain share ChangesMade bit 8, so that
        ' bit alone does not tell which one changed.
        If EnterKeypress(rtbRX_Offset, e) And e.KeyChar = vbCr Then

            e.KeyChar = Chr(0)                  'Don't let the tone of bing.
            sender.MaxLength = MyLength
            hsRX_Offset.Value = rtbRX_Offset.Text      'Update scrollbars.
            OldValue = rtbRX_Offset.Text                  'Current is new old value.
            rtbRX_Offset.SelectionAlignment = HorizontalAlignment.Center

            Me.Cursor = Cursors.WaitCursor           'Show busy cursor.

            UpdateData_RX_Offset()
            ChangesMade = ChangesMade Or 8          'Set flag that changes made.
            Me.Cursor = Cursors.Default              'Show  unbusy cursor.

        End If
    End Sub

    Private Sub rtbRX_Offset_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRX_Offset.Leave
        ' Uncommitted edits are discarded on leaving.
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsRX_Offset_Enter(sender As Object, e As System.EventArgs) Handles hsRX_Offset.Enter
        OldValue = rtbRX_Offset.Text
    End Sub

    ''' <summary>
    ''' Taking focus first lets rtbRX_Offset_Enter record the pre-scroll value. OldValue is then set
    ''' to the new position so Leave keeps it.
    ''' </summary>
    Private Sub hsRX_Offset_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsRX_Offset.Scroll
        If rtbRX_Offset.Focused = False Then                      'If control being scrolled doesn't have focus, take it.
            rtbRX_Offset.Focus()
        End If
        If e.NewValue <> e.OldValue Then

            rtbRX_Offset.Text = CStr(e.NewValue)

            OldValue = e.NewValue
            rtbRX_Offset.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor           'Show busy cursor.

            UpdateData_RX_Offset()
            ChangesMade = ChangesMade Or 8          'Set flag that changes made.
            Me.Cursor = Cursors.Default              'Show  unbusy cursor.
        End If
    End Sub

    ''' <summary>
    ''' Uses the same *02 write as the gain, at the next address, 8331 (hex 208B).
    ''' </summary>
    Private Sub UpdateData_RX_Offset()

        SendCmd("*02" & formattedHexint(8331, 4) & formattedHex(rtbRX_Offset.Text, 2) & vbCr, 1, 1)
        currAlignmentData.Data_RX_Offset = rtbRX_Offset.Text

    End Sub

#End Region

End Class
