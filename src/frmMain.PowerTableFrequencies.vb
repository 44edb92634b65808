' Handles keyboard entry and selection for the power table controls. It filters keystrokes in the
' numeric rich text boxes and keeps a sorted list of up to five frequencies, each with a row of
' pot values. Pressing Enter in the frequency combo box reorders the table in memory, writes it
' out and sends a command. It then reloads the controls with Reading set, so the selection handler
' ignores the reload. Choosing a frequency sends it through SendCmd, shows its pot value and
' stores its index in PwrTblFreqIndex, which the sort step later uses to decide where an edit
' lands.
Imports System.IO.Ports
Imports System.Threading.Thread

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True unless Enter is pressed and CompareMinMaxRTB rejects the value. In that case
    ''' the text reverts to OldValue, MaxLength to MyLength, and the text is reselected. Keys are
    ''' filtered by groups of box names: space is dropped, Escape restores OldValue and Backspace
    ''' passes through.
    ''' </summary>
    Public Function EnterKeypress(ByRef sender As Object, ByRef e As KeyPressEventArgs) As Boolean

        EnterKeypress = True
        ' Power boxes accept digits and at most one decimal point.
        If ((sender.name = "rtbCOMNHIPWR") Or (sender.name = "rtbCOMNLOPWR") Or (InStr(sender.name, "rtbPWRHCh") > 0)) Then
            sender.SelectionAlignment = HorizontalAlignment.Center
            If (e.KeyChar = Chr(32)) Then
                e.KeyChar = Chr(0)
            ElseIf (e.KeyChar = Chr(27)) Then
                e.KeyChar = Chr(0)
                sender.text = OldValue
                sender.SelectionAlignment = HorizontalAlignment.Center
            ElseIf (e.KeyChar = vbBack) Then

            ElseIf (e.KeyChar = Chr(13)) Then
                If (CompareMinMaxRTB(sender) = False) Then
                    sender.Text = OldValue
                    sender.MaxLength = MyLength
                    sender.Focus()
                    sender.Select(0, sender.Text.Length)
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    EnterKeypress = False 'return false for bad data value and setting
                End If
            Else
                If (InStr("0123456789.", e.KeyChar) > 0) Then
                    ' A second '.' is dropped while the text already holds one.
                    If (e.KeyChar = ".") And (InStr(1, sender.Text, ".", CompareMethod.Text) <> 0) Then
                        e.KeyChar = Chr(0)
                    End If
                Else
                    e.KeyChar = Chr(0)
                End If
            End If
        ElseIf ((sender.name = "rtbHiSq") Or (sender.name = "rtbLoSqSet") Or (sender.name = "rtbCD_CAL_HI") Or (sender.name = "rtbCD_CAL_LOW")) Then
            If (e.KeyChar = Chr(32)) Then
                e.KeyChar = Chr(0)
            ElseIf (e.KeyChar = Chr(27)) Then
                e.KeyChar = Chr(0)
                sender.text = OldValue
            ElseIf (e.KeyChar = vbBack) Then

            ElseIf (e.KeyChar = Chr(13)) Then
                If (CompareMinMaxRTB(sender) = False) Then
                    sender.Text = OldValue
                    sender.MaxLength = MyLength
                    sender.Focus()
                    sender.Select(0, sender.Text.Length)
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    EnterKeypress = False 'return false for bad data value and setting
                End If
            Else
                ' Squelch and CD calibration boxes hold negative values. The first digit or '.'
                ' typed into a box without '-' gets a '-' put in front and the keystroke itself is
                ' dropped, so typing 5 into an empty box yields "-5". Typing '-' when one is
                ' already present empties the box, and since that key is not suppressed the '-' is
                ' then inserted.
                If (InStr("0123456789.-", e.KeyChar) > 0) Then
                    If (e.KeyChar <> "-") And (InStr(1, sender.Text, "-", CompareMethod.Text) = 0) Then
                        sender.Text = "-" & sender.Text
                        sender.AppendText(e.KeyChar)
                        e.KeyChar = Chr(0)
                    ElseIf (e.KeyChar = "-") And (InStr(1, sender.Text, "-", CompareMethod.Text) <> 0) Then
                        'remove bad '-'
                        sender.Text = ""
                    End If
                Else
                    e.KeyChar = Chr(0)  'not a valid number
                End If
            End If
        Else
            ' All other boxes accept whole digits only.
            If (e.KeyChar = Chr(32)) Then
                e.KeyChar = Chr(0)
            ElseIf (e.KeyChar = Chr(27)) Then
                e.KeyChar = Chr(0)
                sender.text = OldValue
                sender.SelectionAlignment = HorizontalAlignment.Center
            ElseIf (e.KeyChar = vbBack) Then

            ElseIf (e.KeyChar = Chr(13)) Then
                If (CompareMinMaxRTB(sender) = False) Then
                    sender.Text = OldValue
                    sender.MaxLength = MyLength
                    sender.Focus()
                    sender.Select(0, sender.Text.Length)
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    EnterKeypress = False 'return false for bad data value and setting
                End If
            Else
                If (InStr("0123456789", e.KeyChar) <= 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Restores the default cursor so a wait cursor set before writing does not stay after the
    ''' error.
    ''' </summary>
    Public Sub BadWrite()
        MsgBox("Error Writing Data!", vbCritical, "Data Write Error!")
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Keeps PwrTblFreq in ascending order in indices 0 to 4, moving the matching PwrTblPot rows of
    ''' thirteen pots with it. LastFreq is the index of the last used entry. A value of zero deletes
    ''' the entry at PwrTblFreqIndex.
    ''' </summary>
    Private Sub SortPwrTblbyFreq(ByVal sender As Object)
        Dim J As Int16
        Dim I As Int16
        Dim K As Int16

        If (Val(sender.Text) = 0) Then
            ' Shift later entries down over the deleted one, then clear the vacated last slot.
            For J = PwrTblFreqIndex To 3
                PwrTblFreq(J) = PwrTblFreq(J + 1)
                For K = 0 To 12
                    PwrTblPot(J, K) = PwrTblPot(J + 1, K)
                Next
            Next
            PwrTblFreq(LastFreq) = 0
            LastFreq -= 1
        ElseIf ((PwrTblFreq(LastFreq) < sender.Text)) Then
            LastFreq = LastFreq + 1
            PwrTblFreq(LastFreq) = sender.Text
            For K = LastPower To 0 Step -1
                PwrTblPot(LastFreq, K) = PwrTblPot(LastFreq - 1, K)
            Next
        ElseIf (PwrTblFreqIndex < (LastFreq)) Then
            PwrTblFreq(PwrTblFreqIndex) = sender.Text
        Else
            ' Otherwise this opens a gap at the first entry above the new value. Example: with
            ' [100,200,300], LastFreq 2 and 150 entered, J stops at 1 and rows 2 and 1 move to 3
            ' and 2. The result is [100,150,200,300] with LastFreq 3. The new row keeps the pots
            ' of the row it displaced. An equal value leaves the table unchanged.
            For J = 0 To 4
                If (PwrTblFreq(J) = sender.Text) Then
                    Exit Sub
                ElseIf (PwrTblFreq(J) > sender.Text) Then
                    For I = LastFreq + 1 To J + 1 Step -1
                        PwrTblFreq(I) = PwrTblFreq(I - 1)
                        For K = LastPower To 0 Step -1
                            PwrTblPot(I, K) = PwrTblPot(I - 1, K)
                        Next

                    Next
                    PwrTblFreq(I) = sender.Text
                    Exit For
                End If
            Next
            LastFreq += 1
        End If
    End Sub
    Private Sub cmbPwrTblFreq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbPwrTblFreq.KeyPress
        If (e.KeyChar = Chr(32)) Then
            e.KeyChar = Chr(0)
        ElseIf (e.KeyChar = Chr(27)) Then
            e.KeyChar = Chr(0)
        ElseIf (e.KeyChar = vbBack) Then
            Exit Sub
        ElseIf (e.KeyChar = Chr(13)) Then
            Me.Cursor = Cursors.WaitCursor
            ' Non-zero entries are reformatted to nine places. Zero is left as it is, so
            ' SortPwrTblbyFreq treats it as a delete.
            If (Val(sender.Text) <> 0) Then
                sender.text = formattedString2(Val(sender.text), 9)
            End If
            SortPwrTblbyFreq(sender)
            WritePwrTblFreq()
            WritePwrTblPots()
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
            ' Reading stays True while the controls reload, so cmbPwrTblFreq_SelectedIndexChanged
            ' returns at once instead of sending commands for each refill.
            Reading = True
            Load_PwrTbl()
            Load_dgvPwrPot()
            Reading = False
            Me.Cursor = Cursors.Default
        Else
            If (InStr("0123456789", e.KeyChar) > 0) Then
                Exit Sub
            Else
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub


    Private Sub cmbPwrTblFreq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPwrTblFreq.SelectedIndexChanged
        ' Both channel selectors are forced to index 8, and the placeholder entry stops here.
        If Reading Then Exit Sub

        If (cmbSelectChan.SelectedIndex <> 8) Then cmbSelectChan.SelectedIndex = 8
        If (cmbSelectChan2.SelectedIndex <> 8) Then cmbSelectChan2.SelectedIndex = 8
        If (cmbPwrTblFreq.Text = "Not Selected or Add") Then Exit Sub
        ' With no selection, LastFreq+1 and LastPower+1, the slots just past the table, are used.
        If cmbPwrTblFreq.SelectedIndex < 0 Then cmbPwrTblFreq.SelectedIndex = LastFreq + 1
        If cmbPwrTblPwrLvl.SelectedIndex < 0 Then cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1

        rtbPwrTblPot.Text = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
        rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        hsPwrTblPot.Value = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)

        ' Stored for SortPwrTblbyFreq, which uses it to choose between editing, deleting and
        ' inserting.
        PwrTblFreqIndex = cmbPwrTblFreq.SelectedIndex
        SendCmd("*09" & PwrTblFreq(cmbPwrTblFreq.SelectedIndex) & "t" & vbCr, 15, 2) '//*09422000000x(x=9 when rx) changed from (15,8) 1/27/09
        ' The frequency index is sent as two hex digits.
        SendCmd("*60" & formattedHexint(cmbPwrTblFreq.SelectedIndex, 2) & vbCr, 1, 1) 'DOP
        ' Indices past LastFreq have no table entry, so the grid row is deselected.
        If cmbPwrTblFreq.SelectedIndex > LastFreq Then
            dgvPwrPot.Rows(cmbPwrTblFreq.SelectedIndex).Selected = False
        Else
            dgvPwrPot.Rows(cmbPwrTblFreq.SelectedIndex).Selected = True
        End If
        Me.Cursor = Cursors.Default

    End Sub

End Class
