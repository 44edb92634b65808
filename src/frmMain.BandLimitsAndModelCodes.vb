' Lets the user edit the radio's stored band limits and model code fields, and writes each edit to
' device memory with *02 commands sent through SendCmd. The two frequency limit boxes turn a
' decimal entry into four bytes at descending addresses. The three AFreq boxes write the character
' codes of three typed characters to consecutive addresses. The band, sub-band, bandwidth,
' connector and power groups write a two-hex-digit code, taken either from a preset radio button
' or from a free-entry box opened by the matching Other button. Each completed update ends with
' UpdateDOP and a *04 command, while a failed write shows an error box and skips the remaining
' writes.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters keys typed into the low limit box, and on Enter writes the value as four bytes to
    ''' addresses 7407 down to 7404 before calling UpdateDOP and sending *04.
    ''' </summary>
    Private Sub txtFREQLOWLIM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFREQLOWLIM.KeyPress
        ' x1 is two less than the 1-based start of the next two-digit slice of s2, and newind is
        ' the length of the top slice: one digit for 7-digit hex, two for 8.
        Dim x1 As Byte
        Dim newind As Byte
        Dim Parmval As Double
        Dim s As String
        Dim s2 As String
        ' disallow spaces and the <esc> key
        If e.KeyChar = Chr(32) Then
            ' Setting KeyChar to Chr(0) makes the text box drop the keystroke, so spaces and Esc
            ' never reach the text.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = Chr(0)
            ' allow the <bs> key
        ElseIf e.KeyChar = vbBack Then
            ' NULL INSERTED to avoid having to find the way to skip to next control when ENTER or TAB is pressed

            ' allow <cr>
        ElseIf e.KeyChar = vbCr Then
            ' Enter is swallowed so it is not inserted into the box, and the typed value is
            ' committed instead.
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength

            ' Val reads the leading digits, so empty text gives 0. The result of formattedString2
            ' with width 9 is shown back in the box and is also what gets written.
            s = formattedString2(Val(sender.text), 9)
            txtFREQLOWLIM.Text = s
            ' Converting the formatted text back to a number keeps the written value equal to the
            ' one now displayed.
            Parmval = s
            s2 = Hex(Parmval).PadLeft(7, "0"c)
            ' The split assumes 7 or 8 digits, so shorter hex text is padded with leading zeros. With 7
            ' digits the top byte is a single digit. For example, 150000000 gives "8F0D180",
            ' written as "8", "F0", "D1", "80".
            If Len(s2) = 7 Then
                x1 = 0
                newind = 1
            Else
                x1 = 1
                newind = 2
            End If
            ' The most significant slice goes to 7407 and each later slice to the next lower
            ' address, so 7404 ends up with the lowest byte. For an 8-digit case, 520000000 is hex
            ' 1EFE9200, written as 1E, FE, 92, 00.
            If SendCmd("*02" & formattedHexint(7407, 4) & formattedString(Mid(s2, 1, newind), 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                ' Stopping here leaves any bytes already sent in place, skips UpdateDOP and *04,
                ' and leaves the cursor as it is.
                Exit Sub
            End If
            ' x1 steps by 2 to the start of the next slice: 2, 4, 6 for 7 digits, or 3, 5, 7 for 8
            ' digits.
            x1 = x1 + 2
            If SendCmd("*02" & formattedHexint(7406, 4) & Mid(s2, x1, 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            x1 = x1 + 2
            If SendCmd("*02" & formattedHexint(7405, 4) & Mid(s2, x1, 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            x1 = x1 + 2
            If SendCmd("*02" & formattedHexint(7404, 4) & Mid(s2, x1, 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            ' Reached only after all four byte writes have succeeded.
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
            ' reject unwanted characters
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub
    ''' <summary>
    ''' Works like the low limit handler, but writes to 7411 down to 7408, the four addresses just
    ''' above the low limit's.
    ''' </summary>
    Private Sub txtFREQHILIM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFREQHILIM.KeyPress
        Dim x1 As Byte
        Dim newind As Byte
        Dim Parmval As Double
        Dim s As String
        Dim s2 As String
        ' disallow spaces and the <esc> key
        If e.KeyChar = Chr(32) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = Chr(0)
            ' allow the <bs> key
        ElseIf e.KeyChar = vbBack Then
            ' NULL INSERTED to avoid having to find the way to skip to next control when ENTER or TAB is pressed

            ' allow <cr>
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            ' Val gives 0 for empty or non-numeric text. The hex text is padded to at least 7
            ' digits for the split below.
            s = formattedString2(Val(sender.text), 9)
            txtFREQHILIM.Text = s
            Parmval = s
            s2 = Hex(Parmval).PadLeft(7, "0"c)
            If Len(s2) = 7 Then
                x1 = 0
                newind = 1
            Else
                x1 = 1
                newind = 2
            End If
            ' 7411 takes the top slice, and 7408 takes the lowest byte.
            If SendCmd("*02" & formattedHexint(7411, 4) & formattedString(Mid(s2, 1, newind), 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                ' A failure here leaves all four high-limit bytes unchanged, because this is the
                ' first write.
                Exit Sub
            End If
            x1 = x1 + 2
            If SendCmd("*02" & formattedHexint(7410, 4) & Mid(s2, x1, 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            x1 = x1 + 2
            If SendCmd("*02" & formattedHexint(7409, 4) & Mid(s2, x1, 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            x1 = x1 + 2
            If SendCmd("*02" & formattedHexint(7408, 4) & Mid(s2, x1, 2) & vbCr, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            ' Reached only after all four bytes are written.
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
            ' reject unwanted characters
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub
#Region "AFREQ_SET"
    ''' <summary>
    ''' Filters keys like the frequency boxes. On Enter, writes the character codes of the first
    ''' three characters to 7424, 7425 and 7426, in that order.
    ''' </summary>
    Private Sub txtAFreqLow_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAFreqLow.KeyPress
        Dim s As String
        If e.KeyChar = Chr(32) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = Chr(0)
            ' allow the <bs> key
        ElseIf e.KeyChar = vbBack Then
            ' NULL INSERTED to avoid having to find the way to skip to next control when ENTER or TAB is pressed

            ' allow <cr>
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            s = txtAFreqLow.Text
            If Len(s) < 3 Then
                MsgBox("Enter three digits!", MsgBoxStyle.Exclamation, "Data Write Error!")
                Exit Sub
            End If

            ' AFreqLow is set before any write, so it holds the new text even if a write below
            ' fails.
            AFreqLow = s

            ' Fewer than three characters are refused above, since Mid would return an empty
            ' string and Asc would raise an error partway through the writes.
            If SendCmd("*02" & formattedHexint(7424, 4) & formattedHex(Asc(Mid(s, 1, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            ' Characters past the third are never sent. For "145", the codes 49, 52 and 53 are
            ' passed through formattedHex with width 2.
            If SendCmd("*02" & formattedHexint(7425, 4) & formattedHex(Asc(Mid(s, 2, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            If SendCmd("*02" & formattedHexint(7426, 4) & formattedHex(Asc(Mid(s, 3, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            ' Runs only after all three character writes succeed.
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
            ' reject unwanted characters
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub
    ''' <summary>
    ''' Same scheme as txtAFreqLow, writing to 7427, 7428 and 7429 and updating AFreqMid.
    ''' </summary>
    Private Sub txtAFreqMid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAFreqMid.KeyPress
        Dim s As String
        If e.KeyChar = Chr(32) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = Chr(0)
            ' allow the <bs> key
        ElseIf e.KeyChar = vbBack Then
            ' NULL INSERTED to avoid having to find the way to skip to next control when ENTER or TAB is pressed

            ' allow <cr>
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            s = txtAFreqMid.Text
            If Len(s) < 3 Then
                MsgBox("Enter three digits!", MsgBoxStyle.Exclamation, "Data Write Error!")
                Exit Sub
            End If

            ' Updated before the writes, as in the low handler.
            AFreqMid = s

            If SendCmd("*02" & formattedHexint(7427, 4) & formattedHex(Asc(Mid(s, 1, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            If SendCmd("*02" & formattedHexint(7428, 4) & formattedHex(Asc(Mid(s, 2, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            If SendCmd("*02" & formattedHexint(7429, 4) & formattedHex(Asc(Mid(s, 3, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
            ' reject unwanted characters
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub
    ''' <summary>
    ''' Same scheme, writing to 7430, 7431 and 7432. Together the three AFreq boxes fill nine
    ''' consecutive addresses starting at 7424.
    ''' </summary>
    Private Sub txtAFreqHigh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAFreqHigh.KeyPress
        Dim s As String
        If e.KeyChar = Chr(32) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = Chr(0)
            ' allow the <bs> key
        ElseIf e.KeyChar = vbBack Then
            ' NULL INSERTED to avoid having to find the way to skip to next control when ENTER or TAB is pressed
            ' allow <cr>
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            s = txtAFreqHigh.Text
            If Len(s) < 3 Then
                MsgBox("Enter three digits!", MsgBoxStyle.Exclamation, "Data Write Error!")
                Exit Sub
            End If

            ' Updated before the writes, as in the other two AFreq handlers.
            AFreqHigh = s

            If SendCmd("*02" & formattedHexint(7430, 4) & formattedHex(Asc(Mid(s, 1, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            If SendCmd("*02" & formattedHexint(7431, 4) & formattedHex(Asc(Mid(s, 2, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            If SendCmd("*02" & formattedHexint(7432, 4) & formattedHex(Asc(Mid(s, 3, 1)), 2) & vbCr, 11, 1) Then
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                Exit Sub
            End If
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
            ' reject unwanted characters
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub
#End Region

#Region "BAND_ID"
    ''' <summary>
    ''' Writes the selected band as a single two-hex-digit value at 1D22. The address and value go
    ''' into the *02 command as they are, with no further formatting.
    ''' </summary>
    Private Sub rbBand(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVHF1.Click, rbVHF2.Click, rbUHF3.Click, rbUHF4.Click
        ' If none of the listed buttons is checked, s stays empty and the command carries the
        ' address with no value.
        Dim s As String = ""

        If rbVHF1.Checked Then
            s = "31"
        ElseIf rbVHF2.Checked Then
            s = "32"
        ElseIf rbUHF3.Checked Then
            s = "33"
        ElseIf rbUHF4.Checked Then
            s = "34"
        End If

        ' UpdateDOP and *04 follow only a successful write. The cursor is reset either way.
        If SendCmd("*02" & Plus_EEModelBand & s & vbCr, 2, 1) Then
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
        Else
            MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Each preset button writes its fixed code to the address held in Plus_EEModelSubBand, and
    ''' shows that code read-only in rtbSubBand.
    ''' </summary>
    Private Sub rbSubBand(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSB_A.Click, rbSB_B.Click, rbSB_G.Click, rbSB_M.Click, rbSB_0.Click
        Dim s As String = ""

        If rbSB_0.Checked Then
            s = "30"
        ElseIf rbSB_G.Checked Then
            s = "47"
        ElseIf rbSB_A.Checked Then
            s = "41"
        ElseIf rbSB_B.Checked Then
            s = "42"
        ElseIf rbSB_M.Checked Then
            s = "4D"
        End If

        ' Locks the free-entry box and hides the label that the typed-entry path fills, because a
        ' preset code is now in effect.
        rtbSubBand.Enabled = False
        lbl_SubBand.Visible = False
        rtbSubBand.Text = s
        rtbSubBand.SelectionAlignment = HorizontalAlignment.Center

        If SendCmd("*02" & Plus_EEModelSubBand & s & vbCr, 2, 1) Then
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
        Else
            MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Clears and unlocks rtbSubBand so a code can be typed. Nothing is written until Enter is
    ''' pressed in that box.
    ''' </summary>
    Private Sub rbSBOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSBOther.Click
        rtbSubBand.Text = ""
        rtbSubBand.Enabled = True
        rtbSubBand.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Only Enter is acted on, and other keys go into the box unfiltered. The text is placed in the
    ''' command exactly as typed, in the same spot where the presets put their two-hex-digit codes.
    ''' </summary>
    Private Sub rtbSubBand_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSubBand.KeyPress
        If e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            If SendCmd("*02" & Plus_EEModelSubBand & sender.text & vbCr, 2, 1) Then
                UpdateDOP()
                SendCmd("*04" & vbCr, 1, 1)
                lbl_SubBand.Visible = True
                ' The label is filled only after a successful write. It shows the character given
                ' by Chr of the value that hex2num returns for the typed text.
                lbl_SubBand.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            rtbSubBand.SelectionAlignment = HorizontalAlignment.Center
        End If
        ' Runs on every key press, not only on Enter.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same preset pattern as rbSubBand, but for the address in Plus_EEModelChBw and the
    ''' rtbBandwidth box.
    ''' </summary>
    Private Sub rbBandwidth(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBW_S.Click, rbBW_N.Click, rbBW_W.Click
        Dim s As String = ""

        If rbBW_S.Checked Then
            s = "53"
        ElseIf rbBW_N.Checked Then
            s = "4E"
        ElseIf rbBW_W.Checked Then
            s = "57"
        End If

        ' Lock and hide follow the same pattern as the sub-band group.
        rtbBandwidth.Enabled = False
        lbl_Bandwidth.Visible = False
        rtbBandwidth.Text = s
        rtbBandwidth.SelectionAlignment = HorizontalAlignment.Center

        If SendCmd("*02" & Plus_EEModelChBw & s & vbCr, 2, 1) Then
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
        Else
            MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Opens rtbBandwidth for a typed code. The write happens on Enter in rtbBandwidth_KeyPress.
    ''' </summary>
    Private Sub rbBW_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBW_Other.Click
        rtbBandwidth.Text = ""
        rtbBandwidth.Enabled = True
        rtbBandwidth.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Same as rtbSubBand_KeyPress, but writes to Plus_EEModelChBw and fills lbl_Bandwidth.
    ''' </summary>
    Private Sub rtbBandwidth_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbBandwidth.KeyPress
        If e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            If SendCmd("*02" & Plus_EEModelChBw & sender.text & vbCr, 2, 1) Then
                UpdateDOP()
                SendCmd("*04" & vbCr, 1, 1)
                lbl_Bandwidth.Visible = True
                lbl_Bandwidth.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ' Aligns through sender, which for this handler is rtbBandwidth.
            sender.SelectionAlignment = HorizontalAlignment.Center
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Handles all three connector buttons, not only rbCon_B, and writes the chosen code to
    ''' Plus_EEModelConn.
    ''' </summary>
    Private Sub rbCon_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCon_B.Click, rbCon_M.Click, rbCon_S.Click
        Dim s As String = ""

        If rbCon_B.Checked Then
            s = "42"
        ElseIf rbCon_M.Checked Then

            s = "4D"

        ElseIf rbCon_S.Checked Then

            s = "53"
        End If

        ' Same lock-and-hide step as the other preset groups.
        rtbConnector.Enabled = False
        lbl_Connector.Visible = False
        rtbConnector.Text = s
        rtbConnector.SelectionAlignment = HorizontalAlignment.Center

        If SendCmd("*02" & Plus_EEModelConn & s & vbCr, 2, 1) Then
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
        Else
            MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Opens rtbConnector for a typed code, which is written on Enter in rtbConnector_KeyPress.
    ''' </summary>
    Private Sub rbCon_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCon_Other.Click
        rtbConnector.Text = ""
        rtbConnector.Enabled = True
        rtbConnector.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Same typed-entry flow as the sub-band box, but for Plus_EEModelConn and lbl_Connector.
    ''' </summary>
    Private Sub rtbConnector_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbConnector.KeyPress
        If e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            If SendCmd("*02" & Plus_EEModelConn & sender.text & vbCr, 2, 1) Then
                UpdateDOP()
                SendCmd("*04" & vbCr, 1, 1)
                lbl_Connector.Visible = True
                lbl_Connector.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            rtbConnector.SelectionAlignment = HorizontalAlignment.Center
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Buttons are checked in the order 3, 6, 9, H, and the chosen code is written to
    ''' Plus_EEModelMaxPwr_Reg.
    ''' </summary>
    Private Sub rbPwr(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPwr_H.Click, rbPwr_9.Click, rbPwr_6.Click, rbPwr_3.Click
        Dim s As String = ""

        If rbPwr_3.Checked Then
            s = "33"
        ElseIf rbPwr_6.Checked Then
            s = "36"
        ElseIf rbPwr_9.Checked Then
            s = "39"
        ElseIf rbPwr_H.Checked Then
            ' rbPwr_H writes 4E, the same code that rbBW_N writes to the bandwidth address.
            s = "4E"
        End If

        rtbPower.Enabled = False
        lbl_Power.Visible = False
        rtbPower.Text = s
        rtbPower.SelectionAlignment = HorizontalAlignment.Center

        If SendCmd("*02" & Plus_EEModelMaxPwr_Reg & s & vbCr, 2, 1) Then
            UpdateDOP()
            SendCmd("*04" & vbCr, 1, 1)
        Else
            MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Opens rtbPower for a typed code, which is written on Enter in rtbPower_KeyPress.
    ''' </summary>
    Private Sub rbPwr_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPwr_Other.Click
        rtbPower.Text = ""
        rtbPower.Enabled = True
        rtbPower.Focus()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Same typed-entry flow as the other free-entry boxes, but for Plus_EEModelMaxPwr_Reg and
    ''' lbl_Power.
    ''' </summary>
    Private Sub rtbPower_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbPower.KeyPress
        If e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            If SendCmd("*02" & Plus_EEModelMaxPwr_Reg & sender.text & vbCr, 2, 1) Then
                UpdateDOP()
                SendCmd("*04" & vbCr, 1, 1)
                lbl_Power.Visible = True
                lbl_Power.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            rtbPower.SelectionAlignment = HorizontalAlignment.Center
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
