' Reads a radio over the serial link and fills the main form from what it sends, and also handles
' the form's transmit/receive, monitor, terminal and menu buttons. ReadRadio stops any
' transmission, shows the status box, waits for the model, then for all data. It then converts the
' input buffer into RadioData and calls LoadMainFormData_Plus to fill labels and the tab pages.
' The flags LoadingFormData and Reading are raised for the whole read and cleared on every exit.
' The text of cmdTX_RX and cmdMonitor holds their on/off state, so any change to those captions
' must match the string tests.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Function ReadRadio() As Boolean
        Dim retValue As Boolean = False
        Dim ReadErrorsStr As String = ""
        'Added In 49.01
        LoadingFormData = True
        Dim radioModel As Byte            'Read by ListenforModel call
        Dim Baud As Single                'Actual Baud rate of connection valid in ReadRadio only
        Reading = True
        PingRadio()
        SendCmd("*96" & vbCr, 8, 1)


        ' The button caption is the transmit state, and any caption other than "Receiving" makes
        ' the handler stop transmitting, so the radio is back in receive before it is read.
        If cmdTX_RX.Text = "Transmitting" Then
            Call cmdTX_RX_Click(New Object, New System.EventArgs)
        End If

        Cursor = Cursors.WaitCursor

        ' Only indexes 1 to 7, or above 8, are moved to 8; index 0 or -1 (nothing selected) is
        ' left alone. For example, index 3 becomes 8 and LastChannel is set to match.
        If cmbSelectChan.SelectedIndex <> 8 And cmbSelectChan.SelectedIndex > 0 Then
            cmbSelectChan.SelectedIndex = 8
            LastChannel = 8
            gbAALBE.Enabled = False
            gbAAUBE.Enabled = False
            pnlDevBal.Enabled = True
        End If

        ' The status box is shown and painted by hand because the read below blocks the UI thread,
        ' so the form gets no chance to repaint by itself.
        ProgressBar1.Value = 0
        gbStatus.BringToFront()
        ProgressBar1.Visible = True
        gbStatus.Visible = True
        gbStatus.Refresh()
        pnlSplash.Visible = False
        Refresh()
        ReadErrorsStr = ""
        SetStatus("Reading Radio")
        Refresh()

        ' If no model answers, everything set above is undone: status hidden, cursor restored,
        ' both flags cleared. The function then returns False, the only False result.
        If ListenForModel(radioModel, ReadErrorsStr, Baud, MemMapId) = False Then
            Beep()
            MsgBox("Radio is not detected or radio is busy! Try cycling the power on the radio, wait for the green LED to to go out, and try again. ", MsgBoxStyle.Critical, "No Radio!")
            HideStatus()
            Cursor = Cursors.Default
            Reading = False
            LoadingFormData = False
            Return retValue
        End If


        SendCmd("*96" & vbCr, 8, 1)

        ProgressBar1.Value = 25                         '1 bar up
        ProgressBar1.Refresh()

        ' The progress bar jumps from 25 to 100 only when all data arrived; on failure it stays at
        ' 25 until HideStatus hides it.
        Dim LADret As Boolean = ListenForAllData()

        If (LADret = True) Then
            ' RadioData must be filled from inBuf before LoadMainFormData_Plus, which reads every
            ' label and page value from RadioData.
            Comm.InBuftoRadioData(RadioData, inBuf)
            LoadMainFormData_Plus()
            ProgressBar1.Value = 100                        '4 bars (1 more) total
            ProgressBar1.Refresh()
        End If

        HideStatus()
        Cursor = Cursors.Default
        Reading = False
        ' Zeroing the change count after the load makes the just-read values count as unchanged.
        ChangesMade = 0
        LoadingFormData = False                                      'Danger zone ahead

        'When ReadRadio() returns true the radio was identified
        retValue = True

        Return retValue

    End Function

    ' The status box is the first control of flpMain while it shows.
    Public Sub SetStatus(ByVal StatusText As String)
        ' The bar is reset to 0 each time a new status is set, so callers start from an empty bar.
        lblProg.Text = StatusText
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        gbStatus.BringToFront()
        gbStatus.Visible = True
        gbStatus.Refresh()
    End Sub

    Public Sub UpdateStatusText(ByVal StatusText As String)
        lblProg.Text = StatusText
        gbStatus.Refresh()
    End Sub

    ''' <summary>
    ''' Pairs with SetStatus, undoing both its BringToFront and its Visible.
    ''' </summary>
    Public Sub HideStatus()
        gbStatus.SendToBack()
        gbStatus.Visible = False
    End Sub

    Public Sub UpdateProgressBar(ByVal Bar As ProgressBar, ByVal Amount As Integer)
        ' Wraps instead of overflowing. With Maximum 100, Value 90 and Amount 20, the sum 110 is
        ' over the limit, so Value goes to 0 and then to 20. A sum below Minimum is not caught and
        ' the ProgressBar setter throws.
        If Bar.Value + Amount > Bar.Maximum Then Bar.Value = 0
        Bar.Value = Bar.Value + Amount
        Bar.Refresh()
    End Sub

#Region "Transmit/recieve controls"
    '_____________________________________________________________________________________________

    '##########################################################################
    'This is the transmit / recieve control for alignments. The button will 
    'change appearence and text depending upon state. It makes appropriate calls
    'to the radio to go into transmit or recieve.
    '##########################################################################
    Private Sub cmdTX_RX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTX_RX.Click

        ' The tab captions choose the branch, so renaming the "Alignment" or "Power Table" tab
        ' changes which commands are sent.
        If tcMain.SelectedTab.Text = "Alignment" Then

            If tcAlign.SelectedTab.Text = "Power Table" Then
                'This will select between transmitting and setting colors and recieviing
                If cmdTX_RX.Text = "Receiving" Then
                    'Try to transmit
                    If cmbPwrTblFreq.Text = "Not Selected or Add" Or cmbPwrTblPwrLvl.Text = "Not Selected or Add" Then
                        ' Both combos must have a real choice before keying; the placeholder text
                        ' "Not Selected or Add" counts as no choice.
                        MsgBox("No Frequency or Power Level Selected!", MsgBoxStyle.OkOnly, "Setup Error")
                    Else
                        hsPwrTblPot.Enabled = True
                        ' A zero TempRamChan is bumped to 1 before keying up.
                        If TempRamChan = 0 Then
                            TempRamChan = 1
                        End If

                        ' The frequency comes from PwrTblFreq at the combo's selected index, so
                        ' that array must stay in step with the combo's items.
                        SendCmd("*09" & PwrTblFreq(cmbPwrTblFreq.SelectedIndex) & "t" & vbCr, 15, 2)
                        SendCmd("*13" & vbCr, 5, 1)
                        ' CInt throws InvalidCastException if the pot box holds non-numeric text,
                        ' which leaves the caption still at "Receiving" after the earlier commands
                        ' were sent.
                        SendCmd("*46" & formattedHexint(CInt(rtbPwrTblPot.Text), 2) & vbCr, 1, 1)

                        ' The frequency and power combos stay locked while transmitting, so the
                        ' selection used for the commands above cannot change under a live
                        ' carrier.
                        cmdTX_RX.Text = "Transmitting"
                        cmdTX_RX.BackColor = Color.Red
                        cmbPwrTblFreq.Enabled = False
                        cmbPwrTblPwrLvl.Enabled = False
                    End If
                Else
                    'transmitting, stop transmitting
                    hsPwrTblPot.Enabled = False
                    ' The unkey command is sent before the caption and colors are reset, so the UI
                    ' shows receive only after the command has gone out.
                    SendCmd("*14" & vbCr, 5, 1)

                    cmdTX_RX.BackColor = SystemColors.ButtonFace
                    cmdTX_RX.Text = "Receiving"
                    cmbPwrTblFreq.Enabled = True
                    cmbPwrTblPwrLvl.Enabled = True
                End If

                Cursor = Cursors.Default
                'If its not power table, there is only one other control, the non-PT push button
            Else
                ' Outside the power table, the same caption toggle also locks gbModemProtocol2
                ' while transmitting.
                If cmdTX_RX.Text = "Receiving" Then
                    SendCmd("*13" & vbCr, 5, 1)

                    cmdTX_RX.Text = "Transmitting"
                    cmdTX_RX.BackColor = Color.Red
                    gbModemProtocol2.Enabled = False
                Else
                    'transmitting, stop transmitting
                    SendCmd("*14" & vbCr, 5, 1)
                    cmdTX_RX.BackColor = SystemColors.ButtonFace
                    cmdTX_RX.Text = "Receiving"
                    gbModemProtocol2.Enabled = True
                End If

                Cursor = Cursors.Default
            End If
        Else
            ' On every tab other than Alignment, only the key and unkey commands are sent, with no
            ' extra controls locked.
            If cmdTX_RX.Text = "Receiving" Then
                'Transmit
                SendCmd("*13" & vbCr, 5, 1)

                cmdTX_RX.Text = "Transmitting"
                cmdTX_RX.BackColor = Color.Red
            Else
                'transmitting, stop transmitting
                SendCmd("*14" & vbCr, 5, 1)
                cmdTX_RX.BackColor = SystemColors.ButtonFace
                cmdTX_RX.Text = "Receiving"
            End If
            Cursor = Cursors.Default
        End If
    End Sub

    '_____________________________________________________________________________________________

#End Region

    ''' <summary>
    ''' Only clears pnlDevBal.Enabled; it does not touch the per-channel boxes that EdgeAlignDisable
    ''' turns on.
    ''' </summary>
    Private Sub EdgeAlignEnable()
        'disables the panel
        pnlDevBal.Enabled = False
    End Sub

    ''' <summary>
    ''' Turns on the panel, its table, and all three deviation boxes (S, N, A) for each of the eight
    ''' channels.
    ''' </summary>
    Private Sub EdgeAlignDisable()
        'called when a frequency MODE (High/Low) is selected
        pnlDevBal.Enabled = True
        'for the channel they are selected..
        tlpDevBal_1.Enabled = True

        rtbDevSCh1.Enabled = True
        rtbDevNCh1.Enabled = True
        rtbDevACh1.Enabled = True

        'channel 2
        rtbDevSCh2.Enabled = True
        rtbDevNCh2.Enabled = True
        rtbDevACh2.Enabled = True

        'channel 3
        rtbDevSCh3.Enabled = True
        rtbDevNCh3.Enabled = True
        rtbDevACh3.Enabled = True

        'channel 4
        rtbDevSCh4.Enabled = True
        rtbDevNCh4.Enabled = True
        rtbDevACh4.Enabled = True

        'channel 5
        rtbDevSCh5.Enabled = True
        rtbDevNCh5.Enabled = True
        rtbDevACh5.Enabled = True

        'channel 6
        rtbDevSCh6.Enabled = True
        rtbDevNCh6.Enabled = True
        rtbDevACh6.Enabled = True

        'channel 7
        rtbDevSCh7.Enabled = True
        rtbDevNCh7.Enabled = True
        rtbDevACh7.Enabled = True

        'channel 8
        rtbDevSCh8.Enabled = True
        rtbDevNCh8.Enabled = True
        rtbDevACh8.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns on the file, radio and print menu items together, so they can be re-enabled after
    ''' having been turned off.
    ''' </summary>
    Public Sub EnableMenus()
        OpenFile.Enabled = True
        SaveFile.Enabled = True
        Print.Enabled = True
        ReadRadioToolStripMenuItem.Enabled = True
        ProgramRadioToolStripMenuItem.Enabled = True
        TerminalModeToolStripMenuItem.Enabled = True
        UpgradeFirmwareToolStripMenuItem.Enabled = True
        RadioPersonalityToolStripMenuItem.Enabled = True
        ProgramIDToolStripMenuItem.Enabled = True
        SelcallMenuItem.Enabled = True
        PTuneRadioToolStripMenuItem.Enabled = True
    End Sub

    Private Sub PageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetup.Click
        Page_Setup()
    End Sub

    Private Sub PrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview.Click
        Print_Preview(sender, e)
    End Sub


    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click
        PrintRadioData()
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click

        Me.Close()

    End Sub

    Private Sub SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFile.Click
        SaveCFG()
    End Sub

    Private Sub Open4Disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open4Disp.Click
        LoadFromFile()
    End Sub

    Private Sub ReadRadioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadRadioToolStripMenuItem.Click, cmdReadRadio.Click
        ReadRadio()
    End Sub

    Private Sub cmdCommitROM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommitROM.Click
        CommitROM()
    End Sub

    ' The Terminal group takes the place of the tabs while Timer1 shows what the radio sends;
    ' choosing the item again puts the tabs back.
    Private Sub TerminalModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminalModeToolStripMenuItem.Click
        ' Timer1's running state is the terminal-mode flag: a running timer means the terminal is
        ' showing, so this click hides it.
        If Timer1.Enabled Then
            Timer1.Stop()
            gbterminal.SendToBack()
        Else
            gbterminal.BringToFront()
            rtbTerminal.Focus()
            Timer1.Start()
        End If
    End Sub

    Private Sub cmdMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMonitor.Click
        ' Any transmission is stopped first, because the caption test on cmdTX_RX always takes the
        ' stop path when it reads "Transmitting".
        If cmdTX_RX.Text = "Transmitting" Then
            cmdTX_RX_Click(sender, e)
            'if you are transmitting, don't even worry about anything else, just stop transmitting.
        End If
        ' A caption matching neither case sends nothing, so both caption strings here must match
        ' those set below.
        Select Case cmdMonitor.Text
            Case "Open Squelch"
                SendCmd("*480" & vbCr, 1, 1)
                cmdMonitor.BackColor = SystemColors.ButtonFace
                cmdMonitor.Text = "Monitor"
            Case "Monitor"
                SendCmd("*481" & vbCr, 1, 1)
                cmdMonitor.BackColor = SystemColors.ButtonHighlight
                cmdMonitor.Text = "Open Squelch"
        End Select

        Cursor = Cursors.Default
    End Sub
#Region "Radio Calibration Routines"

    ' ----------------------------------------------------------------------------
    Public Function LoadMainFormData_Plus() As Boolean
        'Plus indicates that is does some unique things on main form
        Dim goodLoad As Boolean = True
        LoadingFormData = True

        ' The serial is copied through lblSN2.Text into ProductID, so ProductID gets exactly what
        ' the label shows.
        lblSN.Text = "SN: " & RadioData.ReadOnlys.SERIALN
        'Added June,08,2011, was not loading serial no in 9.xx alignment tab?
        lblSN2.Text = RadioData.ReadOnlys.SERIALN
        '20110930 previously has no .text so the serial number was not being updated for 
        'protokeyid for read and write.
        RadioData.ProductID.RadioSerialNum = lblSN2.Text

        ' Month, day and year are joined with "/" as stored, with no padding, so 3, 7 and 21 show
        ' as "3/7/21".
        lblSUM_DateLastProgrammed.Text = RadioData.ReadOnlys.DOPMNTH & "/" & RadioData.ReadOnlys.DOPDAY & "/" & RadioData.ReadOnlys.DOPYR
        ' Week and year are joined with no separator.
        lblSUM_DOM.Text = RadioData.ReadOnlys.DOMWK & RadioData.ReadOnlys.DOMYR
        lblFirmware.Text = fwrevSTR
        lblSumLowBandEdge.Text = RadioData.ReadOnlys.FREQLOWLIM
        lblSumUpperBandEdge.Text = RadioData.ReadOnlys.FREQHILIM

        'Added 49.01 current main code starts at 51.17
        If fwrev = 51.01F Then
            Company.SuperNarrowEnable = False
        Else
            Company.SuperNarrowEnable = True
        End If

        ' The eight bandwidth radio buttons, the S label and the eight S deviation boxes are shown
        ' or hidden together from that one flag.
        If Company.SuperNarrowEnable = False Then
            rbNXDNbwSCH1.Visible = False
            rbNXDNbwSCH2.Visible = False
            rbNXDNbwSCH3.Visible = False
            rbNXDNbwSCH4.Visible = False
            rbNXDNbwSCH5.Visible = False
            rbNXDNbwSCH6.Visible = False
            rbNXDNbwSCH7.Visible = False
            rbNXDNbwSCH8.Visible = False
            lblDevSCh.Visible = False
            rtbDevSCh1.Visible = False
            rtbDevSCh2.Visible = False
            rtbDevSCh3.Visible = False
            rtbDevSCh4.Visible = False
            rtbDevSCh5.Visible = False
            rtbDevSCh6.Visible = False
            rtbDevSCh7.Visible = False
            rtbDevSCh8.Visible = False
        Else
            rbNXDNbwSCH1.Visible = True
            rbNXDNbwSCH2.Visible = True
            rbNXDNbwSCH3.Visible = True
            rbNXDNbwSCH4.Visible = True
            rbNXDNbwSCH5.Visible = True
            rbNXDNbwSCH6.Visible = True
            rbNXDNbwSCH7.Visible = True
            rbNXDNbwSCH8.Visible = True
            lblDevSCh.Visible = True
            rtbDevSCh1.Visible = True
            rtbDevSCh2.Visible = True
            rtbDevSCh3.Visible = True
            rtbDevSCh4.Visible = True
            rtbDevSCh5.Visible = True
            rtbDevSCh6.Visible = True
            rtbDevSCh7.Visible = True
            rtbDevSCh8.Visible = True
        End If


        lblSUM_CustomerIDNum.Text = RadioData.ProductID.CustomerIDNum
        'Get Cusomtomer ID "XX0000"
        If HighPower = True Then
            If VHFmodel Then
                'VHF model
                lblFCCID.Text = "AIERIT53-16530"
                lblICID.Text = "1084A-RIT5346530"
            Else
                'UHF models
                lblFCCID.Text = "AIERIT53-46530"
                lblICID.Text = "1084A-RIT5346530"
            End If
        Else
            If VHFmodel Then
                'VHF model
                lblFCCID.Text = "AIERIT53-16006"
                lblICID.Text = "1084A-RIT5316006"
            Else
                'UHF models
                lblFCCID.Text = "AIERIT53-46006"
                lblICID.Text = "1084A-RIT5346006"
            End If
        End If


        ' ----------------------------------- power, frequency from formdatamap ------------------------------
        SetPowerLimits()                   ' developer set file determines. Can be overridden by loading a oud file
        Load_Frequency_Data()
        LoadSettings()                    'these functions call Load formdata map functions as well
        ' The NXDN page is loaded only for NXDN models, and debug data only when debugEn is set;
        ' the other loaders always run.
        If NXDNmodel Then LoadNXDN_Data()
        LoadANALOG_Data()
        Load_Alignment_Data()
        Load_EncryptData()
        If debugEn Then Load_Debug()

        ' No path sets goodLoad to False, so the function returns True.
        Return goodLoad
    End Function


#End Region

End Class
