Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'rbNXDNgain12dB
        '
        Me.rbNXDNgain12dB.Location = New System.Drawing.Point(10, 36)
        Me.rbNXDNgain12dB.Name = "rbNXDNgain12dB"
        Me.rbNXDNgain12dB.Size = New System.Drawing.Size(54, 19)
        Me.rbNXDNgain12dB.TabIndex = 49
        Me.rbNXDNgain12dB.TabStop = True
        Me.rbNXDNgain12dB.Text = "12dB"
        Me.rbNXDNgain12dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain9dB
        '
        Me.rbNXDNgain9dB.AutoSize = True
        Me.rbNXDNgain9dB.Location = New System.Drawing.Point(172, 16)
        Me.rbNXDNgain9dB.Name = "rbNXDNgain9dB"
        Me.rbNXDNgain9dB.Size = New System.Drawing.Size(47, 19)
        Me.rbNXDNgain9dB.TabIndex = 48
        Me.rbNXDNgain9dB.TabStop = True
        Me.rbNXDNgain9dB.Text = "9dB"
        Me.rbNXDNgain9dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain6dB
        '
        Me.rbNXDNgain6dB.AutoSize = True
        Me.rbNXDNgain6dB.Location = New System.Drawing.Point(117, 16)
        Me.rbNXDNgain6dB.Name = "rbNXDNgain6dB"
        Me.rbNXDNgain6dB.Size = New System.Drawing.Size(47, 19)
        Me.rbNXDNgain6dB.TabIndex = 47
        Me.rbNXDNgain6dB.TabStop = True
        Me.rbNXDNgain6dB.Text = "6dB"
        Me.rbNXDNgain6dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain3dB
        '
        Me.rbNXDNgain3dB.AutoSize = True
        Me.rbNXDNgain3dB.Location = New System.Drawing.Point(64, 16)
        Me.rbNXDNgain3dB.Name = "rbNXDNgain3dB"
        Me.rbNXDNgain3dB.Size = New System.Drawing.Size(47, 19)
        Me.rbNXDNgain3dB.TabIndex = 46
        Me.rbNXDNgain3dB.TabStop = True
        Me.rbNXDNgain3dB.Text = "3dB"
        Me.rbNXDNgain3dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain0dB
        '
        Me.rbNXDNgain0dB.AutoSize = True
        Me.rbNXDNgain0dB.Location = New System.Drawing.Point(10, 16)
        Me.rbNXDNgain0dB.Name = "rbNXDNgain0dB"
        Me.rbNXDNgain0dB.Size = New System.Drawing.Size(47, 19)
        Me.rbNXDNgain0dB.TabIndex = 45
        Me.rbNXDNgain0dB.TabStop = True
        Me.rbNXDNgain0dB.Text = "0dB"
        Me.rbNXDNgain0dB.UseVisualStyleBackColor = True
        '
        'gbNXDNTX
        '
        Me.gbNXDNTX.Controls.Add(Me.hsNXDNgain)
        Me.gbNXDNTX.Controls.Add(Me.rtbNXDNGain)
        Me.gbNXDNTX.Location = New System.Drawing.Point(12, 20)
        Me.gbNXDNTX.Name = "gbNXDNTX"
        Me.gbNXDNTX.Size = New System.Drawing.Size(246, 52)
        Me.gbNXDNTX.TabIndex = 84
        Me.gbNXDNTX.TabStop = False
        Me.gbNXDNTX.Text = "Pre-Amp Gain (0-255)"
        '
        'hsNXDNgain
        '
        Me.hsNXDNgain.Location = New System.Drawing.Point(11, 24)
        Me.hsNXDNgain.Maximum = 264
        Me.hsNXDNgain.Name = "hsNXDNgain"
        Me.hsNXDNgain.Size = New System.Drawing.Size(170, 15)
        Me.hsNXDNgain.TabIndex = 46
        '
        'rtbNXDNGain
        '
        Me.rtbNXDNGain.Location = New System.Drawing.Point(191, 21)
        Me.rtbNXDNGain.MaxLength = 3
        Me.rtbNXDNGain.Name = "rtbNXDNGain"
        Me.rtbNXDNGain.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbNXDNGain.Size = New System.Drawing.Size(45, 21)
        Me.rtbNXDNGain.TabIndex = 47
        Me.rtbNXDNGain.Tag = "D|0|255|"
        Me.rtbNXDNGain.Text = ""
        '
        'rbNXDNAuxIn
        '
        Me.rbNXDNAuxIn.AutoSize = True
        Me.rbNXDNAuxIn.Location = New System.Drawing.Point(18, 149)
        Me.rbNXDNAuxIn.Name = "rbNXDNAuxIn"
        Me.rbNXDNAuxIn.Size = New System.Drawing.Size(58, 19)
        Me.rbNXDNAuxIn.TabIndex = 90
        Me.rbNXDNAuxIn.TabStop = True
        Me.rbNXDNAuxIn.Text = "Aux In"
        Me.rbNXDNAuxIn.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox10)
        Me.GroupBox13.Controls.Add(Me.rbAnalogMicIn)
        Me.GroupBox13.Controls.Add(Me.gbAnalogTx)
        Me.GroupBox13.Controls.Add(Me.rbAnalogAuxIn)
        Me.GroupBox13.Location = New System.Drawing.Point(270, 119)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(258, 141)
        Me.GroupBox13.TabIndex = 85
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Analog (Tx)"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain22dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain19dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain16dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain12dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain9dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain6dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain3dB)
        Me.GroupBox10.Controls.Add(Me.rbAnalog_gain0dB)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 73)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(245, 59)
        Me.GroupBox10.TabIndex = 86
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Amp Gain"
        '
        'rbAnalog_gain22dB
        '
        Me.rbAnalog_gain22dB.AutoSize = True
        Me.rbAnalog_gain22dB.Location = New System.Drawing.Point(172, 34)
        Me.rbAnalog_gain22dB.Name = "rbAnalog_gain22dB"
        Me.rbAnalog_gain22dB.Size = New System.Drawing.Size(54, 19)
        Me.rbAnalog_gain22dB.TabIndex = 52
        Me.rbAnalog_gain22dB.TabStop = True
        Me.rbAnalog_gain22dB.Text = "22dB"
        Me.rbAnalog_gain22dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain19dB
        '
        Me.rbAnalog_gain19dB.AutoSize = True
        Me.rbAnalog_gain19dB.Location = New System.Drawing.Point(117, 35)
        Me.rbAnalog_gain19dB.Name = "rbAnalog_gain19dB"
        Me.rbAnalog_gain19dB.Size = New System.Drawing.Size(54, 19)
        Me.rbAnalog_gain19dB.TabIndex = 51
        Me.rbAnalog_gain19dB.TabStop = True
        Me.rbAnalog_gain19dB.Text = "19dB"
        Me.rbAnalog_gain19dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain16dB
        '
        Me.rbAnalog_gain16dB.AutoSize = True
        Me.rbAnalog_gain16dB.Location = New System.Drawing.Point(64, 36)
        Me.rbAnalog_gain16dB.Name = "rbAnalog_gain16dB"
        Me.rbAnalog_gain16dB.Size = New System.Drawing.Size(54, 19)
        Me.rbAnalog_gain16dB.TabIndex = 50
        Me.rbAnalog_gain16dB.TabStop = True
        Me.rbAnalog_gain16dB.Text = "16dB"
        Me.rbAnalog_gain16dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain12dB
        '
        Me.rbAnalog_gain12dB.AutoSize = True
        Me.rbAnalog_gain12dB.Location = New System.Drawing.Point(10, 36)
        Me.rbAnalog_gain12dB.Name = "rbAnalog_gain12dB"
        Me.rbAnalog_gain12dB.Size = New System.Drawing.Size(54, 19)
        Me.rbAnalog_gain12dB.TabIndex = 49
        Me.rbAnalog_gain12dB.TabStop = True
        Me.rbAnalog_gain12dB.Text = "12dB"
        Me.rbAnalog_gain12dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain9dB
        '
        Me.rbAnalog_gain9dB.AutoSize = True
        Me.rbAnalog_gain9dB.Location = New System.Drawing.Point(172, 16)
        Me.rbAnalog_gain9dB.Name = "rbAnalog_gain9dB"
        Me.rbAnalog_gain9dB.Size = New System.Drawing.Size(47, 19)
        Me.rbAnalog_gain9dB.TabIndex = 48
        Me.rbAnalog_gain9dB.TabStop = True
        Me.rbAnalog_gain9dB.Text = "9dB"
        Me.rbAnalog_gain9dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain6dB
        '
        Me.rbAnalog_gain6dB.AutoSize = True
        Me.rbAnalog_gain6dB.Location = New System.Drawing.Point(117, 16)
        Me.rbAnalog_gain6dB.Name = "rbAnalog_gain6dB"
        Me.rbAnalog_gain6dB.Size = New System.Drawing.Size(47, 19)
        Me.rbAnalog_gain6dB.TabIndex = 47
        Me.rbAnalog_gain6dB.TabStop = True
        Me.rbAnalog_gain6dB.Text = "6dB"
        Me.rbAnalog_gain6dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain3dB
        '
        Me.rbAnalog_gain3dB.AutoSize = True
        Me.rbAnalog_gain3dB.Location = New System.Drawing.Point(64, 16)
        Me.rbAnalog_gain3dB.Name = "rbAnalog_gain3dB"
        Me.rbAnalog_gain3dB.Size = New System.Drawing.Size(47, 19)
        Me.rbAnalog_gain3dB.TabIndex = 46
        Me.rbAnalog_gain3dB.TabStop = True
        Me.rbAnalog_gain3dB.Text = "3dB"
        Me.rbAnalog_gain3dB.UseVisualStyleBackColor = True
        '
        'rbAnalog_gain0dB
        '
        Me.rbAnalog_gain0dB.AutoSize = True
        Me.rbAnalog_gain0dB.Location = New System.Drawing.Point(10, 16)
        Me.rbAnalog_gain0dB.Name = "rbAnalog_gain0dB"
        Me.rbAnalog_gain0dB.Size = New System.Drawing.Size(47, 19)
        Me.rbAnalog_gain0dB.TabIndex = 45
        Me.rbAnalog_gain0dB.TabStop = True
        Me.rbAnalog_gain0dB.Text = "0dB"
        Me.rbAnalog_gain0dB.UseVisualStyleBackColor = True
        '
        'rbAnalogMicIn
        '
        Me.rbAnalogMicIn.AutoSize = True
        Me.rbAnalogMicIn.Location = New System.Drawing.Point(154, 150)
        Me.rbAnalogMicIn.Name = "rbAnalogMicIn"
        Me.rbAnalogMicIn.Size = New System.Drawing.Size(91, 19)
        Me.rbAnalogMicIn.TabIndex = 89
        Me.rbAnalogMicIn.TabStop = True
        Me.rbAnalogMicIn.Text = "Microphone"
        Me.rbAnalogMicIn.UseVisualStyleBackColor = True
        '
        'gbAnalogTx
        '
        Me.gbAnalogTx.Controls.Add(Me.hsAnalogGain)
        Me.gbAnalogTx.Controls.Add(Me.rtbAnalogGain)
        Me.gbAnalogTx.Location = New System.Drawing.Point(6, 20)
        Me.gbAnalogTx.Name = "gbAnalogTx"
        Me.gbAnalogTx.Size = New System.Drawing.Size(246, 52)
        Me.gbAnalogTx.TabIndex = 85
        Me.gbAnalogTx.TabStop = False
        Me.gbAnalogTx.Text = "Pre-Amp Gain (0-255)"
        '
        'hsAnalogGain
        '
        Me.hsAnalogGain.Location = New System.Drawing.Point(11, 24)
        Me.hsAnalogGain.Maximum = 264
        Me.hsAnalogGain.Name = "hsAnalogGain"
        Me.hsAnalogGain.Size = New System.Drawing.Size(170, 15)
        Me.hsAnalogGain.TabIndex = 46
        '
        'rtbAnalogGain
        '
        Me.rtbAnalogGain.Location = New System.Drawing.Point(191, 21)
        Me.rtbAnalogGain.MaxLength = 3
        Me.rtbAnalogGain.Name = "rtbAnalogGain"
        Me.rtbAnalogGain.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAnalogGain.Size = New System.Drawing.Size(45, 21)
        Me.rtbAnalogGain.TabIndex = 47
        Me.rtbAnalogGain.Tag = "D|0|255|"
        Me.rtbAnalogGain.Text = ""
        '
        'rbAnalogAuxIn
        '
        Me.rbAnalogAuxIn.AutoSize = True
        Me.rbAnalogAuxIn.Location = New System.Drawing.Point(29, 149)
        Me.rbAnalogAuxIn.Name = "rbAnalogAuxIn"
        Me.rbAnalogAuxIn.Size = New System.Drawing.Size(58, 19)
        Me.rbAnalogAuxIn.TabIndex = 88
        Me.rbAnalogAuxIn.TabStop = True
        Me.rbAnalogAuxIn.Text = "Aux In"
        Me.rbAnalogAuxIn.UseVisualStyleBackColor = True
        '
        'gbRXDeEmphasis
        '
        Me.gbRXDeEmphasis.Controls.Add(Me.rbRXFlat)
        Me.gbRXDeEmphasis.Controls.Add(Me.rbRXDE)
        Me.gbRXDeEmphasis.Location = New System.Drawing.Point(222, 9)
        Me.gbRXDeEmphasis.Name = "gbRXDeEmphasis"
        Me.gbRXDeEmphasis.Size = New System.Drawing.Size(202, 53)
        Me.gbRXDeEmphasis.TabIndex = 79
        Me.gbRXDeEmphasis.TabStop = False
        Me.gbRXDeEmphasis.Text = "Analog Mode RX De-emphasis"
        '
        'rbRXFlat
        '
        Me.rbRXFlat.AutoSize = True
        Me.rbRXFlat.Location = New System.Drawing.Point(118, 21)
        Me.rbRXFlat.Name = "rbRXFlat"
        Me.rbRXFlat.Size = New System.Drawing.Size(45, 19)
        Me.rbRXFlat.TabIndex = 3
        Me.rbRXFlat.TabStop = True
        Me.rbRXFlat.Text = "Flat"
        Me.rbRXFlat.UseVisualStyleBackColor = True
        '
        'rbRXDE
        '
        Me.rbRXDE.AutoSize = True
        Me.rbRXDE.Location = New System.Drawing.Point(12, 20)
        Me.rbRXDE.Name = "rbRXDE"
        Me.rbRXDE.Size = New System.Drawing.Size(100, 19)
        Me.rbRXDE.TabIndex = 2
        Me.rbRXDE.TabStop = True
        Me.rbRXDE.Text = "De-Emphasis"
        Me.rbRXDE.UseVisualStyleBackColor = True
        '
        'gbTXPreEmphasis
        '
        Me.gbTXPreEmphasis.Controls.Add(Me.rbTXFlat)
        Me.gbTXPreEmphasis.Controls.Add(Me.rbTXPre)
        Me.gbTXPreEmphasis.Location = New System.Drawing.Point(9, 9)
        Me.gbTXPreEmphasis.Name = "gbTXPreEmphasis"
        Me.gbTXPreEmphasis.Size = New System.Drawing.Size(202, 53)
        Me.gbTXPreEmphasis.TabIndex = 80
        Me.gbTXPreEmphasis.TabStop = False
        Me.gbTXPreEmphasis.Text = "Analog Mode TX Pre-emphasis"
        '
        'rbTXFlat
        '
        Me.rbTXFlat.AutoSize = True
        Me.rbTXFlat.Location = New System.Drawing.Point(119, 21)
        Me.rbTXFlat.Name = "rbTXFlat"
        Me.rbTXFlat.Size = New System.Drawing.Size(45, 19)
        Me.rbTXFlat.TabIndex = 3
        Me.rbTXFlat.TabStop = True
        Me.rbTXFlat.Text = "Flat"
        Me.rbTXFlat.UseVisualStyleBackColor = True
        '
        'rbTXPre
        '
        Me.rbTXPre.AutoSize = True
        Me.rbTXPre.Location = New System.Drawing.Point(12, 20)
        Me.rbTXPre.Name = "rbTXPre"
        Me.rbTXPre.Size = New System.Drawing.Size(103, 19)
        Me.rbTXPre.TabIndex = 2
        Me.rbTXPre.TabStop = True
        Me.rbTXPre.Text = "Pre-Emphasis"
        Me.rbTXPre.UseVisualStyleBackColor = True
        '
        'gbRXGN
        '
        Me.gbRXGN.Controls.Add(Me.hsRXGN)
        Me.gbRXGN.Controls.Add(Me.rtbRXGN)
        Me.gbRXGN.Location = New System.Drawing.Point(449, 10)
        Me.gbRXGN.Name = "gbRXGN"
        Me.gbRXGN.Size = New System.Drawing.Size(246, 52)
        Me.gbRXGN.TabIndex = 69
        Me.gbRXGN.TabStop = False
        Me.gbRXGN.Text = "Audio Out for Aux && PA (RX) Gain"
        '
        'hsRXGN
        '
        Me.hsRXGN.Location = New System.Drawing.Point(11, 24)
        Me.hsRXGN.Maximum = 264
        Me.hsRXGN.Name = "hsRXGN"
        Me.hsRXGN.Size = New System.Drawing.Size(170, 15)
        Me.hsRXGN.TabIndex = 46
        '
        'rtbRXGN
        '
        Me.rtbRXGN.Location = New System.Drawing.Point(191, 21)
        Me.rtbRXGN.MaxLength = 3
        Me.rtbRXGN.Name = "rtbRXGN"
        Me.rtbRXGN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXGN.Size = New System.Drawing.Size(45, 21)
        Me.rtbRXGN.TabIndex = 47
        Me.rtbRXGN.Tag = "D|0|255|"
        Me.rtbRXGN.Text = ""
        '
        'gbLoSqSet
        '
        Me.gbLoSqSet.Controls.Add(Me.hsLoSqSet)
        Me.gbLoSqSet.Controls.Add(Me.lbLoSq)
        Me.gbLoSqSet.Controls.Add(Me.rtbLoSqSet)
        Me.gbLoSqSet.Location = New System.Drawing.Point(216, 357)
        Me.gbLoSqSet.Name = "gbLoSqSet"
        Me.gbLoSqSet.Padding = New System.Windows.Forms.Padding(0)
        Me.gbLoSqSet.Size = New System.Drawing.Size(394, 52)
        Me.gbLoSqSet.TabIndex = 70
        Me.gbLoSqSet.TabStop = False
        '
        'hsLoSqSet
        '
        Me.hsLoSqSet.Location = New System.Drawing.Point(155, 22)
        Me.hsLoSqSet.Maximum = -580
        Me.hsLoSqSet.Minimum = -1370
        Me.hsLoSqSet.Name = "hsLoSqSet"
        Me.hsLoSqSet.Size = New System.Drawing.Size(170, 15)
        Me.hsLoSqSet.TabIndex = 52
        Me.hsLoSqSet.Value = -580
        '
        'lbLoSq
        '
        Me.lbLoSq.AutoSize = True
        Me.lbLoSq.Location = New System.Drawing.Point(3, 22)
        Me.lbLoSq.Name = "lbLoSq"
        Me.lbLoSq.Size = New System.Drawing.Size(136, 15)
        Me.lbLoSq.TabIndex = 51
        Me.lbLoSq.Text = "Carrier Detect Off (dbm)"
        '
        'rtbLoSqSet
        '
        Me.rtbLoSqSet.Location = New System.Drawing.Point(335, 19)
        Me.rtbLoSqSet.MaxLength = 6
        Me.rtbLoSqSet.Name = "rtbLoSqSet"
        Me.rtbLoSqSet.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbLoSqSet.Size = New System.Drawing.Size(45, 21)
        Me.rtbLoSqSet.TabIndex = 53
        Me.rtbLoSqSet.Tag = "D|-137|-67|"
        Me.rtbLoSqSet.Text = ""
        '
        'gbCDLogicLvl
        '
        Me.gbCDLogicLvl.Controls.Add(Me.rbCarDetLo)
        Me.gbCDLogicLvl.Controls.Add(Me.rbCarDetHi)
        Me.gbCDLogicLvl.Location = New System.Drawing.Point(9, 299)
        Me.gbCDLogicLvl.Name = "gbCDLogicLvl"
        Me.gbCDLogicLvl.Size = New System.Drawing.Size(202, 52)
        Me.gbCDLogicLvl.TabIndex = 1
        Me.gbCDLogicLvl.TabStop = False
        Me.gbCDLogicLvl.Text = "CD Output Logic Level"
        '
        'rbCarDetLo
        '
        Me.rbCarDetLo.AutoSize = True
        Me.rbCarDetLo.Location = New System.Drawing.Point(105, 20)
        Me.rbCarDetLo.Name = "rbCarDetLo"
        Me.rbCarDetLo.Size = New System.Drawing.Size(82, 19)
        Me.rbCarDetLo.TabIndex = 3
        Me.rbCarDetLo.TabStop = True
        Me.rbCarDetLo.Text = "Active Low"
        Me.rbCarDetLo.UseVisualStyleBackColor = True
        '
        'rbCarDetHi
        '
        Me.rbCarDetHi.AutoSize = True
        Me.rbCarDetHi.Location = New System.Drawing.Point(12, 20)
        Me.rbCarDetHi.Name = "rbCarDetHi"
        Me.rbCarDetHi.Size = New System.Drawing.Size(85, 19)
        Me.rbCarDetHi.TabIndex = 2
        Me.rbCarDetHi.TabStop = True
        Me.rbCarDetHi.Text = "Active High"
        Me.rbCarDetHi.UseVisualStyleBackColor = True
        '
        'gbSQEnabled
        '
        Me.gbSQEnabled.Controls.Add(Me.rbSQ_En_Off)
        Me.gbSQEnabled.Controls.Add(Me.rbSQ_En_On)
        Me.gbSQEnabled.Location = New System.Drawing.Point(9, 357)
        Me.gbSQEnabled.Name = "gbSQEnabled"
        Me.gbSQEnabled.Size = New System.Drawing.Size(202, 52)
        Me.gbSQEnabled.TabIndex = 4
        Me.gbSQEnabled.TabStop = False
        Me.gbSQEnabled.Text = "Squelch Enable"
        '
        'rbSQ_En_Off
        '
        Me.rbSQ_En_Off.AutoSize = True
        Me.rbSQ_En_Off.Location = New System.Drawing.Point(105, 20)
        Me.rbSQ_En_Off.Name = "rbSQ_En_Off"
        Me.rbSQ_En_Off.Size = New System.Drawing.Size(88, 19)
        Me.rbSQ_En_Off.TabIndex = 3
        Me.rbSQ_En_Off.TabStop = True
        Me.rbSQ_En_Off.Text = "Never Mute"
        Me.rbSQ_En_Off.UseVisualStyleBackColor = True
        '
        'rbSQ_En_On
        '
        Me.rbSQ_En_On.AutoSize = True
        Me.rbSQ_En_On.Location = New System.Drawing.Point(12, 20)
        Me.rbSQ_En_On.Name = "rbSQ_En_On"
        Me.rbSQ_En_On.Size = New System.Drawing.Size(41, 19)
        Me.rbSQ_En_On.TabIndex = 2
        Me.rbSQ_En_On.TabStop = True
        Me.rbSQ_En_On.Text = "On"
        Me.rbSQ_En_On.UseVisualStyleBackColor = True
        '
        'gbHiSq
        '
        Me.gbHiSq.Controls.Add(Me.hsHiSq)
        Me.gbHiSq.Controls.Add(Me.lblHiSq)
        Me.gbHiSq.Controls.Add(Me.rtbHiSq)
        Me.gbHiSq.Location = New System.Drawing.Point(217, 299)
        Me.gbHiSq.Name = "gbHiSq"
        Me.gbHiSq.Size = New System.Drawing.Size(393, 52)
        Me.gbHiSq.TabIndex = 67
        Me.gbHiSq.TabStop = False
        '
        'hsHiSq
        '
        Me.hsHiSq.Location = New System.Drawing.Point(155, 22)
        Me.hsHiSq.Maximum = -58
        Me.hsHiSq.Minimum = -137
        Me.hsHiSq.Name = "hsHiSq"
        Me.hsHiSq.Size = New System.Drawing.Size(170, 15)
        Me.hsHiSq.TabIndex = 49
        Me.hsHiSq.Value = -137
        '
        'lblHiSq
        '
        Me.lblHiSq.AutoSize = True
        Me.lblHiSq.Location = New System.Drawing.Point(3, 22)
        Me.lblHiSq.Name = "lblHiSq"
        Me.lblHiSq.Size = New System.Drawing.Size(137, 15)
        Me.lblHiSq.TabIndex = 48
        Me.lblHiSq.Text = "Carrier Detect On (dbm)"
        '
        'rtbHiSq
        '
        Me.rtbHiSq.Location = New System.Drawing.Point(335, 19)
        Me.rtbHiSq.MaxLength = 6
        Me.rtbHiSq.Name = "rtbHiSq"
        Me.rtbHiSq.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbHiSq.Size = New System.Drawing.Size(45, 21)
        Me.rtbHiSq.TabIndex = 50
        Me.rtbHiSq.Tag = "D|-137|-67|"
        Me.rtbHiSq.Text = ""
        '
        'tpAlignment
        '
        Me.tpAlignment.BackColor = System.Drawing.SystemColors.Control
        Me.tpAlignment.Controls.Add(Me.tcAlign)
        Me.tpAlignment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAlignment.Location = New System.Drawing.Point(4, 24)
        Me.tpAlignment.Name = "tpAlignment"
        Me.tpAlignment.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlignment.Size = New System.Drawing.Size(759, 425)
        Me.tpAlignment.TabIndex = 2
        Me.tpAlignment.Text = "Alignment"
        '
        'tcAlign
        '
        Me.tcAlign.Controls.Add(Me.tpDevBal)
        Me.tcAlign.Controls.Add(Me.tpPwrTbl)
        Me.tcAlign.Controls.Add(Me.tpRSSI)
        Me.tcAlign.Location = New System.Drawing.Point(5, 0)
        Me.tcAlign.Name = "tcAlign"
        Me.tcAlign.SelectedIndex = 0
        Me.tcAlign.Size = New System.Drawing.Size(750, 419)
        Me.tcAlign.TabIndex = 102
        '
        'tpDevBal
        '
        Me.tpDevBal.BackColor = System.Drawing.SystemColors.Control
        Me.tpDevBal.Controls.Add(Me.pnlDevBal)
        Me.tpDevBal.Controls.Add(Me.gbRXOffset)
        Me.tpDevBal.Controls.Add(Me.gbModemProtocol2)
        Me.tpDevBal.Controls.Add(Me.gbRXGain)
        Me.tpDevBal.Controls.Add(Me.gbAAUBE)
        Me.tpDevBal.Controls.Add(Me.gbRXFreq)
        Me.tpDevBal.Controls.Add(Me.gbAALBE)
        Me.tpDevBal.Controls.Add(Me.cmbSelectChan)
        Me.tpDevBal.Controls.Add(Me.GroupBox8)
        Me.tpDevBal.Location = New System.Drawing.Point(4, 24)
        Me.tpDevBal.Name = "tpDevBal"
        Me.tpDevBal.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDevBal.Size = New System.Drawing.Size(742, 391)
        Me.tpDevBal.TabIndex = 0
        Me.tpDevBal.Text = "Deviation & Balance"
        '
        'pnlDevBal
        '
        Me.pnlDevBal.Controls.Add(Me.tlpDevBal_1)
        Me.pnlDevBal.Controls.Add(Me.tlpDevBal_2)
        Me.pnlDevBal.Location = New System.Drawing.Point(6, 207)
        Me.pnlDevBal.Name = "pnlDevBal"
        Me.pnlDevBal.Size = New System.Drawing.Size(636, 182)
        Me.pnlDevBal.TabIndex = 101
        '
        'tlpDevBal_1
        '
        Me.tlpDevBal_1.AutoSize = True
        Me.tlpDevBal_1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpDevBal_1.ColumnCount = 3
        Me.tlpDevBal_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDevBal_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_1.Controls.Add(Me.rtbMODBALCh2, 2, 4)
        Me.tlpDevBal_1.Controls.Add(Me.rtbMODBALCh1, 1, 4)
        Me.tlpDevBal_1.Controls.Add(Me.rtbDevACh2, 2, 3)
        Me.tlpDevBal_1.Controls.Add(Me.rtbDevACh1, 1, 3)
        Me.tlpDevBal_1.Controls.Add(Me.rtbDevNCh2, 2, 2)
        Me.tlpDevBal_1.Controls.Add(Me.rtbDevNCh1, 1, 2)
        Me.tlpDevBal_1.Controls.Add(Me.Label62, 2, 0)
        Me.tlpDevBal_1.Controls.Add(Me.rtbDevSCh2, 2, 1)
        Me.tlpDevBal_1.Controls.Add(Me.rtbDevSCh1, 1, 1)
        Me.tlpDevBal_1.Controls.Add(Me.Label70, 0, 4)
        Me.tlpDevBal_1.Controls.Add(Me.Label59, 1, 0)
        Me.tlpDevBal_1.Controls.Add(Me.lblDevSCh, 0, 1)
        Me.tlpDevBal_1.Controls.Add(Me.Label69, 0, 3)
        Me.tlpDevBal_1.Controls.Add(Me.Label71, 0, 2)
        Me.tlpDevBal_1.Controls.Add(Me.Label68, 0, 0)
        Me.tlpDevBal_1.Location = New System.Drawing.Point(5, 15)
        Me.tlpDevBal_1.Name = "tlpDevBal_1"
        Me.tlpDevBal_1.RowCount = 5
        Me.tlpDevBal_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_1.Size = New System.Drawing.Size(252, 151)
        Me.tlpDevBal_1.TabIndex = 105
        '
        'rtbMODBALCh2
        '
        Me.rtbMODBALCh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh2.Location = New System.Drawing.Point(206, 124)
        Me.rtbMODBALCh2.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbMODBALCh2.MaxLength = 3
        Me.rtbMODBALCh2.Multiline = False
        Me.rtbMODBALCh2.Name = "rtbMODBALCh2"
        Me.rtbMODBALCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh2.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh2.TabIndex = 56
        Me.rtbMODBALCh2.Tag = "D|0|255|"
        Me.rtbMODBALCh2.Text = "125"
        '
        'rtbMODBALCh1
        '
        Me.rtbMODBALCh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh1.Location = New System.Drawing.Point(152, 124)
        Me.rtbMODBALCh1.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbMODBALCh1.MaxLength = 3
        Me.rtbMODBALCh1.Multiline = False
        Me.rtbMODBALCh1.Name = "rtbMODBALCh1"
        Me.rtbMODBALCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh1.Size = New System.Drawing.Size(37, 20)
        Me.rtbMODBALCh1.TabIndex = 81
        Me.rtbMODBALCh1.Tag = "D|0|255|"
        Me.rtbMODBALCh1.Text = "125"
        '
        'rtbDevACh2
        '
        Me.rtbDevACh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh2.Location = New System.Drawing.Point(206, 92)
        Me.rtbDevACh2.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevACh2.MaxLength = 3
        Me.rtbDevACh2.Multiline = False
        Me.rtbDevACh2.Name = "rtbDevACh2"
        Me.rtbDevACh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh2.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh2.TabIndex = 46
        Me.rtbDevACh2.Tag = "D|0|255|"
        Me.rtbDevACh2.Text = "125"
        '
        'rtbDevACh1
        '
        Me.rtbDevACh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh1.Location = New System.Drawing.Point(152, 92)
        Me.rtbDevACh1.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevACh1.MaxLength = 3
        Me.rtbDevACh1.Multiline = False
        Me.rtbDevACh1.Name = "rtbDevACh1"
        Me.rtbDevACh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh1.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh1.TabIndex = 45
        Me.rtbDevACh1.Tag = "D|0|255|"
        Me.rtbDevACh1.Text = "125"
        '
        'rtbDevNCh2
        '
        Me.rtbDevNCh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh2.Location = New System.Drawing.Point(206, 60)
        Me.rtbDevNCh2.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevNCh2.MaxLength = 3
        Me.rtbDevNCh2.Multiline = False
        Me.rtbDevNCh2.Name = "rtbDevNCh2"
        Me.rtbDevNCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh2.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh2.TabIndex = 105
        Me.rtbDevNCh2.Tag = "D|0|255|"
        Me.rtbDevNCh2.Text = "125"
        '
        'rtbDevNCh1
        '
        Me.rtbDevNCh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh1.Location = New System.Drawing.Point(152, 60)
        Me.rtbDevNCh1.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevNCh1.MaxLength = 3
        Me.rtbDevNCh1.Multiline = False
        Me.rtbDevNCh1.Name = "rtbDevNCh1"
        Me.rtbDevNCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh1.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh1.TabIndex = 105
        Me.rtbDevNCh1.Tag = "D|0|255|"
        Me.rtbDevNCh1.Text = "125"
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(217, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label62.Size = New System.Drawing.Size(14, 17)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "2"
        '
        'rtbDevSCh2
        '
        Me.rtbDevSCh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh2.Location = New System.Drawing.Point(206, 28)
        Me.rtbDevSCh2.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevSCh2.MaxLength = 3
        Me.rtbDevSCh2.Multiline = False
        Me.rtbDevSCh2.Name = "rtbDevSCh2"
        Me.rtbDevSCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh2.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh2.TabIndex = 112
        Me.rtbDevSCh2.Tag = "D|0|255|"
        Me.rtbDevSCh2.Text = "125"
        '
        'rtbDevSCh1
        '
        Me.rtbDevSCh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh1.Location = New System.Drawing.Point(152, 28)
        Me.rtbDevSCh1.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevSCh1.MaxLength = 3
        Me.rtbDevSCh1.Multiline = False
        Me.rtbDevSCh1.Name = "rtbDevSCh1"
        Me.rtbDevSCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh1.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh1.TabIndex = 111
        Me.rtbDevSCh1.Tag = "D|0|255|"
        Me.rtbDevSCh1.Text = "125"
        '
        'Label70
        '
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(4, 127)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(52, 15)
        Me.Label70.TabIndex = 79
        Me.Label70.Text = "Balance"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(164, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label59.Size = New System.Drawing.Size(14, 17)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "1"
        '
        'lblDevSCh
        '
        Me.lblDevSCh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDevSCh.AutoSize = True
        Me.lblDevSCh.Location = New System.Drawing.Point(4, 31)
        Me.lblDevSCh.Name = "lblDevSCh"
        Me.lblDevSCh.Size = New System.Drawing.Size(137, 15)
        Me.lblDevSCh.TabIndex = 111
        Me.lblDevSCh.Text = "Super Narrow Deviation"
        '
        'Label69
        '
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(4, 95)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(99, 15)
        Me.Label69.TabIndex = 77
        Me.Label69.Text = "Analog Deviation"
        '
        'Label71
        '
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(4, 63)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(101, 15)
        Me.Label71.TabIndex = 105
        Me.Label71.Text = "Narrow Deviation"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(4, 4)
        Me.Label68.Margin = New System.Windows.Forms.Padding(3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 15)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Channel"
        '
        'tlpDevBal_2
        '
        Me.tlpDevBal_2.AutoSize = True
        Me.tlpDevBal_2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpDevBal_2.ColumnCount = 7
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpDevBal_2.Controls.Add(Me.rtbMODBALCh8, 6, 4)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevACh8, 6, 3)
        Me.tlpDevBal_2.Controls.Add(Me.rtbMODBALCh7, 5, 4)
        Me.tlpDevBal_2.Controls.Add(Me.Label58, 6, 0)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevNCh8, 6, 2)
        Me.tlpDevBal_2.Controls.Add(Me.Label64, 1, 0)
        Me.tlpDevBal_2.Controls.Add(Me.rtbMODBALCh6, 4, 4)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevACh7, 5, 3)
        Me.tlpDevBal_2.Controls.Add(Me.rtbMODBALCh5, 3, 4)
        Me.tlpDevBal_2.Controls.Add(Me.Label60, 5, 0)
        Me.tlpDevBal_2.Controls.Add(Me.rtbMODBALCh4, 2, 4)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevACh6, 4, 3)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevACh5, 3, 3)
        Me.tlpDevBal_2.Controls.Add(Me.Label63, 4, 0)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevACh4, 2, 3)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevSCh8, 6, 1)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevNCh5, 3, 2)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevSCh7, 5, 1)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevSCh6, 4, 1)
        Me.tlpDevBal_2.Controls.Add(Me.rtbMODBALCh3, 1, 4)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevSCh5, 3, 1)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevNCh4, 2, 2)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevSCh4, 2, 1)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevACh3, 1, 3)
        Me.tlpDevBal_2.Controls.Add(Me.Label13, 0, 4)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevSCh3, 1, 1)
        Me.tlpDevBal_2.Controls.Add(Me.Label17, 0, 1)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevNCh3, 1, 2)
        Me.tlpDevBal_2.Controls.Add(Me.Label19, 0, 3)
        Me.tlpDevBal_2.Controls.Add(Me.Label22, 0, 2)
        Me.tlpDevBal_2.Controls.Add(Me.Label23, 0, 0)
        Me.tlpDevBal_2.Controls.Add(Me.Label65, 3, 0)
        Me.tlpDevBal_2.Controls.Add(Me.Label66, 2, 0)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevNCh6, 4, 2)
        Me.tlpDevBal_2.Controls.Add(Me.rtbDevNCh7, 5, 2)
        Me.tlpDevBal_2.Location = New System.Drawing.Point(112, 15)
        Me.tlpDevBal_2.Name = "tlpDevBal_2"
        Me.tlpDevBal_2.RowCount = 5
        Me.tlpDevBal_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal_2.Size = New System.Drawing.Size(508, 151)
        Me.tlpDevBal_2.TabIndex = 106
        '
        'rtbMODBALCh8
        '
        Me.rtbMODBALCh8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh8.Location = New System.Drawing.Point(457, 124)
        Me.rtbMODBALCh8.MaxLength = 3
        Me.rtbMODBALCh8.Multiline = False
        Me.rtbMODBALCh8.Name = "rtbMODBALCh8"
        Me.rtbMODBALCh8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh8.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh8.TabIndex = 63
        Me.rtbMODBALCh8.Tag = "D|0|255|"
        Me.rtbMODBALCh8.Text = "125"
        '
        'rtbDevACh8
        '
        Me.rtbDevACh8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh8.Location = New System.Drawing.Point(457, 92)
        Me.rtbDevACh8.MaxLength = 3
        Me.rtbDevACh8.Multiline = False
        Me.rtbDevACh8.Name = "rtbDevACh8"
        Me.rtbDevACh8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh8.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh8.TabIndex = 54
        Me.rtbDevACh8.Tag = "D|0|255|"
        Me.rtbDevACh8.Text = "125"
        '
        'rtbMODBALCh7
        '
        Me.rtbMODBALCh7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh7.Location = New System.Drawing.Point(396, 124)
        Me.rtbMODBALCh7.MaxLength = 3
        Me.rtbMODBALCh7.Multiline = False
        Me.rtbMODBALCh7.Name = "rtbMODBALCh7"
        Me.rtbMODBALCh7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh7.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh7.TabIndex = 62
        Me.rtbMODBALCh7.Tag = "D|0|255|"
        Me.rtbMODBALCh7.Text = "125"
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(469, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label58.Size = New System.Drawing.Size(14, 17)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "8"
        '
        'rtbDevNCh8
        '
        Me.rtbDevNCh8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh8.Location = New System.Drawing.Point(457, 60)
        Me.rtbDevNCh8.MaxLength = 3
        Me.rtbDevNCh8.Multiline = False
        Me.rtbDevNCh8.Name = "rtbDevNCh8"
        Me.rtbDevNCh8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh8.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh8.TabIndex = 105
        Me.rtbDevNCh8.Tag = "D|0|255|"
        Me.rtbDevNCh8.Text = "125"
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(167, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label64.Size = New System.Drawing.Size(14, 17)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "3"
        '
        'rtbMODBALCh6
        '
        Me.rtbMODBALCh6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh6.Location = New System.Drawing.Point(336, 124)
        Me.rtbMODBALCh6.MaxLength = 3
        Me.rtbMODBALCh6.Multiline = False
        Me.rtbMODBALCh6.Name = "rtbMODBALCh6"
        Me.rtbMODBALCh6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh6.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh6.TabIndex = 61
        Me.rtbMODBALCh6.Tag = "D|0|255|"
        Me.rtbMODBALCh6.Text = "125"
        '
        'rtbDevACh7
        '
        Me.rtbDevACh7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh7.Location = New System.Drawing.Point(396, 92)
        Me.rtbDevACh7.MaxLength = 3
        Me.rtbDevACh7.Multiline = False
        Me.rtbDevACh7.Name = "rtbDevACh7"
        Me.rtbDevACh7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh7.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh7.TabIndex = 51
        Me.rtbDevACh7.Tag = "D|0|255|"
        Me.rtbDevACh7.Text = "125"
        '
        'rtbMODBALCh5
        '
        Me.rtbMODBALCh5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh5.Location = New System.Drawing.Point(276, 124)
        Me.rtbMODBALCh5.MaxLength = 3
        Me.rtbMODBALCh5.Multiline = False
        Me.rtbMODBALCh5.Name = "rtbMODBALCh5"
        Me.rtbMODBALCh5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh5.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh5.TabIndex = 60
        Me.rtbMODBALCh5.Tag = "D|0|255|"
        Me.rtbMODBALCh5.Text = "125"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(407, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label60.Size = New System.Drawing.Size(14, 17)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "7"
        '
        'rtbMODBALCh4
        '
        Me.rtbMODBALCh4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh4.Location = New System.Drawing.Point(216, 124)
        Me.rtbMODBALCh4.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbMODBALCh4.MaxLength = 3
        Me.rtbMODBALCh4.Multiline = False
        Me.rtbMODBALCh4.Name = "rtbMODBALCh4"
        Me.rtbMODBALCh4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh4.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh4.TabIndex = 59
        Me.rtbMODBALCh4.Tag = "D|0|255|"
        Me.rtbMODBALCh4.Text = "125"
        '
        'rtbDevACh6
        '
        Me.rtbDevACh6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh6.Location = New System.Drawing.Point(336, 92)
        Me.rtbDevACh6.MaxLength = 3
        Me.rtbDevACh6.Multiline = False
        Me.rtbDevACh6.Name = "rtbDevACh6"
        Me.rtbDevACh6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh6.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh6.TabIndex = 50
        Me.rtbDevACh6.Tag = "D|0|255|"
        Me.rtbDevACh6.Text = "125"
        '
        'rtbDevACh5
        '
        Me.rtbDevACh5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh5.Location = New System.Drawing.Point(276, 92)
        Me.rtbDevACh5.MaxLength = 3
        Me.rtbDevACh5.Multiline = False
        Me.rtbDevACh5.Name = "rtbDevACh5"
        Me.rtbDevACh5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh5.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh5.TabIndex = 49
        Me.rtbDevACh5.Tag = "D|0|255|"
        Me.rtbDevACh5.Text = "125"
        '
        'Label63
        '
        Me.Label63.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(347, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label63.Size = New System.Drawing.Size(14, 17)
        Me.Label63.TabIndex = 5
        Me.Label63.Text = "6"
        '
        'rtbDevACh4
        '
        Me.rtbDevACh4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh4.Location = New System.Drawing.Point(216, 92)
        Me.rtbDevACh4.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevACh4.MaxLength = 3
        Me.rtbDevACh4.Multiline = False
        Me.rtbDevACh4.Name = "rtbDevACh4"
        Me.rtbDevACh4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh4.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh4.TabIndex = 48
        Me.rtbDevACh4.Tag = "D|0|255|"
        Me.rtbDevACh4.Text = "125"
        '
        'rtbDevSCh8
        '
        Me.rtbDevSCh8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh8.Location = New System.Drawing.Point(457, 28)
        Me.rtbDevSCh8.MaxLength = 3
        Me.rtbDevSCh8.Multiline = False
        Me.rtbDevSCh8.Name = "rtbDevSCh8"
        Me.rtbDevSCh8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh8.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh8.TabIndex = 105
        Me.rtbDevSCh8.Tag = "D|0|255|"
        Me.rtbDevSCh8.Text = "125"
        '
        'rtbDevNCh5
        '
        Me.rtbDevNCh5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh5.Location = New System.Drawing.Point(276, 60)
        Me.rtbDevNCh5.MaxLength = 3
        Me.rtbDevNCh5.Multiline = False
    End Sub

End Class
