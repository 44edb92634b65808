' Handles the text boxes and scroll bars for the high and low deviation, the high and low balance,
' and the TX frequency, and sends each edit to the device with SendCmd. Each edit follows the same
' path. A key or scroll handler syncs the text box and scroll bar, an Update routine sends the
' command and copies Echo into Echo2, and the handler sets a ChangesMade bit. For the deviation
' and balance edits, SortDev or SortABal then parses Echo2 into eight values and reloads the
' table. AlignBandWidth (0, 1 or 2) selects whether the S, N or A arrays of currAlignmentData are
' used. OldValue holds the last accepted text between handlers.
Imports System.Threading
Imports SYRIREN.TuningComm

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because VB's And evaluates both operands, EnterKeypress runs for every key, and only Enter
    ''' goes on to apply the value.
    ''' </summary>
    Private Sub rtbADEVH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbADEVH.KeyPress
        If EnterKeypress(rtbADEVH, e) _
                And e.KeyChar = vbCr Then
            ' Setting KeyChar to vbNullChar stops the carriage return from reaching the box.
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            ' The string is implicitly converted to Integer, so non-numeric text or a value
            ' outside the scroll bar's Minimum and Maximum throws here, before anything is sent.
            hsADEVH.Value = rtbADEVH.Text
            OldValue = rtbADEVH.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVH()
            ' All four deviation handlers set this same bit.
            ChangesMade = ChangesMade Or &H80
            ' SortDev must run after UpdateADEVH, because it parses the reply that UpdateADEVH
            ' stored in Echo2.
            SortDev()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Keeps OldValue in step with the box when focus moves to the scroll bar.
    ''' </summary>
    Private Sub hsADEVH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsADEVH.Enter
        OldValue = rtbADEVH.Text
    End Sub

    Private Sub hsADEVH_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsADEVH.Scroll
        ' Focus goes to the text box so that later keys reach its KeyPress handler.
        If Not rtbADEVH.Focused Then
            rtbADEVH.Focus()
        End If
        ' Scroll events that leave the value unchanged send no command.
        If e.NewValue <> e.OldValue Then
            rtbADEVH.Text = e.NewValue
            rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
            OldValue = CStr(e.NewValue)
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVH()
            ChangesMade = ChangesMade Or &H80
            SortDev()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sends the high deviation with command *29, keeps the reply in Echo2, then walks the band's
    ''' eight points. Points whose bit is set in the band's custom mask are rewritten with SendCmd20
    ''' and marked; the rest are cleared. Finally the typed value, without its offset, is stored in
    ''' the band's high field.
    ''' </summary>
    Private Sub UpdateADEVH()
        Dim bl As Integer
        Dim bm As Integer
        Dim viewDev As String = ""
        Dim j As Integer
        Dim da As Integer
        da = CType(Me.rtbADEVH.Text, Integer)
        ' The offset depends on the band. For example, text 30 with band 1 gives 30 + &H400 =
        ' 1054, which is sent at width 4. For any other band value no offset is added.
        If (AlignBandWidth = 0) Then
            da = (da + &H200)
        ElseIf (AlignBandWidth = 1) Then
            da = (da + &H400)
        ElseIf (AlignBandWidth = 2) Then
            da = (da + &H100)
        End If
        SendCmd(("*29" + formattedString(da, 4) + Chr(13)), 40, 1)
        ' Echo2 keeps the reply to *29 for SortDev, which runs after this method's SendCmd20
        ' calls.
        Echo2 = Echo
        j = 0
        ' Check4CustBalDev sets only bits 0 to 3 of CustDevA, CustDevS and CustDevN.
        Do While (j <= 7)
            If (AlignBandWidth = 2) Then
                viewDev = "01"
                bm = CustDevA
                bl = &H36
                da = currAlignmentData.DEVIATIONA(j)
                da = (da + &H100)
            End If
            If (AlignBandWidth = 1) Then
                viewDev = "04"
                bm = CustDevN
                da = currAlignmentData.DEVIATIONN(j)
                da = (da + &H400)
                bl = &H48
            End If
            If (AlignBandWidth = 0) Then
                viewDev = "02"
                bm = CustDevS
                da = currAlignmentData.DEVIATIONS(j)
                da = (da + &H200)
            End If
            ' Math.Pow(2, j) is the mask bit for point j. For example, with bm = 5 and j = 2, 5
            ' And 4 = 4, so point 2 is rewritten.
            If ((bm And Math.Pow(2!, CType(j, Double))) <> 0) Then
                ' When SendCmd20 fails, BadWrite runs and the method returns before the high field
                ' is stored, although *29 has already gone out.
                If Not SendCmd20(viewDev, formattedHexint(da, 2), CByte(j)) Then
                    BadWrite()
                    Exit Sub
                End If
                If (AlignBandWidth = 1) Then
                    ' A non-zero entry (128) makes Check4CustBalDev set this point's bit again on
                    ' its next run.
                    currAlignmentData.CustDEVN(j) = 128
                ElseIf (AlignBandWidth = 2) Then
                    currAlignmentData.CustDEVA(j) = 128
                End If
            Else
                If (AlignBandWidth = 1) Then
                    currAlignmentData.CustDEVN(j) = 0
                ElseIf (AlignBandWidth = 2) Then
                    currAlignmentData.CustDEVA(j) = 0
                End If
            End If
            j = (j + 1)
        Loop
        If (AlignBandWidth = 0) Then
            ' CType to UInt16 throws for negative text.
            currAlignmentData.ADEVSH = CType(Me.rtbADEVH.Text, UInt16)
        ElseIf (AlignBandWidth = 1) Then
            currAlignmentData.ADEVNH = CType(Me.rtbADEVH.Text, UInt16)
        ElseIf (AlignBandWidth = 2) Then
            currAlignmentData.ADEVAH = CType(Me.rtbADEVH.Text, UInt16)
        End If
    End Sub

    Private Sub rtbADEVL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbADEVL.Enter
        ' sender is Object, so .Text is resolved by late binding.
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Follows the same path as the high deviation key handler, using UpdateADEVL and the same
    ''' change bit.
    ''' </summary>
    Private Sub rtbADEVL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbADEVL.KeyPress
        If EnterKeypress(rtbADEVL, e) _
                And e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsADEVL.Value = rtbADEVL.Text
            OldValue = rtbADEVL.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVL()
            ChangesMade = ChangesMade Or &H80
            SortDev()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub hsADEVL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsADEVL.Enter
        OldValue = rtbADEVL.Text
    End Sub

    Private Sub hsADEVL_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsADEVL.Scroll
        If Not rtbADEVL.Focused Then
            rtbADEVL.Focus()
        End If
        If e.NewValue <> e.OldValue Then
            rtbADEVL.Text = e.NewValue
            OldValue = CStr(e.NewValue)
            rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVL()
            ChangesMade = ChangesMade Or &H80
            SortDev()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the four custom bit masks from scratch. Entries 0 to 3 of each array set bits 1, 2,
    ''' 4 and 8 when they are non-zero. The deviation mask is chosen by the channel combo index
    ''' minus 9: 0 or 1 uses S, 2 or 3 uses N, 4 or 5 uses A. Any other index leaves all three
    ''' deviation masks at zero. For example, index 11 with CustDEVN = {128, 0, 128, 0} gives
    ''' CustDevN = 5. The function returns True in every case.
    ''' </summary>
    Public Function Check4CustBalDev() As Boolean
        Dim z As Integer
        CustModBAL = 0
        CustDevA = 0
        CustDevS = 0
        CustDevN = 0
        ' &HFFFFFFFF is the Integer -1 in VB, so the And keeps every bit and the test is simply
        ' non-zero.
        If ((currAlignmentData.CustMODBAL(0) And &HFFFFFFFF) <> 0) Then
            CustModBAL = (CustModBAL Or 1)
        End If
        If ((currAlignmentData.CustMODBAL(1) And &HFFFFFFFF) <> 0) Then
            CustModBAL = (CustModBAL Or 2)
        End If
        If ((currAlignmentData.CustMODBAL(2) And &HFFFFFFFF) <> 0) Then
            CustModBAL = (CustModBAL Or 4)
        End If
        If ((currAlignmentData.CustMODBAL(3) And &HFFFFFFFF) <> 0) Then
            CustModBAL = (CustModBAL Or 8)
        End If
        ' The selector is the channel combo, not AlignBandWidth, so the mask that gets filled can
        ' differ from the band in use.
        Select Case (Me.cmbSelectChan.SelectedIndex - 9)
            Case 0, 1
                If ((currAlignmentData.CustDEVS(0) And &HFFFFFFFF) <> 0) Then
                    CustDevS = (CustDevS Or 1)
                End If
                If ((currAlignmentData.CustDEVS(1) And &HFFFFFFFF) <> 0) Then
                    CustDevS = (CustDevS Or 2)
                End If
                If ((currAlignmentData.CustDEVS(2) And &HFFFFFFFF) <> 0) Then
                    CustDevS = (CustDevS Or 4)
                End If
                If ((currAlignmentData.CustDEVS(3) And &HFFFFFFFF) <> 0) Then
                    CustDevS = (CustDevS Or 8)
                End If
                Exit Select
            Case 2, 3
                If ((currAlignmentData.CustDEVN(0) And &HFFFFFFFF) <> 0) Then
                    CustDevN = (CustDevN Or 1)
                End If
                If ((currAlignmentData.CustDEVN(1) And &HFFFFFFFF) <> 0) Then
                    CustDevN = (CustDevN Or 2)
                End If
                If ((currAlignmentData.CustDEVN(2) And &HFFFFFFFF) <> 0) Then
                    CustDevN = (CustDevN Or 4)
                End If
                If ((currAlignmentData.CustDEVN(3) And &HFFFFFFFF) <> 0) Then
                    CustDevN = (CustDevN Or 8)
                End If
                Exit Select
            Case 4, 5
                If ((currAlignmentData.CustDEVA(0) And &HFFFFFFFF) <> 0) Then
                    CustDevA = (CustDevA Or 1)
                End If
                If ((currAlignmentData.CustDEVA(1) And &HFFFFFFFF) <> 0) Then
                    CustDevA = (CustDevA Or 2)
                End If
                If ((currAlignmentData.CustDEVA(2) And &HFFFFFFFF) <> 0) Then
                    CustDevA = (CustDevA Or 4)
                End If
                If ((currAlignmentData.CustDEVA(3) And &HFFFFFFFF) <> 0) Then
                    CustDevA = (CustDevA Or 8)
                End If
                Exit Select
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Sends the low deviation with command *27, then clears the custom flag for all eight points
    ''' of the current band. The high deviation path rewrites customised points instead of clearing
    ''' them. Finally the typed value is stored in the band's low field.
    ''' </summary>
    Private Sub UpdateADEVL()
        Dim bl As Integer
        Dim a As Integer
        Dim bm As Integer
        Dim c As Integer
        ' Here any band other than 0 or 1 takes the &H100 offset. For example, text 12 with band 0
        ' gives 12 + 512 = 524.
        c = CType(Me.rtbADEVL.Text, Integer)
        If (AlignBandWidth = 0) Then
            c = (c + &H200)
        ElseIf (AlignBandWidth = 1) Then
            c = (c + &H400)
        Else
            c = (c + &H100)
        End If
        SendCmd(("*27" + formattedString(c, 4) + Chr(13)), 40, 1)
        Echo2 = Echo
        bm = 0
        ' Clearing these entries means the next Check4CustBalDev call yields an empty mask for
        ' this band.
        Do While (bm <= 7)
            If (AlignBandWidth = 2) Then
                a = CustDevA
                bl = &H36
                c = currAlignmentData.DEVIATIONA(bm)
                c = (c + &H100)
            End If
            If (AlignBandWidth = 0) Then
                a = CustDevS
                c = currAlignmentData.DEVIATIONS(bm)
                c = (c + &H200)
                bl = &H46
            End If
            If (AlignBandWidth = 1) Then
                a = CustDevN
                c = currAlignmentData.DEVIATIONN(bm)
                c = (c + &H400)
                bl = &H48
            End If
            If (AlignBandWidth = 2) Then
                currAlignmentData.CustDEVA(bm) = 0
            End If
            If (AlignBandWidth = 0) Then
                currAlignmentData.CustDEVS(bm) = 0
            End If
            If (AlignBandWidth = 1) Then
                currAlignmentData.CustDEVN(bm) = 0
            End If
            bm = (bm + 1)
        Loop
        If (AlignBandWidth = 2) Then
            currAlignmentData.ADEVAL = CType(Me.rtbADEVL.Text, UInt16)
        End If
        If (AlignBandWidth = 0) Then
            currAlignmentData.ADEVSL = CType(Me.rtbADEVL.Text, UInt16)
        End If
        If (AlignBandWidth = 1) Then
            currAlignmentData.ADEVNL = CType(Me.rtbADEVL.Text, UInt16)
        End If
    End Sub

    ''' <summary>
    ''' Parses eight deviation values from Echo2 into the current band's array and redraws the
    ''' table. Each value is a 4-character hex field, and the fields sit 5 characters apart,
    ''' starting 8 after the first "*". For example, with "*" at position 1, the fields start at 9,
    ''' 14, 19 and so on up to 44.
    ''' </summary>
    Private Sub SortDev()
        Dim bl As Integer
        Dim i As Short
        ' When Echo2 has no "*", InStr returns 0 and parsing starts at position 8.
        i = CShort((InStr(Echo2, "*") + 8))
        If (AlignBandWidth = 2) Then
            bl = CustDevA
        End If
        If (AlignBandWidth = 0) Then
            bl = CustDevS
        End If
        If (AlignBandWidth = 1) Then
            bl = CustDevN
        End If
        Dim ask As Integer = 0
        Dim hb As Integer = 7
        If (ask <= hb) Then
            Do While (ask <= hb)
                If (AlignBandWidth = 2) Then
                    ' CType to Byte throws OverflowException if a parsed field exceeds 255.
                    currAlignmentData.DEVIATIONA(ask) = CType(hex2num(Mid(Echo2, (i + (5 * ask)), 4)), Byte)
                End If
                If (AlignBandWidth = 0) Then
                    currAlignmentData.DEVIATIONS(ask) = CType(hex2num(Mid(Echo2, (i + (5 * ask)), 4)), Byte)
                End If
                If (AlignBandWidth = 1) Then
                    currAlignmentData.DEVIATIONN(ask) = CType(hex2num(Mid(Echo2, (i + (5 * ask)), 4)), Byte)
                End If
                ask = (ask + 1)
            Loop
        End If
        ' The table is reloaded from the arrays just written.
        LoadDevTable()
    End Sub

    Private Sub rtbAbalH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbABALH.Enter
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Uses the balance bit &amp;H100. Unlike the deviation Enter path, this path leaves OldValue
    ''' unchanged.
    ''' </summary>
    Private Sub rtbAbalH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbABALH.KeyPress
        If EnterKeypress(rtbABALH, e) _
                And e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsABALH.Value = rtbABALH.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalH()
            ChangesMade = ChangesMade Or &H100
            SortABal()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub hsAbalH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsABALH.Enter
        OldValue = rtbABALH.Text
    End Sub

    Private Sub hsAbalH_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsABALH.Scroll
        If Not rtbABALH.Focused Then
            rtbABALH.Focus()
        End If
        If e.NewValue <> e.OldValue Then
            rtbABALH.Text = e.NewValue
            OldValue = CStr(e.NewValue)
            rtbABALH.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalH()
            ChangesMade = ChangesMade Or &H100
            SortABal()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Sends the high balance with command *26 at width 3 and no band offset, then keeps the reply
    ''' in Echo2 for SortABal. All eight CustMODBAL entries are zeroed, so the next Check4CustBalDev
    ''' gives CustModBAL = 0.
    ''' </summary>
    Private Sub UpdateAbalH()
        SendCmd(("*26" + formattedString(rtbABALH.Text, 3) + Chr(13)), 40, 1)
        Echo2 = Echo
        Dim ask As Integer = 0
        Dim hb As Integer = 7
        If (ask <= hb) Then
            Do
                currAlignmentData.CustMODBAL(ask) = 0
                ask = (ask + 1)
            Loop While (ask <= hb)
        End If
        ' CType to UInt16 throws for negative or non-numeric text.
        currAlignmentData.ABALH = CType(rtbABALH.Text, UInt16)
    End Sub

    Private Sub rtbABALL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbABALL.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbAbalL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbABALL.KeyPress
        If EnterKeypress(rtbABALL, e) _
                And e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsABALL.Value = rtbABALL.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalL()
            ChangesMade = ChangesMade Or &H100
            SortABal()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub hsABALL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsABALL.Enter
        OldValue = rtbABALL.Text
    End Sub

    Private Sub hsAbalL_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsABALL.Scroll
        If Not rtbABALL.Focused Then
            rtbABALL.Focus()
        End If
        If e.NewValue <> e.OldValue Then
            rtbABALL.Text = e.NewValue
            OldValue = CStr(e.NewValue)
            rtbABALL.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalL()
            ChangesMade = ChangesMade Or &H100
            SortABal()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Works like SortDev but starts 7 after the first "*" and fills modbal. For example, with "*"
    ''' at 1 the fields start at 8, 13, and so on up to 43. Then it calls LoadBalTable.
    ''' </summary>
    Private Sub SortABal()
        Dim i As Short
        i = CShort((InStr(Echo2, "*") + 7))
        Dim ask As Integer = 0
        Dim hb As Integer = 7
        If (ask <= hb) Then
            Do While (ask <= hb)
                CurrAlignmentData.modbal(ask) = CType(hex2num(Mid(Echo2, (i + (5 * ask)), 4)), Byte)
                ask = (ask + 1)
            Loop
        End If
        LoadBalTable()
    End Sub

    ''' <summary>
    ''' Same as UpdateAbalH, but uses command *24 and stores the low balance field.
    ''' </summary>
    Private Sub UpdateAbalL()
        SendCmd(("*24" + formattedString(rtbABALL.Text, 3) + Chr(13)), 40, 1)
        Echo2 = Echo
        Dim ask As Integer = 0
        Dim hb As Integer = 7
        If (ask <= hb) Then
            Do
                currAlignmentData.CustMODBAL(ask) = 0
                ask = (ask + 1)
            Loop While (ask <= hb)
        End If
        currAlignmentData.ABALL = CType(rtbABALL.Text, UInt16)
    End Sub

    ''' <summary>
    ''' Filters keys itself instead of using EnterKeypress. Space is dropped, and Escape restores
    ''' OldValue and the scroll bar. Backspace, digits and "-" pass through. Enter checks the range
    ''' with CompareMinMaxRTB and either reverts or applies the value. Every other key is
    ''' suppressed. Each accepted path ends by re-centring the text.
    ''' </summary>
    Private Sub rtbTXFreq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq.KeyPress
        If (e.KeyChar = " "c) Then
            e.KeyChar = vbNullChar
        ElseIf (e.KeyChar = Chr(27)) Then
            e.KeyChar = vbNullChar
            ' OldValue is the value recorded by hsTXFreq_Enter or the last accepted value.
            sender.Text = OldValue
            hsTXFreq.Value = rtbTXFreq.Text
        Else
            If (e.KeyChar = vbBack) Then
                GoTo CenterText
            End If
            If (e.KeyChar = vbCr) Then
                e.KeyChar = vbNullChar
                sender.MaxLength = MyLength
                If Not CompareMinMaxRTB(rtbTXFreq) Then
                    ' On a range failure the old text comes back and is selected whole, so the
                    ' next keystroke replaces it.
                    rtbTXFreq.Text = OldValue
                    rtbTXFreq.Focus()
                    rtbTXFreq.Select(0, rtbTXFreq.Text.Length)
                Else
                    hsTXFreq.Value = rtbTXFreq.Text
                    OldValue = rtbTXFreq.Text
                    Me.Cursor = Cursors.WaitCursor
                    UpdateTXFreq()
                    ChangesMade = ChangesMade Or &H20
                End If
                ' The cursor is reset on both the reject and the accept branch.
                Me.Cursor = Cursors.Default
                GoTo CenterText
            End If
            ' InStr gives a position above 0 only when the key is one of the listed characters.
            If InStr("0123456789-", e.KeyChar) > 0 Then
                GoTo CenterText
            End If
            e.KeyChar = vbNullChar
        End If
CenterText:
        rtbTXFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsTXFreq_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsTXFreq.Scroll
        If Not rtbTXFreq.Focused Then
            rtbTXFreq.Focus()
        End If
        If (e.NewValue <> e.OldValue) Then
            rtbTXFreq.Text = e.NewValue
            rtbTXFreq.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbTXFreq.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateTXFreq()
            ChangesMade = ChangesMade Or &H20
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub hsTXFreq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsTXFreq.Enter
        ' This handler stores the scroll bar's value, whereas the other Enter handlers store text.
        OldValue = hsTXFreq.Value
    End Sub

    ''' <summary>
    ''' Reads the mode with *96 from the character 7 past "*" in Echo. When the mode is "T", *16 is
    ''' sent directly. Otherwise *16 is wrapped between *13 and *14 with 100 ms pauses. The sign is
    ''' sent separately from the 4-wide magnitude, so -25 is sent as "*16-" plus the formatted 25.
    ''' Afterwards a reference word is stored in all eight TX_FR_REF rows.
    ''' </summary>
    Private Sub UpdateTXFreq()
        Dim t As Integer
        Dim ref As Integer
        Dim from As Short
        SendCmd("*96" + Chr(13), 8, 1)
        from = CShort(InStr(Echo, "*"))
        Dim mode As String = Mid(Echo, (from + 7), 1)
        If (Val(rtbTXFreq.Text) < 0) Then
            If (mode = "T") Then
                SendCmd(("*16-" + formattedString(Math.Abs(Val(rtbTXFreq.Text)), 4) + Chr(13)), 1, 1)
            Else
                SendCmd("*13" + Chr(13), 1, 1)
                ' Thread.Sleep blocks the UI thread for each pause, so the callers' wait cursor
                ' stays shown.
                Thread.Sleep(100)
                SendCmd(("*16-" + formattedString(Math.Abs(Val(rtbTXFreq.Text)), 4) + Chr(13)), 1, 1)
                Thread.Sleep(100)
                SendCmd("*14" + Chr(13), 1, 1)
            End If
        ElseIf (mode = "T") Then
            SendCmd(("*16+" + formattedString(Val(rtbTXFreq.Text), 4) + Chr(13)), 1, 1)
        Else
            SendCmd("*13" + Chr(13), 1, 1)
            Thread.Sleep(100)
            SendCmd(("*16+" + formattedString(Val(rtbTXFreq.Text), 4) + Chr(13)), 1, 1)
            Thread.Sleep(100)
            SendCmd("*14" + Chr(13), 1, 1)
        End If
        ' The reference is (value + 150) * 15. For example, 10 gives 2400. Int(2400 / 256) = 9
        ' becomes the high byte, and 2400 And 255 = 96 becomes the low byte.
        ref = CInt(((CType(rtbTXFreq.Text, Double) + 150!) * 15))
        t = 0
        Do While (t <= 7)
            currAlignmentData.TX_FR_REF(t, 1) = CType(((Int((ref / 256)) And 255)), Byte)
            currAlignmentData.TX_FR_REF(t, 0) = CType(Int((ref And 255)), Byte)
            t = (t + 1)
        Loop
        ' One more 100 ms pause before control returns to the caller.
        Thread.Sleep(100)
    End Sub


End Class
