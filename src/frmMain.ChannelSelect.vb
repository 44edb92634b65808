' Handles channel changes on the main form's two channel combo boxes. Each selection becomes
' command strings sent through SendCmd, and it decides which alignment controls are enabled. The
' first handler first guards entry into the paired indices 9–14 with Check4CustBalDev. It then
' branches on the index: 8 sends a fixed command and reads the bandwidth, 9–14 program the TX and
' RX frequency from RADFRQL or RADFRQH, and other indices select a stored channel that has
' frequency data. A second pass loads the ADEV low/high values and sends a mode command, with an
' index layout that depends on SuperNarrowEnable. LastChannel, TempRamChan and AlignBandWidth are
' shared state: both combo handlers write LastChannel, and the next edge-pair guard reads it back.
Option Explicit On
#Const PCONLY = False
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every index change, including changes this handler makes itself, because assigning
    ''' SelectedIndex to a new value raises SelectedIndexChanged again and re-enters here with the
    ''' new index.
    ''' </summary>
    Private Sub cmbSelectChan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSelectChan.SelectedIndexChanged
#If PCONLY Then
#Else
        ' While Reading is True the whole handler is skipped, so index changes made during that
        ' time send nothing to the radio and touch no controls.
        If Reading = False Then
            ' If the TX/RX button shows "Transmitting", its click handler runs first with the same
            ' sender and arguments, before any channel command is sent.
            If cmdTX_RX.Text = "Transmitting" Then
                cmdTX_RX_Click(sender, e)
            End If
            ' The guard fires only on entering a pair from outside it. For example, LastChannel 3
            ' to index 9 calls Check4CustBalDev, but LastChannel 9 to index 10 skips it. The pairs
            ' 11/12 and 13/14 below follow the same rule.
            If (LastChannel <> 9 And LastChannel <> 10) And (cmbSelectChan.SelectedIndex = 9 Or cmbSelectChan.SelectedIndex = 10) Then
                If Not Check4CustBalDev() Then
                    ' Restoring LastChannel re-raises this event for the old index, and Exit Sub
                    ' stops the rejected index from sending anything.
                    cmbSelectChan.SelectedIndex = LastChannel
                    Exit Sub
                End If
            ElseIf (LastChannel <> 11 And LastChannel <> 12) And (cmbSelectChan.SelectedIndex = 11 Or cmbSelectChan.SelectedIndex = 12) Then
                If Not Check4CustBalDev() Then
                    cmbSelectChan.SelectedIndex = LastChannel
                    Exit Sub
                End If
            ElseIf (LastChannel <> 13 And LastChannel <> 14) And (cmbSelectChan.SelectedIndex = 13 Or cmbSelectChan.SelectedIndex = 14) Then
                If Not Check4CustBalDev() Then
                    cmbSelectChan.SelectedIndex = LastChannel
                    Exit Sub
                End If
            End If
            Select Case cmbSelectChan.SelectedIndex
                Case 8
                    Dim BW As Object
                    ' Only acts when TempRamChan is not already 8, so reselecting 8 after a
                    ' previous index-8 pass sends no command and leaves the controls as they are.
                    If TempRamChan <> 8 Then
                        Cursor = Cursors.WaitCursor
                        SendCmd("*999" & vbCr, 12, 1)
                        ' Edge alignment and both edge group boxes are turned off here, since
                        ' index 8 is not one of the edge indices 9–14 that enable them.
                        EdgeAlignDisable()
                        TempRamChan = 8
                        LastChannel = 8
                        gbAALBE.Enabled = False
                        gbAAUBE.Enabled = False
                        UpdateRNET()
                        ' j starts at 0 and is handed to ReadRadioStatus before it indexes
                        ' ChanBandWidth. If the call leaves it unchanged, row 0's bandwidth is
                        ' used.
                        Dim j As Short = 0
                        Dim ChStat As String = ""
                        Comm.ReadRadioStatus(j, ChStat)
                        BW = currAlignmentData.ChanBandWidth(j, 0)
                        ' &H53, &H4E and &H41 are the character codes of S, N and A. A code
                        ' matching none of these leaves AlignBandWidth and the protocol buttons
                        ' untouched.
                        If BW = &H53S Then   'bw = "S"
                            ' AlignBandWidth is 0 for S, 1 for N and 2 for A. Moving from A (2) to
                            ' S or N checks the NXDN option, because the analog option is disabled
                            ' just after.
                            If AlignBandWidth = 2 Then
                                rbNXDN_Prot.Checked = True
                            End If
                            AlignBandWidth = 0
                            rbAnalogProt.Enabled = False
                            rb600HzModSetup.Enabled = True
                            rbNXDN_Prot.Enabled = True
                            rbSINE_GEN.Enabled = True
                            rbNXDN1031HzMode.Enabled = True

                        ElseIf BW = &H4ES Then   'bw = "N"
                            If AlignBandWidth = 2 Then
                                rbNXDN_Prot.Checked = True
                            End If
                            AlignBandWidth = 1
                            rbAnalogProt.Enabled = False
                            rb600HzModSetup.Enabled = True
                            rbNXDN_Prot.Enabled = True
                            rbSINE_GEN.Enabled = True
                            rbNXDN1031HzMode.Enabled = True
                        ElseIf BW = &H41S Then 'bw = "A"
                            ' Entering A from S or N checks the analog option, since the NXDN-side
                            ' options are disabled below. Staying in A keeps the user's current
                            ' choice.
                            If AlignBandWidth <> 2 Then
                                rbAnalogProt.Checked = True
                            End If
                            AlignBandWidth = 2
                            rbAnalogProt.Enabled = True
                            rb600HzModSetup.Enabled = False
                            rbNXDN_Prot.Enabled = False
                            rbNXDN1031HzMode.Enabled = False
                            rbSINE_GEN.Enabled = False
                        End If
                    End If
                Case 9, 11, 13  'low
                    Cursor = Cursors.WaitCursor
                    ' The multiply yields a number that is implicitly converted to text. For
                    ' example, a RADFRQL of 136.5 gives "136500000", and it is sent as
                    ' "*09136500000t" and then with an "r" suffix.
                    Dim tempfreq As String = RadioData.ReadOnlys.RADFRQL * 1000000
                    ' A False return only shows a message and processing continues, so the RX
                    ' command and the state updates below still run after a TX failure.
                    If SendCmd("*09" & tempfreq & "t" & vbCr, 15, 2) = False Then
                        MsgBox("Did not set TX Freq.")
                    End If
                    ' A 100 ms pause separates the TX and RX frequency commands.
                    Threading.Thread.Sleep(100)
                    If SendCmd("*09" & tempfreq & "r" & vbCr, 15, 2) = False Then
                        MsgBox("Did not set RX Freq.")
                    End If
                    ' The lower-edge indices set TempRamChan to 1, enable only the lower-edge
                    ' group and turn edge alignment on.
                    TempRamChan = 1
                    LastChannel = cmbSelectChan.SelectedIndex
                    gbAALBE.Enabled = True
                    gbAAUBE.Enabled = False
                    EdgeAlignEnable()
                Case 10, 12, 14  'high
                    Cursor = Cursors.WaitCursor
                    ' Same as the low case but uses RADFRQH, and TempRamChan becomes 2 with only
                    ' the upper-edge group enabled.
                    Dim tempfreq As String = RadioData.ReadOnlys.RADFRQH * 1000000

                    If SendCmd("*09" & tempfreq & "t" & vbCr, 15, 2) = False Then
                        MsgBox("Did not set TX Freq.")
                    End If
                    Threading.Thread.Sleep(100)
                    If SendCmd("*09" & tempfreq & "r" & vbCr, 15, 2) = False Then
                        MsgBox("Did not set RX Freq.")
                    End If
                    TempRamChan = 2
                    LastChannel = cmbSelectChan.SelectedIndex
                    gbAALBE.Enabled = False
                    gbAAUBE.Enabled = True
                    EdgeAlignEnable()
                Case Else
                    ' A channel counts as empty only when both FreqCh columns are 0. A channel
                    ' with just one nonzero column is still selected.
                    If (FreqCh(cmbSelectChan.SelectedIndex, 0) = 0 And FreqCh(cmbSelectChan.SelectedIndex, 1) = 0) Then
                        MsgBox("The selected channel does not have frequency data.", , "No Channel Data")
                        ' Falling back to index 8 re-enters this handler and runs the Case 8 path.
                        ' Exit Sub then keeps the empty channel's command from being sent.
                        cmbSelectChan.SelectedIndex = 8
                        LastChannel = 8
                        Exit Sub
                    Else
                        ' For indices 0–7, exactly one of that channel's three deviation boxes (S,
                        ' N or A) is enabled, using column 0 of the channel's ChanBandWidth row.
                        ' An unknown code leaves all three as they were.
                        tlpDevBal_1.Enabled = False
                        Select Case cmbSelectChan.SelectedIndex
                            Case 0
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh1.Enabled = True
                                        rtbDevNCh1.Enabled = False
                                        rtbDevACh1.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh1.Enabled = False
                                        rtbDevNCh1.Enabled = True
                                        rtbDevACh1.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh1.Enabled = False
                                        rtbDevNCh1.Enabled = False
                                        rtbDevACh1.Enabled = True
                                End Select
                            Case 1
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh2.Enabled = True
                                        rtbDevNCh2.Enabled = False
                                        rtbDevACh2.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh2.Enabled = False
                                        rtbDevNCh2.Enabled = True
                                        rtbDevACh2.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh2.Enabled = False
                                        rtbDevNCh2.Enabled = False
                                        rtbDevACh2.Enabled = True
                                End Select
                            Case 2
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh3.Enabled = True
                                        rtbDevNCh3.Enabled = False
                                        rtbDevACh3.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh3.Enabled = False
                                        rtbDevNCh3.Enabled = True
                                        rtbDevACh3.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh3.Enabled = False
                                        rtbDevNCh3.Enabled = False
                                        rtbDevACh3.Enabled = True
                                End Select
                            Case 3
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh4.Enabled = True
                                        rtbDevNCh4.Enabled = False
                                        rtbDevACh4.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh4.Enabled = False
                                        rtbDevNCh4.Enabled = True
                                        rtbDevACh4.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh4.Enabled = False
                                        rtbDevNCh4.Enabled = False
                                        rtbDevACh4.Enabled = True
                                End Select
                            Case 4
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh5.Enabled = True
                                        rtbDevNCh5.Enabled = False
                                        rtbDevACh5.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh5.Enabled = False
                                        rtbDevNCh5.Enabled = True
                                        rtbDevACh5.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh5.Enabled = False
                                        rtbDevNCh5.Enabled = False
                                        rtbDevACh5.Enabled = True
                                End Select
                            Case 5
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh6.Enabled = True
                                        rtbDevNCh6.Enabled = False
                                        rtbDevACh6.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh6.Enabled = False
                                        rtbDevNCh6.Enabled = True
                                        rtbDevACh6.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh6.Enabled = False
                                        rtbDevNCh6.Enabled = False
                                        rtbDevACh6.Enabled = True
                                End Select
                            Case 6
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh7.Enabled = True
                                        rtbDevNCh7.Enabled = False
                                        rtbDevACh7.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh7.Enabled = False
                                        rtbDevNCh7.Enabled = True
                                        rtbDevACh7.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh7.Enabled = False
                                        rtbDevNCh7.Enabled = False
                                        rtbDevACh7.Enabled = True
                                End Select
                            Case 7
                                Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                                    Case &H53S 'bw = "S"
                                        rtbDevSCh8.Enabled = True
                                        rtbDevNCh8.Enabled = False
                                        rtbDevACh8.Enabled = False
                                    Case &H4ES 'bw = "N"
                                        rtbDevSCh8.Enabled = False
                                        rtbDevNCh8.Enabled = True
                                        rtbDevACh8.Enabled = False
                                    Case &H41S 'bw = "A"
                                        rtbDevSCh8.Enabled = False
                                        rtbDevNCh8.Enabled = False
                                        rtbDevACh8.Enabled = True
                                End Select
                        End Select

                        Cursor = Cursors.WaitCursor
                        ' The index is implicitly converted to text, so index 3 sends "*993"
                        ' followed by a carriage return.
                        Dim tempSelChan As String = cmbSelectChan.SelectedIndex
                        SendCmd("*99" & tempSelChan & vbCr, 12, 1)
                        ' The same bandwidth-to-AlignBandWidth mapping as in Case 8, here read
                        ' from the selected channel's own row instead of row j.
                        Select Case currAlignmentData.ChanBandWidth(cmbSelectChan.SelectedIndex, 0)
                            Case &H53S 'bw = "S"
                                If AlignBandWidth = 2 Then
                                    rbNXDN_Prot.Checked = True
                                End If
                                AlignBandWidth = 0
                                rbAnalogProt.Enabled = False
                                rb600HzModSetup.Enabled = True
                                rbNXDN_Prot.Enabled = True
                                rbSINE_GEN.Enabled = True
                                rbNXDN1031HzMode.Enabled = True
                            Case &H4ES 'bw = "N"
                                If AlignBandWidth = 2 Then
                                    rbNXDN_Prot.Checked = True
                                End If
                                AlignBandWidth = 1
                                rbAnalogProt.Enabled = False
                                rb600HzModSetup.Enabled = True
                                rbNXDN_Prot.Enabled = True
                                rbSINE_GEN.Enabled = True
                                rbNXDN1031HzMode.Enabled = True
                            Case &H41S 'bw = "A"
                                If AlignBandWidth <> 2 Then
                                    rbAnalogProt.Checked = True
                                End If
                                AlignBandWidth = 2
                                rbAnalogProt.Enabled = True
                                rb600HzModSetup.Enabled = False
                                rbNXDN_Prot.Enabled = False
                                rbNXDN1031HzMode.Enabled = False
                                rbSINE_GEN.Enabled = False
                        End Select
                        ' Stored channels leave TempRamChan at 2 with both edge groups disabled. A
                        ' later selection of index 8 therefore sees a value other than 8 and
                        ' resends its command.
                        TempRamChan = 2
                        LastChannel = cmbSelectChan.SelectedIndex
                        gbAALBE.Enabled = False
                        gbAAUBE.Enabled = False
                    End If
            End Select

            'super narrow
            If SuperNarrowEnable Then
                ' In super-narrow mode the pairs 9/10, 11/12 and 13/14 load the S, N and A
                ' auto-deviation values. Any other index, including 0–8, turns edge alignment off.
                Select Case cmbSelectChan.SelectedIndex 'adevl adevh   for nxdn
                    Case 9, 10
                        ' The warning appears when either the bandwidth's custom deviation or the
                        ' custom balance is positive. It only informs and does not stop the
                        ' selection.
                        If CustDevS > 0 Or CustModBAL > 0 Then
                            MsgBox("The radio has custom deviation and/or balance data. When tuned, the custom data will be reset to auto-aligned values.", , "Custom Values Reset")
                        End If
                        ' The stored value is converted to text once and used for both the
                        ' scrollbar and the text box. The scrollbar assignment requires the value
                        ' to lie within its Minimum to Maximum range, or it throws.
                        Dim tempval As String = CStr(currAlignmentData.ADEVSL)
                        hsADEVL.Value = Val(tempval)
                        rtbADEVL.Text = tempval
                        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
                        tempval = CStr(currAlignmentData.ADEVSH)
                        hsADEVH.Value = Val(tempval)
                        rtbADEVH.Text = tempval
                        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
                        ' Each mode command is tried twice, and the message appears only when both
                        ' attempts return False.
                        If SendCmd("*702" & vbCr, 12, 7) = False Then
                            If SendCmd("*702" & vbCr, 12, 7) = False Then
                                MsgBox("Did not set mode.")
                            End If
                        End If
                        rbAnalogProt.Enabled = False
                        rb600HzModSetup.Enabled = True
                        rbNXDN_Prot.Enabled = True
                        rbSINE_GEN.Enabled = True
                        rbNXDN1031HzMode.Enabled = True
                        rbSINE_GEN.Enabled = True
                        ' As in the channel branches, leaving analog (2) checks the NXDN option
                        ' before AlignBandWidth becomes 0.
                        If AlignBandWidth = 2 Then
                            rbNXDN_Prot.Checked = True
                        End If
                        AlignBandWidth = 0
                    Case 11, 12
                        ' Same as the 9/10 case but for the N bandwidth: it checks CustDevN, loads
                        ' ADEVNL/ADEVNH, sends "*703" and sets AlignBandWidth to 1.
                        If CustDevN > 0 Or CustModBAL > 0 Then
                            MsgBox("The radio has custom deviation and/or balance data. When tuned, the custom data will be reset to auto-aligned values.", , "Custom Values Reset")
                        End If
                        Dim tempval As String = CStr(currAlignmentData.ADEVNL)
                        hsADEVL.Value = Val(tempval)
                        rtbADEVL.Text = tempval
                        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
                        tempval = CStr(currAlignmentData.ADEVNH)
                        hsADEVH.Value = Val(tempval)
                        rtbADEVH.Text = tempval
                        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
                        If SendCmd("*703" & vbCr, 5, 7) = False Then
                            If SendCmd("*703" & vbCr, 5, 7) = False Then
                                MsgBox("Did not set mode.")
                            End If
                        End If
                        rbAnalogProt.Enabled = False
                        rb600HzModSetup.Enabled = True
                        rbNXDN_Prot.Enabled = True
                        rbSINE_GEN.Enabled = True
                        rbNXDN1031HzMode.Enabled = True
                        rbSINE_GEN.Enabled = True
                        If AlignBandWidth = 2 Then
                            rbNXDN_Prot.Checked = True
                        End If
                        AlignBandWidth = 1
                    Case 13, 14
                        ' Analog case: AlignBandWidth is set to 2 before the values load. The
                        ' analog option is checked only when it was not already analog.
                        If CustDevA > 0 Or CustModBAL > 0 Then
                            MsgBox("The radio has custom deviation and/or balance data. When tuned, the custom data will be reset to auto-aligned values.", , "Custom Values Reset")
                        End If
                        If AlignBandWidth <> 2 Then
                            rbAnalogProt.Checked = True
                        End If
                        AlignBandWidth = 2
                        Dim tempval As String = CStr(currAlignmentData.ADEVAL)
                        hsADEVL.Value = Val(tempval)
                        rtbADEVL.Text = tempval
                        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
                        tempval = CStr(currAlignmentData.ADEVAH)
                        hsADEVH.Value = Val(tempval)
                        rtbADEVH.Text = tempval
                        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
                        If SendCmd("*701" & vbCr, 5, 7) = False Then
                            If SendCmd("*701" & vbCr, 5, 7) = False Then
                                MsgBox("Did not set mode.")
                            End If
                        End If
                        i = Len(Echo)
                        rbAnalogProt.Enabled = True
                        rb600HzModSetup.Enabled = False
                        rbNXDN_Prot.Enabled = False
                        ' rbSINE_GEN is enabled and then disabled two lines later, and the later
                        ' assignment wins, so the sine option ends up disabled for analog.
                        rbSINE_GEN.Enabled = True
                        rbNXDN1031HzMode.Enabled = False
                        rbSINE_GEN.Enabled = False
                    Case Else
                        EdgeAlignDisable()
                End Select
            Else
                ' Without super-narrow, only 5/6 (S values) and 7/8 (A values) load deviation data
                ' and send a mode command. All other indices, 9–14 included, reach
                ' EdgeAlignDisable.
                Select Case cmbSelectChan.SelectedIndex
                    ' Indices 5 and 6 are also ordinary stored channels handled above, so for them
                    ' this block runs after the channel select command.
                    Case 5, 6
                        If CustDevS > 0 Or CustModBAL > 0 Then
                            MsgBox("The radio has custom deviation and/or balance data. When tuned, the custom data will be reset to auto-aligned values.", , "Custom Values Reset")
                        End If
                        Dim tempval As String = CStr(currAlignmentData.ADEVSL)
                        hsADEVL.Value = Val(tempval)
                        rtbADEVL.Text = tempval
                        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
                        tempval = CStr(currAlignmentData.ADEVSH)
                        hsADEVH.Value = Val(tempval)
                        rtbADEVH.Text = tempval
                        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
                        If SendCmd("*702" & vbCr, 12, 7) = False Then
                            If SendCmd("*702" & vbCr, 12, 7) = False Then
                                MsgBox("Did not set mode.")
                            End If
                        End If
                        rbAnalogProt.Enabled = False
                        rb600HzModSetup.Enabled = True
                        rbNXDN_Prot.Enabled = True
                        rbSINE_GEN.Enabled = True
                        rbNXDN1031HzMode.Enabled = True
                        rbSINE_GEN.Enabled = True
                        If AlignBandWidth = 2 Then
                            rbNXDN_Prot.Checked = True
                        End If
                        AlignBandWidth = 0
                    ' Index 8 reaches here after the Case 8 branch above. Selecting 8 without
                    ' super-narrow therefore also loads the analog ADEV values and sends "*701".
                    Case 7, 8
                        If CustDevA > 0 Or CustModBAL > 0 Then
                            MsgBox("The radio has custom deviation and/or balance data. When tuned, the custom data will be reset to auto-aligned values.", , "Custom Values Reset")
                        End If
                        If AlignBandWidth <> 2 Then
                            rbAnalogProt.Checked = True
                        End If
                        AlignBandWidth = 2
                        Dim tempval As String = CStr(currAlignmentData.ADEVAL)
                        hsADEVL.Value = Val(tempval)
                        rtbADEVL.Text = tempval
                        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
                        tempval = CStr(currAlignmentData.ADEVAH)
                        hsADEVH.Value = Val(tempval)
                        rtbADEVH.Text = tempval
                        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
                        If SendCmd("*701" & vbCr, 5, 7) = False Then
                            If SendCmd("*701" & vbCr, 5, 7) = False Then
                                MsgBox("Did not set mode.")
                            End If
                        End If
                        i = Len(Echo)
                        rbAnalogProt.Enabled = True
                        rb600HzModSetup.Enabled = False
                        rbNXDN_Prot.Enabled = False
                        ' As in the super-narrow analog case, the final rbSINE_GEN assignment
                        ' leaves it disabled.
                        rbSINE_GEN.Enabled = True
                        rbNXDN1031HzMode.Enabled = False
                        rbSINE_GEN.Enabled = False
                    Case Else
                        EdgeAlignDisable()
                End Select

            End If
            ' The wait cursor set in the branches is reset here. This line is not reached on the
            ' early Exit Sub paths.
            Cursor = Cursors.Default
        End If
#End If
    End Sub
    ''' <summary>
    ''' A second channel selector that shares the transmit guard and the empty-channel check but has
    ''' no edge-pair handling, bandwidth logic or deviation loading.
    ''' </summary>
    Private Sub cmbSelectChan2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSelectChan2.SelectedIndexChanged

#If PCONLY Then
#Else
        If Reading = False Then
            If cmdTX_RX.Text = "Transmitting" Then
                cmdTX_RX_Click(sender, e)
            End If
            Select Case cmbSelectChan2.SelectedIndex
                Case 8
                    ' TempRamChan2 tracks this selector separately from TempRamChan. LastChannel,
                    ' however, is the same field the first selector's edge-pair guard reads.
                    If TempRamChan2 <> 8 Then
                        Cursor = Cursors.WaitCursor
                        ' Any exception from the "*70C" command is caught and ignored, so "*999"
                        ' is still sent and the state updates still run.
                        Try
                            SendCmd("*70C" & vbCr, 5, 7)
                        Catch ex As Exception
                            'no value in rad
                        End Try
                        SendCmd("*999" & vbCr, 12, 1)
                        TempRamChan2 = 8
                        LastChannel = 8
                    End If
                Case Else
                    If (FreqCh(cmbSelectChan2.SelectedIndex, 0) = 0 And FreqCh(cmbSelectChan2.SelectedIndex, 1) = 0) Then
                        MsgBox("The selected channel does not have frequency data.", , "No Channel Data")
                        ' Unlike the first selector there is no Exit Sub here. Re-entry through
                        ' the index-8 reset does the switching, and this call just falls through
                        ' to the cursor reset.
                        cmbSelectChan2.SelectedIndex = 8
                        LastChannel = 8
                    Else
                        Cursor = Cursors.WaitCursor
                        Dim tempSelChan As String = cmbSelectChan2.SelectedIndex
                        SendCmd("*99" & tempSelChan & vbCr, 12, 1)
                        ' Stored channels set TempRamChan2 to 2, so a later choice of index 8 on
                        ' this selector resends its commands.
                        TempRamChan2 = 2
                        LastChannel = cmbSelectChan2.SelectedIndex
                    End If
            End Select
            Cursor = Cursors.Default
        End If
#End If
    End Sub
    Private Sub rtbADEVH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbADEVH.Enter
        ' The text is captured through late binding on sender when the box gains focus, so
        ' OldValue holds the value from before the user edits it.
        OldValue = sender.Text
    End Sub

End Class
