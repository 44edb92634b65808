' Validates a frequency typed into a text box one key press at a time and commits it on Enter.
' Ordinary keys are filtered, and a decimal point is added after the third digit. Enter turns the
' text into megahertz, warns when it is out of band, snaps it to the nearer channel grid and
' writes it through FreqSetting. When TxOrRx is -1 the channel's balance and deviation bytes are
' also read back with SendCmd and the dependent tables are refreshed. The shared OldValue field
' holds the last committed text and is restored when a write fails or the user cancels.
Imports System.IO.Ports


Partial Public Class frmMain
    Inherits Form

#Region "------------- Tuning Overrides -------------"
    ''' <summary>
    ''' Returns True after any handled key, including a cancelled entry, and False only when a write
    ''' fails and the error box is shown.
    ''' </summary>
    Public Function EnterFreq(ByVal e As KeyPressEventArgs, ByVal TxOrRx As Integer, ByRef sender As Object) As Object

        Static CurrLen As Integer
        Static CurrText As String
        EnterFreq = False


        Select Case e.KeyChar
            Case Chr(Keys.Back)
            Case Chr(Keys.Enter)
                e.KeyChar = ""
                sender.MaxLength = Globals.MyLength
                Dim k As Integer
                Dim sTemp As String
                Dim iTemp As String
                Dim TempString As String
                Dim YesNo As String
                Dim CurrVal As Double
                Dim CurrStep As Integer
                Dim dTemp As Double
                Dim lTemp As Long
                Dim val1 As Long
                Dim val2 As Long
                Dim val3 As Long
                Dim val4 As Long
                ''' clean up the typed frequency
                Dim cFreq As String = ""
                ' Each "-" counts as a 0 digit and every other non-digit, including the decimal
                ' point, is dropped. So "---.------" from a cleared channel becomes all zeros.
                For k = 1 To Len(sender.Text)
                    sTemp = Mid(sender.Text, k, 1)
                    If sTemp = "-" Then
                        cFreq = cFreq + "0"
                    ElseIf IsNumeric(sTemp) Then
                        cFreq = cFreq + sTemp
                    End If
                Next
                If cFreq = "" Then
                    cFreq = "0"
                Else
                    ' Pads on the right to nine digits so the value reads as hertz. For example,
                    ' "146.52" gives "14652", then "146520000", which the division turns into
                    ' 146.52 MHz. Longer input is not cut, so ten digits give more than 1000 MHz.
                    Do Until Len(cFreq) >= 9
                        cFreq = cFreq & "0"
                    Loop
                End If
                cFreq = cFreq / 1000000

                YesNo = 1
                ' Zero is exempt because it clears the channel. MsgBox returns 1 for OK and 2 for
                ' Cancel, so Cancel falls to the final Else, which restores OldValue.
                If ((Val(cFreq) < types.RadioData.ReadOnlys.FREQLOWLIM / 1000000) Or (Val(cFreq) > types.RadioData.ReadOnlys.FREQHILIM / 1000000)) And Val(cFreq) <> 0 Then
                    warnformtxt = "Warning! The frequency is out of band. Using out of band frequencies may reduce the radio's performance or render it inoperative on that channel. Select " & Chr(34) & "OK" & Chr(34) & " to use the entered frequency, or " & Chr(34) & "Cancel" & Chr(34) & "."
                    YesNo = MsgBox(warnformtxt, MsgBoxStyle.OkCancel, "Warning!")
                End If

                If YesNo = 1 And Val(cFreq) > 0 Then
                    If VHFmodel Then
                        CurrVal = Val(cFreq) * 1000000
                        ' Adding half a step before the integer division rounds to the nearest
                        ' grid index, and val3 and val4 are the distances to the nearest 3125 Hz
                        ' and 2500 Hz points. For 146520000 Hz, val1 is 46886 (146518750, off by
                        ' 1250) and val2 is 58608 (exactly on), so the 2500 Hz branch wins and the
                        ' text becomes "146.520000". A tie also takes the Else.
                        val1 = (CurrVal + 1562.5) \ 3125
                        val2 = (CurrVal + 1250) \ 2500
                        val3 = Math.Abs(CurrVal - val1 * 3125)
                        val4 = Math.Abs(CurrVal - val2 * 2500)
                        If val3 < val4 Then
                            'use 6.25 kHz spacing
                            sender.Text = Format(Math.Round(0.003125 * (Math.Round(cFreq / 0.003125, 0)), 6), "###.000000")
                        Else
                            'use 5 kHz spacing
                            sender.Text = Format(Math.Round(0.0025 * (Math.Round(cFreq / 0.0025, 0)), 5), "###.000000")
                        End If
                    Else
                        ' Same nearest-grid test against 6250 Hz and 5000 Hz; a tie takes the Else
                        ' branch.
                        CurrVal = Val(cFreq) * 1000000
                        val1 = (CurrVal + 3125) \ 6250
                        val2 = (CurrVal + 2500) \ 5000
                        val3 = Math.Abs(CurrVal - val1 * 6250)
                        val4 = Math.Abs(CurrVal - val2 * 5000)
                        If val3 < val4 Then
                            'use 12.5 kHz spacing
                            sender.Text = Format(Math.Round(0.00625 * (Math.Round(cFreq / 0.00625, 0)), 5), "###.000000")
                        Else
                            'use 10 kHz spacing
                            sender.Text = Format(Math.Round(0.005 * (Math.Round(cFreq / 0.005, 0)), 5), "###.000000")
                        End If
                    End If

                    ' SelectionAlignment is reached late-bound through sender, so sender must be a
                    ' control that exposes it.
                    sender.SelectionAlignment = HorizontalAlignment.Center

                    Me.Refresh()
                    ' If the write fails, the text goes back to the last committed value before
                    ' the error box appears.
                    If Not FreqSetting(TxOrRx, sender.Text) Then
                        sender.Text = OldValue
                        GoTo WriteError
                    Else
                        OldValue = sender.Text
                    End If

                    If TxOrRx = -1 Then
                        ' Bit 7 of each Cust byte marks customized data for this channel, and
                        ' ChanIndex is one-based, hence the -1. The message names balance,
                        ' deviation or both, whichever flags are set.
                        If (types.currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) = 128 Or (types.currAlignmentData.CustDEVA(ChanIndex - 1) And 128) = 128 Or (types.currAlignmentData.CustDEVN(ChanIndex - 1) And 128) = 128 Then
                            warnformtxt = "Warning! This channel has customized Balance and Deviation data and will be reset!"
                            If (types.currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) = 128 And Not ((types.currAlignmentData.CustDEVA(ChanIndex - 1) And 128) = 128) And Not ((types.currAlignmentData.CustDEVN(ChanIndex - 1) And 128) = 128) Then
                                warnformtxt = "Warning! This channel has customized Balance data and will be reset!"
                            ElseIf Not ((types.currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) = 128) And (((types.currAlignmentData.CustDEVA(ChanIndex - 1) And 128) = 128) Or ((types.currAlignmentData.CustDEVN(ChanIndex - 1) And 128) = 128)) Then
                                warnformtxt = "Warning! This channel has customized Deviation data and will be reset!"
                            End If
                            MsgBox(warnformtxt, MsgBoxStyle.OkOnly, "Warning!")
                            Me.Refresh()

                        Else

                        End If


                        ' Each channel owns an 80-byte block starting at 7516, and offsets 52, 54
                        ' and 72 are read into MODBAL, DEVIATIONA and DEVIATIONN. For ChanIndex 2
                        ' the first address is 80 + 7516 + 52 = 7648. In each reply, characters
                        ' 13-14 give the value and characters 11-12 give the custom-flag byte.
                        If Not SendCmd("*05" & formattedHexint((ChanIndex - 1) * 80 + 7516 + 52, 4) & vbCr, 7, 1) Then GoTo WriteError
                        types.currAlignmentData.MODBAL(ChanIndex - 1) = hex2num(Mid(Echo, 13, 2))
                        types.currAlignmentData.CustMODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 11, 2)))
                        If Not SendCmd("*05" & formattedHexint((ChanIndex - 1) * 80 + 7516 + 54, 4) & vbCr, 7, 1) Then GoTo WriteError
                        types.currAlignmentData.DEVIATIONA(ChanIndex - 1) = hex2num(Mid(Echo, 13, 2))
                        types.currAlignmentData.CustDEVA(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 11, 2)))
                        If Not SendCmd("*05" & formattedHexint((ChanIndex - 1) * 80 + 7516 + 72, 4) & vbCr, 7, 1) Then GoTo WriteError
                        types.currAlignmentData.DEVIATIONN(ChanIndex - 1) = hex2num(Mid(Echo, 13, 2))
                        types.currAlignmentData.CustDEVN(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 11, 2)))
                        ' The tables are reloaded after the read-back so they show the values just
                        ' stored.
                        LoadDevTable()
                        LoadBalTable()
                        LoadHiPowerTable()
                        LoadLowPowerTable()

                    End If
                    UpdateRNET()
                    UpdateChanCmbo()
                ElseIf Val(cFreq) = 0 Then
                    ' Zero is written in numeric form, but after a successful clear the box shows
                    ' "---.------", which is also stored in OldValue.
                    sender.Text = "000.000000"


                    If Not FreqSetting(TxOrRx, sender.Text) Then
                        sender.Text = OldValue
                        GoTo WriteError
                    Else
                        sender.Text = "---.------"
                        OldValue = sender.Text
                        LoadBalTable()
                        LoadDevTable()
                        LoadHiPowerTable()
                        LoadLowPowerTable()
                        UpdateRNET()
                        UpdateChanCmbo()
                    End If
                Else
                    sender.Text = OldValue
                End If
            Case "."c
                ' A second decimal point is swallowed.
                If InStr(1, sender.Text, ".", CompareMethod.Text) <> 0 Then
                    e.KeyChar = ""
                    Debug.Print("found")
                End If
            Case Else
                ' The "." case is matched above, so only digits reach this test. Every other key
                ' except Backspace and Enter is suppressed.
                If InStr("0123456789.", e.KeyChar) > 0 Then
                    CurrLen = sender.TextLength
                    ' After three digits with no point, the point is appended and the caret moved
                    ' past it, so typing 1465 shows "146.5".
                    If CurrLen = 3 And InStr(1, sender.Text, ".", CompareMethod.Text) = 0 Then
                        sender.Text = Mid(sender.Text, 1, 3) + "."
                        CurrLen = 4

                        sender.SelectionStart = CurrLen
                    End If
                Else
                    e.KeyChar = ""
                End If
        End Select


        EnterFreq = True

        Me.Cursor = Cursors.Default
        Exit Function
' Reached only from a failed SendCmd or FreqSetting, leaving the function's result False.
WriteError:
        MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        Me.Cursor = Cursors.Default
    End Function
#End Region

End Class
