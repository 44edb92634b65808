Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.rtbDevNCh5.Name = "rtbDevNCh5"
        Me.rtbDevNCh5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh5.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh5.TabIndex = 105
        Me.rtbDevNCh5.Tag = "D|0|255|"
        Me.rtbDevNCh5.Text = "125"
        Me.rtbDevSCh7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh7.Location = New System.Drawing.Point(396, 28)
        Me.rtbDevSCh7.MaxLength = 3
        Me.rtbDevSCh7.Multiline = False
        Me.rtbDevSCh7.Name = "rtbDevSCh7"
        Me.rtbDevSCh7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh7.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh7.TabIndex = 105
        Me.rtbDevSCh7.Tag = "D|0|255|"
        Me.rtbDevSCh7.Text = "125"
        Me.rtbDevSCh6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh6.Location = New System.Drawing.Point(336, 28)
        Me.rtbDevSCh6.MaxLength = 3
        Me.rtbDevSCh6.Multiline = False
        Me.rtbDevSCh6.Name = "rtbDevSCh6"
        Me.rtbDevSCh6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh6.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh6.TabIndex = 105
        Me.rtbDevSCh6.Tag = "D|0|255|"
        Me.rtbDevSCh6.Text = "125"
        Me.rtbMODBALCh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbMODBALCh3.Location = New System.Drawing.Point(156, 124)
        Me.rtbMODBALCh3.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbMODBALCh3.MaxLength = 3
        Me.rtbMODBALCh3.Multiline = False
        Me.rtbMODBALCh3.Name = "rtbMODBALCh3"
        Me.rtbMODBALCh3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh3.Size = New System.Drawing.Size(37, 21)
        Me.rtbMODBALCh3.TabIndex = 80
        Me.rtbMODBALCh3.Tag = "D|0|255|"
        Me.rtbMODBALCh3.Text = "125"
        Me.rtbDevSCh5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh5.Location = New System.Drawing.Point(276, 28)
        Me.rtbDevSCh5.MaxLength = 3
        Me.rtbDevSCh5.Multiline = False
        Me.rtbDevSCh5.Name = "rtbDevSCh5"
        Me.rtbDevSCh5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh5.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh5.TabIndex = 105
        Me.rtbDevSCh5.Tag = "D|0|255|"
        Me.rtbDevSCh5.Text = "125"
        Me.rtbDevNCh4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh4.Location = New System.Drawing.Point(216, 60)
        Me.rtbDevNCh4.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevNCh4.MaxLength = 3
        Me.rtbDevNCh4.Multiline = False
        Me.rtbDevNCh4.Name = "rtbDevNCh4"
        Me.rtbDevNCh4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh4.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh4.TabIndex = 105
        Me.rtbDevNCh4.Tag = "D|0|255|"
        Me.rtbDevNCh4.Text = "125"
        Me.rtbDevSCh4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh4.Location = New System.Drawing.Point(216, 28)
        Me.rtbDevSCh4.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevSCh4.MaxLength = 3
        Me.rtbDevSCh4.Multiline = False
        Me.rtbDevSCh4.Name = "rtbDevSCh4"
        Me.rtbDevSCh4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh4.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh4.TabIndex = 114
        Me.rtbDevSCh4.Tag = "D|0|255|"
        Me.rtbDevSCh4.Text = "125"
        Me.rtbDevACh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevACh3.Location = New System.Drawing.Point(156, 92)
        Me.rtbDevACh3.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevACh3.MaxLength = 3
        Me.rtbDevACh3.Multiline = False
        Me.rtbDevACh3.Name = "rtbDevACh3"
        Me.rtbDevACh3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevACh3.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevACh3.TabIndex = 47
        Me.rtbDevACh3.Tag = "D|0|255|"
        Me.rtbDevACh3.Text = "125"
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 15)
        Me.Label13.TabIndex = 79
        Me.Label13.Text = "Balance"
        Me.rtbDevSCh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevSCh3.Location = New System.Drawing.Point(156, 28)
        Me.rtbDevSCh3.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevSCh3.MaxLength = 3
        Me.rtbDevSCh3.Multiline = False
        Me.rtbDevSCh3.Name = "rtbDevSCh3"
        Me.rtbDevSCh3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevSCh3.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevSCh3.TabIndex = 113
        Me.rtbDevSCh3.Tag = "D|0|255|"
        Me.rtbDevSCh3.Text = "125"
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(137, 15)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = "Super Narrow Deviation"
        Me.rtbDevNCh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh3.Location = New System.Drawing.Point(156, 60)
        Me.rtbDevNCh3.Margin = New System.Windows.Forms.Padding(5)
        Me.rtbDevNCh3.MaxLength = 3
        Me.rtbDevNCh3.Multiline = False
        Me.rtbDevNCh3.Name = "rtbDevNCh3"
        Me.rtbDevNCh3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh3.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh3.TabIndex = 105
        Me.rtbDevNCh3.Tag = "D|0|255|"
        Me.rtbDevNCh3.Text = "125"
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 15)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "Analog Deviation"
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 63)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 15)
        Me.Label22.TabIndex = 105
        Me.Label22.Text = "Narrow Deviation"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 4)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 15)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Channel"
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(287, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label65.Size = New System.Drawing.Size(14, 17)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "5"
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(227, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label66.Size = New System.Drawing.Size(14, 17)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "4"
        Me.rtbDevNCh6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh6.Location = New System.Drawing.Point(336, 60)
        Me.rtbDevNCh6.MaxLength = 3
        Me.rtbDevNCh6.Multiline = False
        Me.rtbDevNCh6.Name = "rtbDevNCh6"
        Me.rtbDevNCh6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh6.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh6.TabIndex = 105
        Me.rtbDevNCh6.Tag = "D|0|255|"
        Me.rtbDevNCh6.Text = "125"
        Me.rtbDevNCh7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDevNCh7.Location = New System.Drawing.Point(396, 60)
        Me.rtbDevNCh7.MaxLength = 3
        Me.rtbDevNCh7.Multiline = False
        Me.rtbDevNCh7.Name = "rtbDevNCh7"
        Me.rtbDevNCh7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevNCh7.Size = New System.Drawing.Size(37, 21)
        Me.rtbDevNCh7.TabIndex = 105
        Me.rtbDevNCh7.Tag = "D|0|255|"
        Me.rtbDevNCh7.Text = "125"
        Me.gbRXOffset.Controls.Add(Me.hsRX_Offset)
        Me.gbRXOffset.Controls.Add(Me.rtbRX_Offset)
        Me.gbRXOffset.Location = New System.Drawing.Point(234, 41)
        Me.gbRXOffset.Name = "gbRXOffset"
        Me.gbRXOffset.Size = New System.Drawing.Size(213, 35)
        Me.gbRXOffset.TabIndex = 110
        Me.gbRXOffset.TabStop = False
        Me.gbRXOffset.Text = "RX Offset"
        Me.hsRX_Offset.Location = New System.Drawing.Point(3, 14)
        Me.hsRX_Offset.Maximum = 264
        Me.hsRX_Offset.Name = "hsRX_Offset"
        Me.hsRX_Offset.Size = New System.Drawing.Size(152, 15)
        Me.hsRX_Offset.TabIndex = 43
        Me.rtbRX_Offset.Location = New System.Drawing.Point(160, 12)
        Me.rtbRX_Offset.MaxLength = 3
        Me.rtbRX_Offset.Multiline = False
        Me.rtbRX_Offset.Name = "rtbRX_Offset"
        Me.rtbRX_Offset.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Offset.Size = New System.Drawing.Size(45, 21)
        Me.rtbRX_Offset.TabIndex = 44
        Me.rtbRX_Offset.Tag = "D|0|255|"
        Me.rtbRX_Offset.Text = ""
        Me.gbModemProtocol2.Controls.Add(Me.rbNXDN_Prot)
        Me.gbModemProtocol2.Controls.Add(Me.rbSINE_GEN)
        Me.gbModemProtocol2.Controls.Add(Me.rbLowLatPro)
        Me.gbModemProtocol2.Controls.Add(Me.rb600HzModSetup)
        Me.gbModemProtocol2.Controls.Add(Me.rbNXDN1031HzMode)
        Me.gbModemProtocol2.Controls.Add(Me.rbTXCarrierMode)
        Me.gbModemProtocol2.Controls.Add(Me.rbAnalogProt)
        Me.gbModemProtocol2.Controls.Add(Me.rbStrProt)
        Me.gbModemProtocol2.Location = New System.Drawing.Point(462, 3)
        Me.gbModemProtocol2.Name = "gbModemProtocol2"
        Me.gbModemProtocol2.Size = New System.Drawing.Size(272, 164)
        Me.gbModemProtocol2.TabIndex = 103
        Me.gbModemProtocol2.TabStop = False
        Me.gbModemProtocol2.Text = "Alignment patterns"
        Me.rbNXDN_Prot.AutoSize = True
        Me.rbNXDN_Prot.Location = New System.Drawing.Point(8, 40)
        Me.rbNXDN_Prot.Name = "rbNXDN_Prot"
        Me.rbNXDN_Prot.Size = New System.Drawing.Size(108, 19)
        Me.rbNXDN_Prot.TabIndex = 87
        Me.rbNXDN_Prot.TabStop = True
        Me.rbNXDN_Prot.Text = "NXDN Protocol"
        Me.rbNXDN_Prot.UseVisualStyleBackColor = True
        Me.rbSINE_GEN.AutoSize = True
        Me.rbSINE_GEN.Location = New System.Drawing.Point(8, 109)
        Me.rbSINE_GEN.Name = "rbSINE_GEN"
        Me.rbSINE_GEN.Size = New System.Drawing.Size(217, 19)
        Me.rbSINE_GEN.TabIndex = 84
        Me.rbSINE_GEN.TabStop = True
        Me.rbSINE_GEN.Text = "600Hz Sine Wave (Deviation setup)"
        Me.rbSINE_GEN.UseVisualStyleBackColor = True
        Me.rbLowLatPro.AutoSize = True
        Me.rbLowLatPro.Location = New System.Drawing.Point(14, 194)
        Me.rbLowLatPro.Name = "rbLowLatPro"
        Me.rbLowLatPro.Size = New System.Drawing.Size(211, 19)
        Me.rbLowLatPro.TabIndex = 4
        Me.rbLowLatPro.TabStop = True
        Me.rbLowLatPro.Text = "Low Latency Protocol with no CRC"
        Me.rbLowLatPro.UseVisualStyleBackColor = True
        Me.rbLowLatPro.Visible = False
        Me.rb600HzModSetup.AutoSize = True
        Me.rb600HzModSetup.Location = New System.Drawing.Point(8, 63)
        Me.rb600HzModSetup.Name = "rb600HzModSetup"
        Me.rb600HzModSetup.Size = New System.Drawing.Size(226, 19)
        Me.rb600HzModSetup.TabIndex = 3
        Me.rb600HzModSetup.TabStop = True
        Me.rb600HzModSetup.Text = "500Hz Square Wave (Balance setup)"
        Me.rb600HzModSetup.UseVisualStyleBackColor = True
        Me.rbNXDN1031HzMode.AutoSize = True
        Me.rbNXDN1031HzMode.Location = New System.Drawing.Point(8, 86)
        Me.rbNXDN1031HzMode.Name = "rbNXDN1031HzMode"
        Me.rbNXDN1031HzMode.Size = New System.Drawing.Size(152, 19)
        Me.rbNXDN1031HzMode.TabIndex = 83
        Me.rbNXDN1031HzMode.TabStop = True
        Me.rbNXDN1031HzMode.Text = "NXDN 1031 Sine Wave"
        Me.rbNXDN1031HzMode.UseVisualStyleBackColor = True
        Me.rbTXCarrierMode.AutoSize = True
        Me.rbTXCarrierMode.Location = New System.Drawing.Point(8, 132)
        Me.rbTXCarrierMode.Name = "rbTXCarrierMode"
        Me.rbTXCarrierMode.Size = New System.Drawing.Size(174, 19)
        Me.rbTXCarrierMode.TabIndex = 78
        Me.rbTXCarrierMode.TabStop = True
        Me.rbTXCarrierMode.Text = "TX Carrier only (Trim setup)"
        Me.rbTXCarrierMode.UseVisualStyleBackColor = True
        Me.rbAnalogProt.AutoSize = True
        Me.rbAnalogProt.Location = New System.Drawing.Point(8, 17)
        Me.rbAnalogProt.Name = "rbAnalogProt"
        Me.rbAnalogProt.Size = New System.Drawing.Size(111, 19)
        Me.rbAnalogProt.TabIndex = 2
        Me.rbAnalogProt.TabStop = True
        Me.rbAnalogProt.Text = "Analog Protocol"
        Me.rbAnalogProt.UseVisualStyleBackColor = True
        Me.rbStrProt.AutoSize = True
        Me.rbStrProt.Location = New System.Drawing.Point(14, 219)
        Me.rbStrProt.Name = "rbStrProt"
        Me.rbStrProt.Size = New System.Drawing.Size(167, 19)
        Me.rbStrProt.TabIndex = 0
        Me.rbStrProt.TabStop = True
        Me.rbStrProt.Text = "Virtual Streaming Protocol"
        Me.rbStrProt.UseVisualStyleBackColor = True
        Me.rbStrProt.Visible = False
        Me.gbRXGain.Controls.Add(Me.hsRX_Gain)
        Me.gbRXGain.Controls.Add(Me.rtbRX_Gain)
        Me.gbRXGain.Location = New System.Drawing.Point(7, 41)
        Me.gbRXGain.Name = "gbRXGain"
        Me.gbRXGain.Size = New System.Drawing.Size(213, 35)
        Me.gbRXGain.TabIndex = 109
        Me.gbRXGain.TabStop = False
        Me.gbRXGain.Text = " RX Gain"
        Me.hsRX_Gain.Location = New System.Drawing.Point(3, 14)
        Me.hsRX_Gain.Maximum = 264
        Me.hsRX_Gain.Name = "hsRX_Gain"
        Me.hsRX_Gain.Size = New System.Drawing.Size(152, 15)
        Me.hsRX_Gain.TabIndex = 43
        Me.rtbRX_Gain.Location = New System.Drawing.Point(160, 10)
        Me.rtbRX_Gain.MaxLength = 3
        Me.rtbRX_Gain.Multiline = False
        Me.rtbRX_Gain.Name = "rtbRX_Gain"
        Me.rtbRX_Gain.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Gain.Size = New System.Drawing.Size(45, 21)
        Me.rtbRX_Gain.TabIndex = 44
        Me.rtbRX_Gain.Tag = "D|0|255|"
        Me.rtbRX_Gain.Text = ""
        Me.gbAAUBE.Controls.Add(Me.gbABALH)
        Me.gbAAUBE.Controls.Add(Me.gbADEVH)
        Me.gbAAUBE.Location = New System.Drawing.Point(6, 103)
        Me.gbAAUBE.Name = "gbAAUBE"
        Me.gbAAUBE.Size = New System.Drawing.Size(444, 50)
        Me.gbAAUBE.TabIndex = 68
        Me.gbAAUBE.TabStop = False
        Me.gbAAUBE.Text = "Auto Alignment - Upper Band Edge"
        Me.gbABALH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbABALH.Controls.Add(Me.hsABALH)
        Me.gbABALH.Controls.Add(Me.rtbABALH)
        Me.gbABALH.Location = New System.Drawing.Point(218, 11)
        Me.gbABALH.Name = "gbABALH"
        Me.gbABALH.Size = New System.Drawing.Size(213, 35)
        Me.gbABALH.TabIndex = 56
        Me.gbABALH.TabStop = False
        Me.gbABALH.Text = "Balance"
        Me.hsABALH.Location = New System.Drawing.Point(3, 16)
        Me.hsABALH.Maximum = 264
        Me.hsABALH.Name = "hsABALH"
        Me.hsABALH.Size = New System.Drawing.Size(152, 15)
        Me.hsABALH.TabIndex = 46
        Me.rtbABALH.Location = New System.Drawing.Point(160, 11)
        Me.rtbABALH.MaxLength = 3
        Me.rtbABALH.Multiline = False
        Me.rtbABALH.Name = "rtbABALH"
        Me.rtbABALH.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbABALH.Size = New System.Drawing.Size(45, 21)
        Me.rtbABALH.TabIndex = 47
        Me.rtbABALH.Tag = "D|0|255|"
        Me.rtbABALH.Text = ""
        Me.gbADEVH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbADEVH.Controls.Add(Me.hsADEVH)
        Me.gbADEVH.Controls.Add(Me.rtbADEVH)
        Me.gbADEVH.Location = New System.Drawing.Point(1, 14)
        Me.gbADEVH.Name = "gbADEVH"
        Me.gbADEVH.Size = New System.Drawing.Size(213, 35)
        Me.gbADEVH.TabIndex = 58
        Me.gbADEVH.TabStop = False
        Me.gbADEVH.Text = "Deviation"
        Me.hsADEVH.Location = New System.Drawing.Point(3, 16)
        Me.hsADEVH.Maximum = 264
        Me.hsADEVH.Name = "hsADEVH"
        Me.hsADEVH.Size = New System.Drawing.Size(152, 15)
        Me.hsADEVH.TabIndex = 46
        Me.rtbADEVH.Location = New System.Drawing.Point(160, 11)
        Me.rtbADEVH.MaxLength = 3
        Me.rtbADEVH.Multiline = False
        Me.rtbADEVH.Name = "rtbADEVH"
        Me.rtbADEVH.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbADEVH.Size = New System.Drawing.Size(45, 21)
        Me.rtbADEVH.TabIndex = 47
        Me.rtbADEVH.Tag = "D|0|255|"
        Me.rtbADEVH.Text = ""
        Me.gbRXFreq.Controls.Add(Me.hsRXFreq)
        Me.gbRXFreq.Controls.Add(Me.rtbRXFreq)
        Me.gbRXFreq.Location = New System.Drawing.Point(234, 3)
        Me.gbRXFreq.Name = "gbRXFreq"
        Me.gbRXFreq.Size = New System.Drawing.Size(213, 35)
        Me.gbRXFreq.TabIndex = 108
        Me.gbRXFreq.TabStop = False
        Me.gbRXFreq.Text = "RX Freq Trim"
        Me.hsRXFreq.Location = New System.Drawing.Point(3, 15)
        Me.hsRXFreq.Maximum = 209
        Me.hsRXFreq.Minimum = -200
        Me.hsRXFreq.Name = "hsRXFreq"
        Me.hsRXFreq.Size = New System.Drawing.Size(152, 15)
        Me.hsRXFreq.TabIndex = 40
        Me.rtbRXFreq.Location = New System.Drawing.Point(160, 11)
        Me.rtbRXFreq.MaxLength = 4
        Me.rtbRXFreq.Multiline = False
        Me.rtbRXFreq.Name = "rtbRXFreq"
        Me.rtbRXFreq.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXFreq.Size = New System.Drawing.Size(45, 21)
        Me.rtbRXFreq.TabIndex = 41
        Me.rtbRXFreq.Tag = "D|-200|200|"
        Me.rtbRXFreq.Text = ""
        Me.gbAALBE.Controls.Add(Me.gbADEVL)
        Me.gbAALBE.Controls.Add(Me.gbABALL)
        Me.gbAALBE.Location = New System.Drawing.Point(7, 154)
        Me.gbAALBE.Name = "gbAALBE"
        Me.gbAALBE.Size = New System.Drawing.Size(443, 51)
        Me.gbAALBE.TabIndex = 69
        Me.gbAALBE.TabStop = False
        Me.gbAALBE.Text = "Auto Alignment - Lower Band Edge"
        Me.gbADEVL.Controls.Add(Me.hsADEVL)
        Me.gbADEVL.Controls.Add(Me.rtbADEVL)
        Me.gbADEVL.Location = New System.Drawing.Point(1, 14)
        Me.gbADEVL.Name = "gbADEVL"
        Me.gbADEVL.Size = New System.Drawing.Size(213, 35)
        Me.gbADEVL.TabIndex = 58
        Me.gbADEVL.TabStop = False
        Me.gbADEVL.Text = "Deviation"
        Me.hsADEVL.Location = New System.Drawing.Point(3, 16)
        Me.hsADEVL.Maximum = 264
        Me.hsADEVL.Name = "hsADEVL"
        Me.hsADEVL.Size = New System.Drawing.Size(152, 15)
        Me.hsADEVL.TabIndex = 46
        Me.rtbADEVL.Location = New System.Drawing.Point(160, 11)
        Me.rtbADEVL.MaxLength = 3
        Me.rtbADEVL.Multiline = False
        Me.rtbADEVL.Name = "rtbADEVL"
        Me.rtbADEVL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbADEVL.Size = New System.Drawing.Size(45, 21)
        Me.rtbADEVL.TabIndex = 47
        Me.rtbADEVL.Tag = "D|0|255|"
        Me.rtbADEVL.Text = ""
        Me.gbABALL.Controls.Add(Me.hsABALL)
        Me.gbABALL.Controls.Add(Me.rtbABALL)
        Me.gbABALL.Location = New System.Drawing.Point(214, 10)
        Me.gbABALL.Name = "gbABALL"
        Me.gbABALL.Size = New System.Drawing.Size(213, 35)
        Me.gbABALL.TabIndex = 56
        Me.gbABALL.TabStop = False
        Me.gbABALL.Text = "Balance"
        Me.hsABALL.Location = New System.Drawing.Point(3, 16)
        Me.hsABALL.Maximum = 264
        Me.hsABALL.Name = "hsABALL"
        Me.hsABALL.Size = New System.Drawing.Size(152, 15)
        Me.hsABALL.TabIndex = 46
        Me.rtbABALL.Location = New System.Drawing.Point(160, 11)
        Me.rtbABALL.MaxLength = 3
        Me.rtbABALL.Multiline = False
        Me.rtbABALL.Name = "rtbABALL"
        Me.rtbABALL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbABALL.Size = New System.Drawing.Size(45, 21)
        Me.rtbABALL.TabIndex = 47
        Me.rtbABALL.Tag = "D|0|255|"
        Me.rtbABALL.Text = ""
        Me.cmbSelectChan.FormattingEnabled = True
        Me.cmbSelectChan.Items.AddRange(New Object() {"Channel 1", "Channel 2", "Channel 3", "Channel 4", "Channel 5", "Channel 6", "Channel 7", "Channel 8", "Channel Controlled by Hardware", "Lower Edge", "Upper Edge"})
        Me.cmbSelectChan.Location = New System.Drawing.Point(6, 78)
        Me.cmbSelectChan.Name = "cmbSelectChan"
        Me.cmbSelectChan.Size = New System.Drawing.Size(423, 23)
        Me.cmbSelectChan.TabIndex = 77
        Me.GroupBox8.Controls.Add(Me.hsTXFreq)
        Me.GroupBox8.Controls.Add(Me.rtbTXFreq)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(213, 35)
        Me.GroupBox8.TabIndex = 107
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Tx Freq Trim"
        Me.hsTXFreq.Location = New System.Drawing.Point(3, 16)
        Me.hsTXFreq.Maximum = 137
        Me.hsTXFreq.Minimum = -127
        Me.hsTXFreq.Name = "hsTXFreq"
        Me.hsTXFreq.Size = New System.Drawing.Size(152, 15)
        Me.hsTXFreq.TabIndex = 1
        Me.rtbTXFreq.Location = New System.Drawing.Point(160, 11)
        Me.rtbTXFreq.MaxLength = 4
        Me.rtbTXFreq.Multiline = False
        Me.rtbTXFreq.Name = "rtbTXFreq"
        Me.rtbTXFreq.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTXFreq.Size = New System.Drawing.Size(45, 21)
        Me.rtbTXFreq.TabIndex = 2
        Me.rtbTXFreq.Tag = "D|-127|128|"
        Me.rtbTXFreq.Text = ""
        Me.tpPwrTbl.BackColor = System.Drawing.SystemColors.Control
        Me.tpPwrTbl.Controls.Add(Me.txtPwrTblInst)
        Me.tpPwrTbl.Controls.Add(Me.GroupBox1)
        Me.tpPwrTbl.Controls.Add(Me.dgvPwrPot)
        Me.tpPwrTbl.Controls.Add(Me.Label29)
        Me.tpPwrTbl.Controls.Add(Me.Label27)
        Me.tpPwrTbl.Controls.Add(Me.cmbPwrTblPwrLvl)
        Me.tpPwrTbl.Controls.Add(Me.cmbPwrTblFreq)
        Me.tpPwrTbl.Location = New System.Drawing.Point(4, 24)
        Me.tpPwrTbl.Name = "tpPwrTbl"
        Me.tpPwrTbl.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPwrTbl.Size = New System.Drawing.Size(742, 391)
        Me.tpPwrTbl.TabIndex = 1
        Me.tpPwrTbl.Text = "Power Table"
        Me.txtPwrTblInst.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPwrTblInst.Location = New System.Drawing.Point(18, 95)
        Me.txtPwrTblInst.Multiline = True
        Me.txtPwrTblInst.Name = "txtPwrTblInst"
        Me.txtPwrTblInst.ReadOnly = True
        Me.txtPwrTblInst.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPwrTblInst.Size = New System.Drawing.Size(342, 145)
        Me.txtPwrTblInst.TabIndex = 94
        Me.txtPwrTblInst.Text = resources.GetString("txtPwrTblInst.Text")
        Me.GroupBox1.Controls.Add(Me.rtbPwrTblPot)
        Me.GroupBox1.Controls.Add(Me.hsPwrTblPot)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 38)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pot Value"
        Me.rtbPwrTblPot.Location = New System.Drawing.Point(298, 12)
        Me.rtbPwrTblPot.MaxLength = 3
        Me.rtbPwrTblPot.Multiline = False
        Me.rtbPwrTblPot.Name = "rtbPwrTblPot"
        Me.rtbPwrTblPot.ReadOnly = True
        Me.rtbPwrTblPot.Size = New System.Drawing.Size(38, 21)
        Me.rtbPwrTblPot.TabIndex = 85
        Me.rtbPwrTblPot.Tag = "D|0|255|"
        Me.rtbPwrTblPot.Text = ""
        Me.hsPwrTblPot.Location = New System.Drawing.Point(9, 15)
        Me.hsPwrTblPot.Maximum = 264
        Me.hsPwrTblPot.Name = "hsPwrTblPot"
        Me.hsPwrTblPot.Size = New System.Drawing.Size(277, 18)
        Me.hsPwrTblPot.TabIndex = 84
        Me.dgvPwrPot.AllowUserToAddRows = False
        Me.dgvPwrPot.AllowUserToDeleteRows = False
        Me.dgvPwrPot.AllowUserToResizeColumns = False
        Me.dgvPwrPot.AllowUserToResizeRows = False
        Me.dgvPwrPot.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvPwrPot.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPwrPot.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvPwrPot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPwrPot.DefaultCellStyle = DataGridViewCellStyle37
        Me.dgvPwrPot.Enabled = False
        Me.dgvPwrPot.Location = New System.Drawing.Point(18, 246)
        Me.dgvPwrPot.MultiSelect = False
        Me.dgvPwrPot.Name = "dgvPwrPot"
        Me.dgvPwrPot.ReadOnly = True
        Me.dgvPwrPot.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgvPwrPot.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvPwrPot.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPwrPot.Size = New System.Drawing.Size(566, 135)
        Me.dgvPwrPot.TabIndex = 93
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(230, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 15)
        Me.Label29.TabIndex = 88
        Me.Label29.Text = "Power Level"
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(49, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 15)
        Me.Label27.TabIndex = 87
        Me.Label27.Text = "Frequency"
        Me.cmbPwrTblPwrLvl.FormattingEnabled = True
        Me.cmbPwrTblPwrLvl.Location = New System.Drawing.Point(208, 23)
        Me.cmbPwrTblPwrLvl.MaxLength = 4
        Me.cmbPwrTblPwrLvl.Name = "cmbPwrTblPwrLvl"
        Me.cmbPwrTblPwrLvl.Size = New System.Drawing.Size(152, 23)
        Me.cmbPwrTblPwrLvl.TabIndex = 83
        Me.cmbPwrTblFreq.FormattingEnabled = True
        Me.cmbPwrTblFreq.Location = New System.Drawing.Point(19, 23)
        Me.cmbPwrTblFreq.MaxLength = 9
        Me.cmbPwrTblFreq.Name = "cmbPwrTblFreq"
        Me.cmbPwrTblFreq.Size = New System.Drawing.Size(152, 23)
        Me.cmbPwrTblFreq.Sorted = True
        Me.cmbPwrTblFreq.TabIndex = 82
        Me.tpRSSI.BackColor = System.Drawing.SystemColors.Control
        Me.tpRSSI.Controls.Add(Me.btCD_CAL_HI)
        Me.tpRSSI.Controls.Add(Me.btCD_CAL_LOW)
        Me.tpRSSI.Controls.Add(Me.rtbRX_AlignFreq)
        Me.tpRSSI.Controls.Add(Me.lblRX_AlignFreq)
        Me.tpRSSI.Controls.Add(Me.rtbCDCalibInst)
        Me.tpRSSI.Controls.Add(Me.lblCD_CAL_HI)
        Me.tpRSSI.Controls.Add(Me.lblCD_CAL_LOW)
        Me.tpRSSI.Controls.Add(Me.rtbCD_CAL_LOW)
        Me.tpRSSI.Controls.Add(Me.rtbCD_CAL_HI)
        Me.tpRSSI.Location = New System.Drawing.Point(4, 24)
        Me.tpRSSI.Name = "tpRSSI"
        Me.tpRSSI.Size = New System.Drawing.Size(742, 391)
        Me.tpRSSI.TabIndex = 2
        Me.tpRSSI.Text = "Carrier Detect Calibration"
        Me.btCD_CAL_HI.Location = New System.Drawing.Point(125, 36)
        Me.btCD_CAL_HI.Name = "btCD_CAL_HI"
        Me.btCD_CAL_HI.Size = New System.Drawing.Size(70, 25)
        Me.btCD_CAL_HI.TabIndex = 102
        Me.btCD_CAL_HI.Text = "-80 dbm"
        Me.btCD_CAL_HI.UseVisualStyleBackColor = True
        Me.btCD_CAL_LOW.Location = New System.Drawing.Point(365, 34)
        Me.btCD_CAL_LOW.Name = "btCD_CAL_LOW"
        Me.btCD_CAL_LOW.Size = New System.Drawing.Size(74, 27)
        Me.btCD_CAL_LOW.TabIndex = 101
        Me.btCD_CAL_LOW.Text = "-110 dbm"
        Me.btCD_CAL_LOW.UseVisualStyleBackColor = True
        Me.rtbRX_AlignFreq.BackColor = System.Drawing.SystemColors.Window
        Me.rtbRX_AlignFreq.Location = New System.Drawing.Point(125, 10)
        Me.rtbRX_AlignFreq.Multiline = False
        Me.rtbRX_AlignFreq.Name = "rtbRX_AlignFreq"
        Me.rtbRX_AlignFreq.ReadOnly = True
        Me.rtbRX_AlignFreq.Size = New System.Drawing.Size(159, 22)
        Me.rtbRX_AlignFreq.TabIndex = 100
        Me.rtbRX_AlignFreq.Tag = ""
        Me.rtbRX_AlignFreq.Text = ""
        Me.lblRX_AlignFreq.AutoSize = True
        Me.lblRX_AlignFreq.Location = New System.Drawing.Point(5, 13)
        Me.lblRX_AlignFreq.Name = "lblRX_AlignFreq"
        Me.lblRX_AlignFreq.Size = New System.Drawing.Size(114, 15)
        Me.lblRX_AlignFreq.TabIndex = 99
        Me.lblRX_AlignFreq.Text = "Receive Frequency:"
        Me.rtbCDCalibInst.BackColor = System.Drawing.SystemColors.Window
        Me.rtbCDCalibInst.Location = New System.Drawing.Point(8, 66)
        Me.rtbCDCalibInst.Name = "rtbCDCalibInst"
        Me.rtbCDCalibInst.ReadOnly = True
        Me.rtbCDCalibInst.Size = New System.Drawing.Size(462, 148)
        Me.rtbCDCalibInst.TabIndex = 98
        Me.rtbCDCalibInst.Text = resources.GetString("rtbCDCalibInst.Text")
        Me.lblCD_CAL_HI.AutoSize = True
        Me.lblCD_CAL_HI.Location = New System.Drawing.Point(5, 41)
        Me.lblCD_CAL_HI.Name = "lblCD_CAL_HI"
        Me.lblCD_CAL_HI.Size = New System.Drawing.Size(109, 15)
        Me.lblCD_CAL_HI.TabIndex = 97
        Me.lblCD_CAL_HI.Text = "Carrier Detect high"
        Me.lblCD_CAL_LOW.AutoSize = True
        Me.lblCD_CAL_LOW.Location = New System.Drawing.Point(255, 41)
        Me.lblCD_CAL_LOW.Name = "lblCD_CAL_LOW"
        Me.lblCD_CAL_LOW.Size = New System.Drawing.Size(104, 15)
        Me.lblCD_CAL_LOW.TabIndex = 96
        Me.lblCD_CAL_LOW.Text = "Carrier Detect low"
        Me.rtbCD_CAL_LOW.Location = New System.Drawing.Point(445, 39)
        Me.rtbCD_CAL_LOW.MaxLength = 6
        Me.rtbCD_CAL_LOW.Name = "rtbCD_CAL_LOW"
        Me.rtbCD_CAL_LOW.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCD_CAL_LOW.Size = New System.Drawing.Size(45, 22)
        Me.rtbCD_CAL_LOW.TabIndex = 94
        Me.rtbCD_CAL_LOW.Tag = "D|-137|-67|"
        Me.rtbCD_CAL_LOW.Text = ""
        Me.rtbCD_CAL_LOW.Visible = False
        Me.rtbCD_CAL_HI.Location = New System.Drawing.Point(201, 37)
        Me.rtbCD_CAL_HI.MaxLength = 6
        Me.rtbCD_CAL_HI.Name = "rtbCD_CAL_HI"
        Me.rtbCD_CAL_HI.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCD_CAL_HI.Size = New System.Drawing.Size(45, 22)
        Me.rtbCD_CAL_HI.TabIndex = 95
        Me.rtbCD_CAL_HI.Tag = "D|-137|-67|"
        Me.rtbCD_CAL_HI.Text = ""
        Me.rtbCD_CAL_HI.Visible = False
        Me.tpRadioUsg.BackColor = System.Drawing.SystemColors.Control
        Me.tpRadioUsg.Controls.Add(Me.btnReadUsage)
        Me.tpRadioUsg.Controls.Add(Me.lblTimesTurnOff2)
        Me.tpRadioUsg.Controls.Add(Me.TableLayoutPanel4)
        Me.tpRadioUsg.Controls.Add(Me.lblTimesTurnOn2)
        Me.tpRadioUsg.Controls.Add(Me.lblTimesTurnOff)
        Me.tpRadioUsg.Controls.Add(Me.lblTimesTurnOn)
        Me.tpRadioUsg.Location = New System.Drawing.Point(4, 24)
        Me.tpRadioUsg.Name = "tpRadioUsg"
        Me.tpRadioUsg.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRadioUsg.Size = New System.Drawing.Size(759, 425)
        Me.tpRadioUsg.TabIndex = 7
        Me.tpRadioUsg.Text = "Radio Usage"
        Me.btnReadUsage.Location = New System.Drawing.Point(575, 13)
        Me.btnReadUsage.Name = "btnReadUsage"
        Me.btnReadUsage.Size = New System.Drawing.Size(128, 33)
        Me.btnReadUsage.TabIndex = 24
        Me.btnReadUsage.Text = "Read Usage"
        Me.btnReadUsage.UseVisualStyleBackColor = True
        Me.lblTimesTurnOff2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimesTurnOff2.AutoSize = True
        Me.lblTimesTurnOff2.Location = New System.Drawing.Point(11, 350)
        Me.lblTimesTurnOff2.Name = "lblTimesTurnOff2"
        Me.lblTimesTurnOff2.Size = New System.Drawing.Size(129, 15)
        Me.lblTimesTurnOff2.TabIndex = 22
        Me.lblTimesTurnOff2.Text = "Times Radio Turns Off"
        Me.lblTimesTurnOff2.Visible = False
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.lblRadioOnTime, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTXSynthOOL2, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRadioOnTime2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRXSynthOOL2, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotal_TX_Time, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTOT_Act2, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTXSynthOOL, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOverFBTemp2, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.lblNumofPTTs, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOver752, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMaxTemp, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMinTemp2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRXSynthOOL, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMaxTemp2, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMinTemp, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblNumofPTTs2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOver75, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotal_TX_Time2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTOT_Act, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOverFBTemp, 1, 6)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(7, 6)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(405, 284)
        Me.TableLayoutPanel4.TabIndex = 23
        Me.lblRadioOnTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRadioOnTime.AutoSize = True
        Me.lblRadioOnTime.Location = New System.Drawing.Point(307, 7)
        Me.lblRadioOnTime.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblRadioOnTime.Name = "lblRadioOnTime"
        Me.lblRadioOnTime.Size = New System.Drawing.Size(97, 15)
        Me.lblRadioOnTime.TabIndex = 1
        Me.lblRadioOnTime.Text = "lblRadioOnTime"
        Me.lblTXSynthOOL2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXSynthOOL2.AutoSize = True
        Me.lblTXSynthOOL2.Location = New System.Drawing.Point(4, 260)
        Me.lblTXSynthOOL2.Name = "lblTXSynthOOL2"
        Me.lblTXSynthOOL2.Size = New System.Drawing.Size(197, 15)
        Me.lblTXSynthOOL2.TabIndex = 18
        Me.lblTXSynthOOL2.Text = "Times TX  Synthesizer Out Of Lock."
        Me.lblRadioOnTime2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRadioOnTime2.AutoSize = True
        Me.lblRadioOnTime2.Location = New System.Drawing.Point(4, 7)
        Me.lblRadioOnTime2.Name = "lblRadioOnTime2"
        Me.lblRadioOnTime2.Size = New System.Drawing.Size(93, 15)
        Me.lblRadioOnTime2.TabIndex = 0
        Me.lblRadioOnTime2.Text = "Radio On Time:"
        Me.lblRXSynthOOL2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXSynthOOL2.AutoSize = True
        Me.lblRXSynthOOL2.Location = New System.Drawing.Point(4, 231)
        Me.lblRXSynthOOL2.Name = "lblRXSynthOOL2"
        Me.lblRXSynthOOL2.Size = New System.Drawing.Size(199, 15)
        Me.lblRXSynthOOL2.TabIndex = 16
        Me.lblRXSynthOOL2.Text = "Times RX  Synthesizer Out Of Lock."
        Me.lblTotal_TX_Time.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotal_TX_Time.AutoSize = True
        Me.lblTotal_TX_Time.Location = New System.Drawing.Point(300, 35)
        Me.lblTotal_TX_Time.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTotal_TX_Time.Name = "lblTotal_TX_Time"
        Me.lblTotal_TX_Time.Size = New System.Drawing.Size(104, 15)
        Me.lblTotal_TX_Time.TabIndex = 3
        Me.lblTotal_TX_Time.Text = "lblTotal_TX_Time"
        Me.lblTOT_Act2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTOT_Act2.AutoSize = True
        Me.lblTOT_Act2.Location = New System.Drawing.Point(4, 203)
        Me.lblTOT_Act2.Name = "lblTOT_Act2"
        Me.lblTOT_Act2.Size = New System.Drawing.Size(90, 15)
        Me.lblTOT_Act2.TabIndex = 14
        Me.lblTOT_Act2.Text = "TOT Activations"
        Me.lblTXSynthOOL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTXSynthOOL.AutoSize = True
        Me.lblTXSynthOOL.Location = New System.Drawing.Point(316, 260)
        Me.lblTXSynthOOL.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTXSynthOOL.Name = "lblTXSynthOOL"
        Me.lblTXSynthOOL.Size = New System.Drawing.Size(88, 15)
        Me.lblTXSynthOOL.TabIndex = 19
        Me.lblTXSynthOOL.Text = "lvlTXSynthOOL"
        Me.lblTimeOverFBTemp2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimeOverFBTemp2.AutoSize = True
        Me.lblTimeOverFBTemp2.Location = New System.Drawing.Point(4, 175)
        Me.lblTimeOverFBTemp2.Name = "lblTimeOverFBTemp2"
        Me.lblTimeOverFBTemp2.Size = New System.Drawing.Size(205, 15)
        Me.lblTimeOverFBTemp2.TabIndex = 12
        Me.lblTimeOverFBTemp2.Text = "Time Over PA FoldbackTemperature"
        Me.lblNumofPTTs.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNumofPTTs.AutoSize = True
        Me.lblNumofPTTs.Location = New System.Drawing.Point(319, 63)
        Me.lblNumofPTTs.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblNumofPTTs.Name = "lblNumofPTTs"
        Me.lblNumofPTTs.Size = New System.Drawing.Size(85, 15)
        Me.lblNumofPTTs.TabIndex = 5
        Me.lblNumofPTTs.Text = "lblNumofPTTs"
    End Sub
End Class
