Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'chkBCLTxInhibitCH2
        '
        Me.chkBCLTxInhibitCH2.UseVisualStyleBackColor = False
        '
        'rtbPWRLCh2
        '
        Me.rtbPWRLCh2.Location = New System.Drawing.Point(152, 22)
        Me.rtbPWRLCh2.MaxLength = 5
        Me.rtbPWRLCh2.Multiline = False
        Me.rtbPWRLCh2.Name = "rtbPWRLCh2"
        Me.rtbPWRLCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh2.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh2.TabIndex = 66
        Me.rtbPWRLCh2.Tag = "D|5|35|"
        Me.rtbPWRLCh2.Text = "125"
        '
        'lblPWRLCh
        '
        Me.lblPWRLCh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPWRLCh.AutoSize = True
        Me.lblPWRLCh.Location = New System.Drawing.Point(4, 25)
        Me.lblPWRLCh.Name = "lblPWRLCh"
        Me.lblPWRLCh.Size = New System.Drawing.Size(86, 15)
        Me.lblPWRLCh.TabIndex = 80
        Me.lblPWRLCh.Text = "TX Low Power"
        '
        'rtbPWRLCh1
        '
        Me.rtbPWRLCh1.Location = New System.Drawing.Point(100, 22)
        Me.rtbPWRLCh1.MaxLength = 5
        Me.rtbPWRLCh1.Multiline = False
        Me.rtbPWRLCh1.Name = "rtbPWRLCh1"
        Me.rtbPWRLCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh1.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh1.TabIndex = 65
        Me.rtbPWRLCh1.Tag = "D|5|35|"
        Me.rtbPWRLCh1.Text = "125"
        '
        'rtbPWRHCh2
        '
        Me.rtbPWRHCh2.Location = New System.Drawing.Point(152, 50)
        Me.rtbPWRHCh2.MaxLength = 5
        Me.rtbPWRHCh2.Multiline = False
        Me.rtbPWRHCh2.Name = "rtbPWRHCh2"
        Me.rtbPWRHCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh2.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh2.TabIndex = 64
        Me.rtbPWRHCh2.Tag = "D|5|35|"
        Me.rtbPWRHCh2.Text = "125"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(167, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label18.Size = New System.Drawing.Size(14, 17)
        Me.Label18.TabIndex = 83
        Me.Label18.Text = "2"
        '
        'lblPerChVal1
        '
        Me.lblPerChVal1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPerChVal1.AutoSize = True
        Me.lblPerChVal1.Location = New System.Drawing.Point(111, 1)
        Me.lblPerChVal1.Name = "lblPerChVal1"
        Me.lblPerChVal1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPerChVal1.Size = New System.Drawing.Size(23, 17)
        Me.lblPerChVal1.TabIndex = 0
        Me.lblPerChVal1.Text = "   1"
        '
        'lblPerChVal
        '
        Me.lblPerChVal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPerChVal.Location = New System.Drawing.Point(4, 3)
        Me.lblPerChVal.Name = "lblPerChVal"
        Me.lblPerChVal.Size = New System.Drawing.Size(89, 15)
        Me.lblPerChVal.TabIndex = 0
        Me.lblPerChVal.Text = "Channel"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 15)
        Me.Label24.TabIndex = 79
        Me.Label24.Text = "TX High Power"
        '
        'lblBCLTxInhibit
        '
        Me.lblBCLTxInhibit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBCLTxInhibit.AutoSize = True
        Me.lblBCLTxInhibit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBCLTxInhibit.Location = New System.Drawing.Point(4, 78)
        Me.lblBCLTxInhibit.Name = "lblBCLTxInhibit"
        Me.lblBCLTxInhibit.Size = New System.Drawing.Size(44, 13)
        Me.lblBCLTxInhibit.TabIndex = 143
        Me.lblBCLTxInhibit.Text = "TX BCL"
        Me.lblBCLTxInhibit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbPWRHCh1
        '
        Me.rtbPWRHCh1.Location = New System.Drawing.Point(100, 50)
        Me.rtbPWRHCh1.MaxLength = 5
        Me.rtbPWRHCh1.Multiline = False
        Me.rtbPWRHCh1.Name = "rtbPWRHCh1"
        Me.rtbPWRHCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh1.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh1.TabIndex = 82
        Me.rtbPWRHCh1.Tag = "D|5|35|"
        Me.rtbPWRHCh1.Text = "125"
        '
        'rtbCustID
        '
        Me.rtbCustID.Location = New System.Drawing.Point(78, 9)
        Me.rtbCustID.MaxLength = 35
        Me.rtbCustID.Name = "rtbCustID"
        Me.rtbCustID.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCustID.ShowSelectionMargin = True
        Me.rtbCustID.Size = New System.Drawing.Size(272, 21)
        Me.rtbCustID.TabIndex = 149
        Me.rtbCustID.Text = ""
        '
        'LblCustomerID
        '
        Me.LblCustomerID.AutoSize = True
        Me.LblCustomerID.BackColor = System.Drawing.SystemColors.Control
        Me.LblCustomerID.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCustomerID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCustomerID.Location = New System.Drawing.Point(7, 14)
        Me.LblCustomerID.Name = "LblCustomerID"
        Me.LblCustomerID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCustomerID.Size = New System.Drawing.Size(65, 14)
        Me.LblCustomerID.TabIndex = 148
        Me.LblCustomerID.Text = "Customer ID"
        '
        'gbTXTimeOutTimer
        '
        Me.gbTXTimeOutTimer.Controls.Add(Me.rtbTXTimeOut)
        Me.gbTXTimeOutTimer.Controls.Add(Me.lblTXTimeOut)
        Me.gbTXTimeOutTimer.Controls.Add(Me.rbTXTimerOff)
        Me.gbTXTimeOutTimer.Controls.Add(Me.rbTXTimerOn)
        Me.gbTXTimeOutTimer.Location = New System.Drawing.Point(226, 46)
        Me.gbTXTimeOutTimer.Name = "gbTXTimeOutTimer"
        Me.gbTXTimeOutTimer.Size = New System.Drawing.Size(363, 56)
        Me.gbTXTimeOutTimer.TabIndex = 82
        Me.gbTXTimeOutTimer.TabStop = False
        Me.gbTXTimeOutTimer.Text = "TX Timeout Timer"
        '
        'rtbTXTimeOut
        '
        Me.rtbTXTimeOut.Location = New System.Drawing.Point(305, 19)
        Me.rtbTXTimeOut.MaxLength = 3
        Me.rtbTXTimeOut.Name = "rtbTXTimeOut"
        Me.rtbTXTimeOut.Size = New System.Drawing.Size(47, 21)
        Me.rtbTXTimeOut.TabIndex = 5
        Me.rtbTXTimeOut.Tag = "D|0|255|"
        Me.rtbTXTimeOut.Text = ""
        '
        'lblTXTimeOut
        '
        Me.lblTXTimeOut.AutoSize = True
        Me.lblTXTimeOut.Location = New System.Drawing.Point(156, 22)
        Me.lblTXTimeOut.Name = "lblTXTimeOut"
        Me.lblTXTimeOut.Size = New System.Drawing.Size(144, 15)
        Me.lblTXTimeOut.TabIndex = 4
        Me.lblTXTimeOut.Text = "Timeout Time  1 - 255 (s)"
        '
        'rbTXTimerOff
        '
        Me.rbTXTimerOff.AutoSize = True
        Me.rbTXTimerOff.Location = New System.Drawing.Point(84, 20)
        Me.rbTXTimerOff.Name = "rbTXTimerOff"
        Me.rbTXTimerOff.Size = New System.Drawing.Size(40, 19)
        Me.rbTXTimerOff.TabIndex = 3
        Me.rbTXTimerOff.TabStop = True
        Me.rbTXTimerOff.Text = "Off"
        Me.rbTXTimerOff.UseVisualStyleBackColor = True
        '
        'rbTXTimerOn
        '
        Me.rbTXTimerOn.AutoSize = True
        Me.rbTXTimerOn.Location = New System.Drawing.Point(12, 20)
        Me.rbTXTimerOn.Name = "rbTXTimerOn"
        Me.rbTXTimerOn.Size = New System.Drawing.Size(41, 19)
        Me.rbTXTimerOn.TabIndex = 2
        Me.rbTXTimerOn.TabStop = True
        Me.rbTXTimerOn.Text = "On"
        Me.rbTXTimerOn.UseVisualStyleBackColor = True
        '
        'gbCOMNHIPWR
        '
        Me.gbCOMNHIPWR.Controls.Add(Me.hsCOMNHIPWR)
        Me.gbCOMNHIPWR.Controls.Add(Me.rtbCOMNHIPWR)
        Me.gbCOMNHIPWR.Location = New System.Drawing.Point(225, 167)
        Me.gbCOMNHIPWR.Name = "gbCOMNHIPWR"
        Me.gbCOMNHIPWR.Size = New System.Drawing.Size(285, 46)
        Me.gbCOMNHIPWR.TabIndex = 78
        Me.gbCOMNHIPWR.TabStop = False
        Me.gbCOMNHIPWR.Text = "TX High Power"
        '
        'hsCOMNHIPWR
        '
        Me.hsCOMNHIPWR.LargeChange = 100
        Me.hsCOMNHIPWR.Location = New System.Drawing.Point(10, 20)
        Me.hsCOMNHIPWR.Maximum = 3600
        Me.hsCOMNHIPWR.Minimum = 500
        Me.hsCOMNHIPWR.Name = "hsCOMNHIPWR"
        Me.hsCOMNHIPWR.Size = New System.Drawing.Size(195, 18)
        Me.hsCOMNHIPWR.SmallChange = 10
        Me.hsCOMNHIPWR.TabIndex = 46
        Me.hsCOMNHIPWR.Value = 500
        '
        'rtbCOMNHIPWR
        '
        Me.rtbCOMNHIPWR.Location = New System.Drawing.Point(227, 18)
        Me.rtbCOMNHIPWR.MaxLength = 5
        Me.rtbCOMNHIPWR.Name = "rtbCOMNHIPWR"
        Me.rtbCOMNHIPWR.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCOMNHIPWR.Size = New System.Drawing.Size(45, 21)
        Me.rtbCOMNHIPWR.TabIndex = 47
        Me.rtbCOMNHIPWR.Tag = "D|5|35|"
        Me.rtbCOMNHIPWR.Text = ""
        '
        'gbTestPin
        '
        Me.gbTestPin.Controls.Add(Me.rbPTT_Pol_Lo)
        Me.gbTestPin.Controls.Add(Me.rbPTT_Pol_Hi)
        Me.gbTestPin.Location = New System.Drawing.Point(6, 46)
        Me.gbTestPin.Name = "gbTestPin"
        Me.gbTestPin.Size = New System.Drawing.Size(202, 56)
        Me.gbTestPin.TabIndex = 18
        Me.gbTestPin.TabStop = False
        Me.gbTestPin.Text = "Test Pin Input Logic Level (PTT)"
        '
        'rbPTT_Pol_Lo
        '
        Me.rbPTT_Pol_Lo.AutoSize = True
        Me.rbPTT_Pol_Lo.Location = New System.Drawing.Point(105, 20)
        Me.rbPTT_Pol_Lo.Name = "rbPTT_Pol_Lo"
        Me.rbPTT_Pol_Lo.Size = New System.Drawing.Size(82, 19)
        Me.rbPTT_Pol_Lo.TabIndex = 3
        Me.rbPTT_Pol_Lo.TabStop = True
        Me.rbPTT_Pol_Lo.Text = "Active Low"
        Me.rbPTT_Pol_Lo.UseVisualStyleBackColor = True
        '
        'rbPTT_Pol_Hi
        '
        Me.rbPTT_Pol_Hi.AutoSize = True
        Me.rbPTT_Pol_Hi.Location = New System.Drawing.Point(12, 20)
        Me.rbPTT_Pol_Hi.Name = "rbPTT_Pol_Hi"
        Me.rbPTT_Pol_Hi.Size = New System.Drawing.Size(85, 19)
        Me.rbPTT_Pol_Hi.TabIndex = 2
        Me.rbPTT_Pol_Hi.TabStop = True
        Me.rbPTT_Pol_Hi.Text = "Active High"
        Me.rbPTT_Pol_Hi.UseVisualStyleBackColor = True
        '
        'gbRedLed
        '
        Me.gbRedLed.Controls.Add(Me.rbTX)
        Me.gbRedLed.Controls.Add(Me.rbRdOff)
        Me.gbRedLed.Location = New System.Drawing.Point(595, 139)
        Me.gbRedLed.Name = "gbRedLed"
        Me.gbRedLed.Size = New System.Drawing.Size(150, 43)
        Me.gbRedLed.TabIndex = 7
        Me.gbRedLed.TabStop = False
        Me.gbRedLed.Text = "Red LED"
        '
        'rbTX
        '
        Me.rbTX.AutoSize = True
        Me.rbTX.Location = New System.Drawing.Point(57, 20)
        Me.rbTX.Name = "rbTX"
        Me.rbTX.Size = New System.Drawing.Size(40, 19)
        Me.rbTX.TabIndex = 3
        Me.rbTX.TabStop = True
        Me.rbTX.Text = "TX"
        Me.rbTX.UseVisualStyleBackColor = True
        '
        'rbRdOff
        '
        Me.rbRdOff.AutoSize = True
        Me.rbRdOff.Location = New System.Drawing.Point(12, 20)
        Me.rbRdOff.Name = "rbRdOff"
        Me.rbRdOff.Size = New System.Drawing.Size(40, 19)
        Me.rbRdOff.TabIndex = 2
        Me.rbRdOff.TabStop = True
        Me.rbRdOff.Text = "Off"
        Me.rbRdOff.UseVisualStyleBackColor = True
        '
        'gbGreenLed
        '
        Me.gbGreenLed.Controls.Add(Me.rbRXData)
        Me.gbGreenLed.Controls.Add(Me.rbCarDet)
        Me.gbGreenLed.Controls.Add(Me.rbPowerOn)
        Me.gbGreenLed.Controls.Add(Me.rbGrOFF)
        Me.gbGreenLed.Controls.Add(Me.rbRXSynthLock)
        Me.gbGreenLed.Location = New System.Drawing.Point(595, 3)
        Me.gbGreenLed.Name = "gbGreenLed"
        Me.gbGreenLed.Size = New System.Drawing.Size(150, 132)
        Me.gbGreenLed.TabIndex = 13
        Me.gbGreenLed.TabStop = False
        Me.gbGreenLed.Text = "Green LED"
        '
        'rbRXData
        '
        Me.rbRXData.AutoSize = True
        Me.rbRXData.Location = New System.Drawing.Point(12, 110)
        Me.rbRXData.Name = "rbRXData"
        Me.rbRXData.Size = New System.Drawing.Size(71, 19)
        Me.rbRXData.TabIndex = 6
        Me.rbRXData.TabStop = True
        Me.rbRXData.Text = "RX Data"
        Me.rbRXData.UseVisualStyleBackColor = True
        '
        'rbCarDet
        '
        Me.rbCarDet.AutoSize = True
        Me.rbCarDet.Location = New System.Drawing.Point(12, 66)
        Me.rbCarDet.Name = "rbCarDet"
        Me.rbCarDet.Size = New System.Drawing.Size(100, 19)
        Me.rbCarDet.TabIndex = 4
        Me.rbCarDet.TabStop = True
        Me.rbCarDet.Text = "Carrier Detect"
        Me.rbCarDet.UseVisualStyleBackColor = True
        '
        'rbPowerOn
        '
        Me.rbPowerOn.AutoSize = True
        Me.rbPowerOn.Location = New System.Drawing.Point(12, 43)
        Me.rbPowerOn.Name = "rbPowerOn"
        Me.rbPowerOn.Size = New System.Drawing.Size(79, 19)
        Me.rbPowerOn.TabIndex = 3
        Me.rbPowerOn.TabStop = True
        Me.rbPowerOn.Text = "Power On"
        Me.rbPowerOn.UseVisualStyleBackColor = True
        '
        'rbGrOFF
        '
        Me.rbGrOFF.AutoSize = True
        Me.rbGrOFF.Location = New System.Drawing.Point(12, 20)
        Me.rbGrOFF.Name = "rbGrOFF"
        Me.rbGrOFF.Size = New System.Drawing.Size(40, 19)
        Me.rbGrOFF.TabIndex = 2
        Me.rbGrOFF.TabStop = True
        Me.rbGrOFF.Text = "Off"
        Me.rbGrOFF.UseVisualStyleBackColor = True
        '
        'rbRXSynthLock
        '
        Me.rbRXSynthLock.AutoSize = True
        Me.rbRXSynthLock.Location = New System.Drawing.Point(12, 89)
        Me.rbRXSynthLock.Name = "rbRXSynthLock"
        Me.rbRXSynthLock.Size = New System.Drawing.Size(137, 19)
        Me.rbRXSynthLock.TabIndex = 5
        Me.rbRXSynthLock.TabStop = True
        Me.rbRXSynthLock.Text = "RX Synthesizer Lock"
        Me.rbRXSynthLock.UseVisualStyleBackColor = True
        '
        'tpNXDN
        '
        Me.tpNXDN.BackColor = System.Drawing.SystemColors.Control
        Me.tpNXDN.Controls.Add(Me.Label5)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_6)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_5)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_4)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_3)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_2)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_1)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_7)
        Me.tpNXDN.Controls.Add(Me.cmbTX_Encrypt_8)
        Me.tpNXDN.Controls.Add(Me.pnlNXDN)
        Me.tpNXDN.Controls.Add(Me.tlpNXDNparms_CH2)
        Me.tpNXDN.Controls.Add(Me.rtbGenUnitID)
        Me.tpNXDN.Controls.Add(Me.tlpNXDNparms_CH1)
        Me.tpNXDN.Controls.Add(Me.tlpNXDNparms)
        Me.tpNXDN.Controls.Add(Me.lblGenUnitID)
        Me.tpNXDN.Location = New System.Drawing.Point(4, 24)
        Me.tpNXDN.Name = "tpNXDN"
        Me.tpNXDN.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNXDN.Size = New System.Drawing.Size(759, 425)
        Me.tpNXDN.TabIndex = 5
        Me.tpNXDN.Text = "NXDN"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 364)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 211
        Me.Label5.Text = "Encryption Key"
        Me.Label5.Visible = False
        '
        'cmbTX_Encrypt_6
        '
        Me.cmbTX_Encrypt_6.FormattingEnabled = True
        Me.cmbTX_Encrypt_6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_6.Location = New System.Drawing.Point(504, 361)
        Me.cmbTX_Encrypt_6.Name = "cmbTX_Encrypt_6"
        Me.cmbTX_Encrypt_6.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_6.TabIndex = 250
        Me.cmbTX_Encrypt_6.Visible = False
        '
        'cmbTX_Encrypt_5
        '
        Me.cmbTX_Encrypt_5.FormattingEnabled = True
        Me.cmbTX_Encrypt_5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_5.Location = New System.Drawing.Point(426, 361)
        Me.cmbTX_Encrypt_5.Name = "cmbTX_Encrypt_5"
        Me.cmbTX_Encrypt_5.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_5.TabIndex = 249
        Me.cmbTX_Encrypt_5.Visible = False
        '
        'cmbTX_Encrypt_4
        '
        Me.cmbTX_Encrypt_4.FormattingEnabled = True
        Me.cmbTX_Encrypt_4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_4.Location = New System.Drawing.Point(348, 361)
        Me.cmbTX_Encrypt_4.Name = "cmbTX_Encrypt_4"
        Me.cmbTX_Encrypt_4.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_4.TabIndex = 248
        Me.cmbTX_Encrypt_4.Visible = False
        '
        'cmbTX_Encrypt_3
        '
        Me.cmbTX_Encrypt_3.FormattingEnabled = True
        Me.cmbTX_Encrypt_3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_3.Location = New System.Drawing.Point(270, 361)
        Me.cmbTX_Encrypt_3.Name = "cmbTX_Encrypt_3"
        Me.cmbTX_Encrypt_3.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_3.TabIndex = 247
        Me.cmbTX_Encrypt_3.Visible = False
        '
        'cmbTX_Encrypt_2
        '
        Me.cmbTX_Encrypt_2.FormattingEnabled = True
        Me.cmbTX_Encrypt_2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_2.Location = New System.Drawing.Point(192, 361)
        Me.cmbTX_Encrypt_2.Name = "cmbTX_Encrypt_2"
        Me.cmbTX_Encrypt_2.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_2.TabIndex = 213
        Me.cmbTX_Encrypt_2.Visible = False
        '
        'cmbTX_Encrypt_1
        '
        Me.cmbTX_Encrypt_1.FormattingEnabled = True
        Me.cmbTX_Encrypt_1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_1.Location = New System.Drawing.Point(114, 361)
        Me.cmbTX_Encrypt_1.Name = "cmbTX_Encrypt_1"
        Me.cmbTX_Encrypt_1.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_1.TabIndex = 212
        Me.cmbTX_Encrypt_1.Visible = False
        '
        'cmbTX_Encrypt_7
        '
        Me.cmbTX_Encrypt_7.FormattingEnabled = True
        Me.cmbTX_Encrypt_7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_7.Location = New System.Drawing.Point(582, 361)
        Me.cmbTX_Encrypt_7.Name = "cmbTX_Encrypt_7"
        Me.cmbTX_Encrypt_7.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_7.TabIndex = 251
        Me.cmbTX_Encrypt_7.Visible = False
        '
        'cmbTX_Encrypt_8
        '
        Me.cmbTX_Encrypt_8.FormattingEnabled = True
        Me.cmbTX_Encrypt_8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "No Key"})
        Me.cmbTX_Encrypt_8.Location = New System.Drawing.Point(660, 361)
        Me.cmbTX_Encrypt_8.Name = "cmbTX_Encrypt_8"
        Me.cmbTX_Encrypt_8.Size = New System.Drawing.Size(71, 23)
        Me.cmbTX_Encrypt_8.TabIndex = 252
        Me.cmbTX_Encrypt_8.Visible = False
        '
        'pnlNXDN
        '
        Me.pnlNXDN.Controls.Add(Me.tlpNXDNparms_CH8)
        Me.pnlNXDN.Controls.Add(Me.tlpNXDNparms_CH3)
        Me.pnlNXDN.Controls.Add(Me.tlpNXDNparms_CH5)
        Me.pnlNXDN.Controls.Add(Me.tlpNXDNparms_CH4)
        Me.pnlNXDN.Controls.Add(Me.tlpNXDNparms_CH7)
        Me.pnlNXDN.Controls.Add(Me.tlpNXDNparms_CH6)
        Me.pnlNXDN.Location = New System.Drawing.Point(261, 43)
        Me.pnlNXDN.Name = "pnlNXDN"
        Me.pnlNXDN.Size = New System.Drawing.Size(476, 267)
        Me.pnlNXDN.TabIndex = 75
        '
        'tlpNXDNparms_CH8
        '
        Me.tlpNXDNparms_CH8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH8.ColumnCount = 1
        Me.tlpNXDNparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH8.Controls.Add(Me.lblNXDNparmsCH_8, 0, 0)
        Me.tlpNXDNparms_CH8.Controls.Add(Me.rtbRX_RAN_8, 0, 1)
        Me.tlpNXDNparms_CH8.Controls.Add(Me.rtbRX_Group_8, 0, 2)
        Me.tlpNXDNparms_CH8.Controls.Add(Me.rtbDestID_8, 0, 5)
        Me.tlpNXDNparms_CH8.Controls.Add(Me.cmbTXCallType_8, 0, 6)
        Me.tlpNXDNparms_CH8.Controls.Add(Me.cmbSQType_8, 0, 3)
        Me.tlpNXDNparms_CH8.Controls.Add(Me.rtbTX_RAN_8, 0, 4)
        Me.tlpNXDNparms_CH8.Location = New System.Drawing.Point(389, 1)
        Me.tlpNXDNparms_CH8.Name = "tlpNXDNparms_CH8"
        Me.tlpNXDNparms_CH8.RowCount = 7
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.67181!))
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.51351!))
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.67181!))
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.51351!))
        Me.tlpNXDNparms_CH8.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH8.TabIndex = 213
        '
        'lblNXDNparmsCH_8
        '
        Me.lblNXDNparmsCH_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_8.AutoSize = True
        Me.lblNXDNparmsCH_8.Location = New System.Drawing.Point(32, 11)
        Me.lblNXDNparmsCH_8.Name = "lblNXDNparmsCH_8"
        Me.lblNXDNparmsCH_8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_8.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_8.TabIndex = 7
        Me.lblNXDNparmsCH_8.Text = "8"
        '
        'rtbRX_RAN_8
        '
        Me.rtbRX_RAN_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_8.Location = New System.Drawing.Point(7, 46)
        Me.rtbRX_RAN_8.MaxLength = 2
        Me.rtbRX_RAN_8.Name = "rtbRX_RAN_8"
        Me.rtbRX_RAN_8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_8.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_8.TabIndex = 221
        Me.rtbRX_RAN_8.Tag = "I|0|63|"
        Me.rtbRX_RAN_8.Text = "0"
        '
        'rtbRX_Group_8
        '
        Me.rtbRX_Group_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_8.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_8.MaxLength = 5
        Me.rtbRX_Group_8.Name = "rtbRX_Group_8"
        Me.rtbRX_Group_8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_8.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_8.TabIndex = 227
        Me.rtbRX_Group_8.Tag = "I|1|65519|"
        Me.rtbRX_Group_8.Text = "1"
        '
        'rtbDestID_8
        '
        Me.rtbDestID_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_8.Location = New System.Drawing.Point(7, 193)
        Me.rtbDestID_8.MaxLength = 5
        Me.rtbDestID_8.Name = "rtbDestID_8"
        Me.rtbDestID_8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_8.Size = New System.Drawing.Size(64, 21)
        Me.rtbDestID_8.TabIndex = 245
        Me.rtbDestID_8.Tag = "I|1|65519|"
        Me.rtbDestID_8.Text = "1"
        '
        'cmbTXCallType_8
        '
        Me.cmbTXCallType_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_8.FormattingEnabled = True
        Me.cmbTXCallType_8.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_8.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_8.Name = "cmbTXCallType_8"
        Me.cmbTXCallType_8.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_8.TabIndex = 251
        '
        'cmbSQType_8
        '
        Me.cmbSQType_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_8.FormattingEnabled = True
        Me.cmbSQType_8.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_8.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_8.Name = "cmbSQType_8"
        Me.cmbSQType_8.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_8.TabIndex = 233
        '
        'rtbTX_RAN_8
        '
        Me.rtbTX_RAN_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_8.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_8.MaxLength = 2
        Me.rtbTX_RAN_8.Name = "rtbTX_RAN_8"
        Me.rtbTX_RAN_8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_8.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_8.TabIndex = 239
        Me.rtbTX_RAN_8.Tag = "I|0|63|"
        Me.rtbTX_RAN_8.Text = "0"
        '
        'tlpNXDNparms_CH3
        '
        Me.tlpNXDNparms_CH3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH3.ColumnCount = 1
        Me.tlpNXDNparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH3.Controls.Add(Me.lblNXDNparmsCH_3, 0, 0)
        Me.tlpNXDNparms_CH3.Controls.Add(Me.rtbRX_RAN_3, 0, 1)
        Me.tlpNXDNparms_CH3.Controls.Add(Me.rtbRX_Group_3, 0, 2)
        Me.tlpNXDNparms_CH3.Controls.Add(Me.cmbSQType_3, 0, 3)
        Me.tlpNXDNparms_CH3.Controls.Add(Me.rtbTX_RAN_3, 0, 4)
        Me.tlpNXDNparms_CH3.Controls.Add(Me.rtbDestID_3, 0, 5)
        Me.tlpNXDNparms_CH3.Controls.Add(Me.cmbTXCallType_3, 0, 6)
        Me.tlpNXDNparms_CH3.Location = New System.Drawing.Point(0, 1)
        Me.tlpNXDNparms_CH3.Name = "tlpNXDNparms_CH3"
        Me.tlpNXDNparms_CH3.RowCount = 7
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH3.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH3.TabIndex = 213
        '
        'lblNXDNparmsCH_3
        '
        Me.lblNXDNparmsCH_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_3.AutoSize = True
        Me.lblNXDNparmsCH_3.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_3.Name = "lblNXDNparmsCH_3"
        Me.lblNXDNparmsCH_3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_3.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_3.TabIndex = 2
        Me.lblNXDNparmsCH_3.Text = "3"
        '
        'rtbRX_RAN_3
        '
        Me.rtbRX_RAN_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_3.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_3.MaxLength = 2
        Me.rtbRX_RAN_3.Name = "rtbRX_RAN_3"
        Me.rtbRX_RAN_3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_3.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_3.TabIndex = 216
        Me.rtbRX_RAN_3.Tag = "I|0|63|"
        Me.rtbRX_RAN_3.Text = "0"
        '
        'rtbRX_Group_3
        '
        Me.rtbRX_Group_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_3.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_3.MaxLength = 5
        Me.rtbRX_Group_3.Name = "rtbRX_Group_3"
        Me.rtbRX_Group_3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_3.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_3.TabIndex = 222
        Me.rtbRX_Group_3.Tag = "I|1|65519|"
        Me.rtbRX_Group_3.Text = "1"
        '
        'cmbSQType_3
        '
        Me.cmbSQType_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_3.FormattingEnabled = True
        Me.cmbSQType_3.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_3.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_3.Name = "cmbSQType_3"
        Me.cmbSQType_3.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_3.TabIndex = 228
        '
        'rtbTX_RAN_3
        '
        Me.rtbTX_RAN_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_3.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_3.MaxLength = 2
        Me.rtbTX_RAN_3.Name = "rtbTX_RAN_3"
        Me.rtbTX_RAN_3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_3.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_3.TabIndex = 234
        Me.rtbTX_RAN_3.Tag = "I|0|63|"
        Me.rtbTX_RAN_3.Text = "0"
        '
        'rtbDestID_3
        '
        Me.rtbDestID_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_3.Location = New System.Drawing.Point(7, 194)
        Me.rtbDestID_3.MaxLength = 5
        Me.rtbDestID_3.Name = "rtbDestID_3"
        Me.rtbDestID_3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_3.Size = New System.Drawing.Size(64, 20)
        Me.rtbDestID_3.TabIndex = 240
        Me.rtbDestID_3.Tag = "I|1|65519|"
        Me.rtbDestID_3.Text = "1"
        '
        'cmbTXCallType_3
        '
        Me.cmbTXCallType_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_3.FormattingEnabled = True
        Me.cmbTXCallType_3.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_3.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_3.Name = "cmbTXCallType_3"
        Me.cmbTXCallType_3.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_3.TabIndex = 246
        '
        'tlpNXDNparms_CH5
        '
        Me.tlpNXDNparms_CH5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH5.ColumnCount = 1
        Me.tlpNXDNparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH5.Controls.Add(Me.lblNXDNparmsCH_5, 0, 0)
        Me.tlpNXDNparms_CH5.Controls.Add(Me.rtbRX_RAN_5, 0, 1)
        Me.tlpNXDNparms_CH5.Controls.Add(Me.rtbRX_Group_5, 0, 2)
        Me.tlpNXDNparms_CH5.Controls.Add(Me.cmbSQType_5, 0, 3)
        Me.tlpNXDNparms_CH5.Controls.Add(Me.rtbTX_RAN_5, 0, 4)
        Me.tlpNXDNparms_CH5.Controls.Add(Me.rtbDestID_5, 0, 5)
        Me.tlpNXDNparms_CH5.Controls.Add(Me.cmbTXCallType_5, 0, 6)
        Me.tlpNXDNparms_CH5.Location = New System.Drawing.Point(156, 1)
        Me.tlpNXDNparms_CH5.Name = "tlpNXDNparms_CH5"
        Me.tlpNXDNparms_CH5.RowCount = 7
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH5.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH5.TabIndex = 215
        '
        'lblNXDNparmsCH_5
        '
        Me.lblNXDNparmsCH_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_5.AutoSize = True
        Me.lblNXDNparmsCH_5.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_5.Name = "lblNXDNparmsCH_5"
        Me.lblNXDNparmsCH_5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_5.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_5.TabIndex = 4
        Me.lblNXDNparmsCH_5.Text = "5"
        '
        'rtbRX_RAN_5
        '
        Me.rtbRX_RAN_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_5.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_5.MaxLength = 2
        Me.rtbRX_RAN_5.Name = "rtbRX_RAN_5"
        Me.rtbRX_RAN_5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_5.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_5.TabIndex = 218
        Me.rtbRX_RAN_5.Tag = "I|0|63|"
        Me.rtbRX_RAN_5.Text = "0"
        '
        'rtbRX_Group_5
        '
        Me.rtbRX_Group_5.Anchor = System.Windows.Forms.AnchorStyles.None
    End Sub
End Class
