Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.rbPwr_H.Size = New System.Drawing.Size(39, 19)
        Me.rbPwr_H.TabIndex = 57
        Me.rbPwr_H.TabStop = True
        Me.rbPwr_H.Text = "30"
        Me.rbPwr_H.UseVisualStyleBackColor = True
        '
        'lbl_Power
        '
        Me.lbl_Power.AutoSize = True
        Me.lbl_Power.Location = New System.Drawing.Point(58, 151)
        Me.lbl_Power.Name = "lbl_Power"
        Me.lbl_Power.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Power.TabIndex = 56
        Me.lbl_Power.Text = "?"
        '
        'rtbPower
        '
        Me.rtbPower.Location = New System.Drawing.Point(16, 148)
        Me.rtbPower.MaxLength = 2
        Me.rtbPower.Name = "rtbPower"
        Me.rtbPower.Size = New System.Drawing.Size(36, 21)
        Me.rtbPower.TabIndex = 12
        Me.rtbPower.Text = ""
        '
        'rbPwr_Other
        '
        Me.rbPwr_Other.AutoSize = True
        Me.rbPwr_Other.Location = New System.Drawing.Point(16, 123)
        Me.rbPwr_Other.Name = "rbPwr_Other"
        Me.rbPwr_Other.Size = New System.Drawing.Size(55, 19)
        Me.rbPwr_Other.TabIndex = 13
        Me.rbPwr_Other.TabStop = True
        Me.rbPwr_Other.Text = "Other"
        Me.rbPwr_Other.UseVisualStyleBackColor = True
        '
        'rbPwr_9
        '
        Me.rbPwr_9.AutoSize = True
        Me.rbPwr_9.Location = New System.Drawing.Point(16, 62)
        Me.rbPwr_9.Name = "rbPwr_9"
        Me.rbPwr_9.Size = New System.Drawing.Size(32, 19)
        Me.rbPwr_9.TabIndex = 12
        Me.rbPwr_9.TabStop = True
        Me.rbPwr_9.Text = "9"
        Me.rbPwr_9.UseVisualStyleBackColor = True
        '
        'rbPwr_6
        '
        Me.rbPwr_6.AutoSize = True
        Me.rbPwr_6.Location = New System.Drawing.Point(16, 39)
        Me.rbPwr_6.Name = "rbPwr_6"
        Me.rbPwr_6.Size = New System.Drawing.Size(32, 19)
        Me.rbPwr_6.TabIndex = 11
        Me.rbPwr_6.TabStop = True
        Me.rbPwr_6.Text = "6"
        Me.rbPwr_6.UseVisualStyleBackColor = True
        '
        'rbPwr_3
        '
        Me.rbPwr_3.AutoSize = True
        Me.rbPwr_3.Location = New System.Drawing.Point(16, 16)
        Me.rbPwr_3.Name = "rbPwr_3"
        Me.rbPwr_3.Size = New System.Drawing.Size(32, 19)
        Me.rbPwr_3.TabIndex = 10
        Me.rbPwr_3.TabStop = True
        Me.rbPwr_3.Text = "3"
        Me.rbPwr_3.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.lbl_Connector)
        Me.GroupBox24.Controls.Add(Me.rbCon_Other)
        Me.GroupBox24.Controls.Add(Me.rbCon_S)
        Me.GroupBox24.Controls.Add(Me.rtbConnector)
        Me.GroupBox24.Controls.Add(Me.rbCon_M)
        Me.GroupBox24.Controls.Add(Me.rbCon_B)
        Me.GroupBox24.Location = New System.Drawing.Point(195, 16)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(84, 144)
        Me.GroupBox24.TabIndex = 1
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Connector"
        '
        'lbl_Connector
        '
        Me.lbl_Connector.AutoSize = True
        Me.lbl_Connector.Location = New System.Drawing.Point(58, 115)
        Me.lbl_Connector.Name = "lbl_Connector"
        Me.lbl_Connector.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Connector.TabIndex = 52
        Me.lbl_Connector.Text = "?"
        '
        'rbCon_Other
        '
        Me.rbCon_Other.AutoSize = True
        Me.rbCon_Other.Location = New System.Drawing.Point(15, 85)
        Me.rbCon_Other.Name = "rbCon_Other"
        Me.rbCon_Other.Size = New System.Drawing.Size(55, 19)
        Me.rbCon_Other.TabIndex = 15
        Me.rbCon_Other.TabStop = True
        Me.rbCon_Other.Text = "Other"
        Me.rbCon_Other.UseVisualStyleBackColor = True
        '
        'rbCon_S
        '
        Me.rbCon_S.AutoSize = True
        Me.rbCon_S.Location = New System.Drawing.Point(15, 62)
        Me.rbCon_S.Name = "rbCon_S"
        Me.rbCon_S.Size = New System.Drawing.Size(33, 19)
        Me.rbCon_S.TabIndex = 13
        Me.rbCon_S.TabStop = True
        Me.rbCon_S.Text = "S"
        Me.rbCon_S.UseVisualStyleBackColor = True
        '
        'rtbConnector
        '
        Me.rtbConnector.Location = New System.Drawing.Point(15, 110)
        Me.rtbConnector.MaxLength = 2
        Me.rtbConnector.Name = "rtbConnector"
        Me.rtbConnector.Size = New System.Drawing.Size(36, 21)
        Me.rtbConnector.TabIndex = 10
        Me.rtbConnector.Text = ""
        '
        'rbCon_M
        '
        Me.rbCon_M.AutoSize = True
        Me.rbCon_M.Location = New System.Drawing.Point(15, 39)
        Me.rbCon_M.Name = "rbCon_M"
        Me.rbCon_M.Size = New System.Drawing.Size(36, 19)
        Me.rbCon_M.TabIndex = 12
        Me.rbCon_M.TabStop = True
        Me.rbCon_M.Text = "M"
        Me.rbCon_M.UseVisualStyleBackColor = True
        '
        'rbCon_B
        '
        Me.rbCon_B.AutoSize = True
        Me.rbCon_B.Location = New System.Drawing.Point(15, 16)
        Me.rbCon_B.Name = "rbCon_B"
        Me.rbCon_B.Size = New System.Drawing.Size(33, 19)
        Me.rbCon_B.TabIndex = 10
        Me.rbCon_B.TabStop = True
        Me.rbCon_B.Text = "B"
        Me.rbCon_B.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rtbSubBand)
        Me.GroupBox5.Controls.Add(Me.lbl_SubBand)
        Me.GroupBox5.Controls.Add(Me.rbSBOther)
        Me.GroupBox5.Controls.Add(Me.rbSB_0)
        Me.GroupBox5.Controls.Add(Me.rbSB_M)
        Me.GroupBox5.Controls.Add(Me.rbSB_G)
        Me.GroupBox5.Controls.Add(Me.rbSB_B)
        Me.GroupBox5.Controls.Add(Me.rbSB_A)
        Me.GroupBox5.Location = New System.Drawing.Point(105, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(84, 183)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sub-Band"
        '
        'rtbSubBand
        '
        Me.rtbSubBand.Location = New System.Drawing.Point(15, 151)
        Me.rtbSubBand.MaxLength = 2
        Me.rtbSubBand.Name = "rtbSubBand"
        Me.rtbSubBand.Size = New System.Drawing.Size(36, 21)
        Me.rtbSubBand.TabIndex = 9
        Me.rtbSubBand.Text = ""
        '
        'lbl_SubBand
        '
        Me.lbl_SubBand.AutoSize = True
        Me.lbl_SubBand.Location = New System.Drawing.Point(57, 154)
        Me.lbl_SubBand.Name = "lbl_SubBand"
        Me.lbl_SubBand.Size = New System.Drawing.Size(14, 15)
        Me.lbl_SubBand.TabIndex = 9
        Me.lbl_SubBand.Text = "?"
        '
        'rbSBOther
        '
        Me.rbSBOther.AutoSize = True
        Me.rbSBOther.Location = New System.Drawing.Point(15, 128)
        Me.rbSBOther.Name = "rbSBOther"
        Me.rbSBOther.Size = New System.Drawing.Size(55, 19)
        Me.rbSBOther.TabIndex = 9
        Me.rbSBOther.TabStop = True
        Me.rbSBOther.Text = "Other"
        Me.rbSBOther.UseVisualStyleBackColor = True
        '
        'rbSB_0
        '
        Me.rbSB_0.AutoSize = True
        Me.rbSB_0.Location = New System.Drawing.Point(15, 109)
        Me.rbSB_0.Name = "rbSB_0"
        Me.rbSB_0.Size = New System.Drawing.Size(32, 19)
        Me.rbSB_0.TabIndex = 8
        Me.rbSB_0.TabStop = True
        Me.rbSB_0.Text = "0"
        Me.rbSB_0.UseVisualStyleBackColor = True
        '
        'rbSB_M
        '
        Me.rbSB_M.AutoSize = True
        Me.rbSB_M.Location = New System.Drawing.Point(15, 86)
        Me.rbSB_M.Name = "rbSB_M"
        Me.rbSB_M.Size = New System.Drawing.Size(36, 19)
        Me.rbSB_M.TabIndex = 7
        Me.rbSB_M.TabStop = True
        Me.rbSB_M.Text = "M"
        Me.rbSB_M.UseVisualStyleBackColor = True
        '
        'rbSB_G
        '
        Me.rbSB_G.AutoSize = True
        Me.rbSB_G.Location = New System.Drawing.Point(15, 63)
        Me.rbSB_G.Name = "rbSB_G"
        Me.rbSB_G.Size = New System.Drawing.Size(34, 19)
        Me.rbSB_G.TabIndex = 6
        Me.rbSB_G.TabStop = True
        Me.rbSB_G.Text = "G"
        Me.rbSB_G.UseVisualStyleBackColor = True
        '
        'rbSB_B
        '
        Me.rbSB_B.AutoSize = True
        Me.rbSB_B.Location = New System.Drawing.Point(15, 40)
        Me.rbSB_B.Name = "rbSB_B"
        Me.rbSB_B.Size = New System.Drawing.Size(33, 19)
        Me.rbSB_B.TabIndex = 5
        Me.rbSB_B.TabStop = True
        Me.rbSB_B.Text = "B"
        Me.rbSB_B.UseVisualStyleBackColor = True
        '
        'rbSB_A
        '
        Me.rbSB_A.AutoSize = True
        Me.rbSB_A.Location = New System.Drawing.Point(15, 17)
        Me.rbSB_A.Name = "rbSB_A"
        Me.rbSB_A.Size = New System.Drawing.Size(32, 19)
        Me.rbSB_A.TabIndex = 4
        Me.rbSB_A.TabStop = True
        Me.rbSB_A.Text = "A"
        Me.rbSB_A.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.lbl_Bandwidth)
        Me.GroupBox25.Controls.Add(Me.rbBW_Other)
        Me.GroupBox25.Controls.Add(Me.rtbBandwidth)
        Me.GroupBox25.Controls.Add(Me.rbBW_W)
        Me.GroupBox25.Controls.Add(Me.rbBW_N)
        Me.GroupBox25.Controls.Add(Me.rbBW_S)
        Me.GroupBox25.Location = New System.Drawing.Point(285, 16)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(84, 144)
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Bandwidth"
        '
        'lbl_Bandwidth
        '
        Me.lbl_Bandwidth.AutoSize = True
        Me.lbl_Bandwidth.Location = New System.Drawing.Point(58, 113)
        Me.lbl_Bandwidth.Name = "lbl_Bandwidth"
        Me.lbl_Bandwidth.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Bandwidth.TabIndex = 53
        Me.lbl_Bandwidth.Text = "?"
        '
        'rbBW_Other
        '
        Me.rbBW_Other.AutoSize = True
        Me.rbBW_Other.Location = New System.Drawing.Point(16, 85)
        Me.rbBW_Other.Name = "rbBW_Other"
        Me.rbBW_Other.Size = New System.Drawing.Size(55, 19)
        Me.rbBW_Other.TabIndex = 17
        Me.rbBW_Other.TabStop = True
        Me.rbBW_Other.Text = "Other"
        Me.rbBW_Other.UseVisualStyleBackColor = True
        '
        'rtbBandwidth
        '
        Me.rtbBandwidth.Location = New System.Drawing.Point(16, 110)
        Me.rtbBandwidth.MaxLength = 2
        Me.rtbBandwidth.Name = "rtbBandwidth"
        Me.rtbBandwidth.Size = New System.Drawing.Size(36, 21)
        Me.rtbBandwidth.TabIndex = 11
        Me.rtbBandwidth.Text = ""
        '
        'rbBW_W
        '
        Me.rbBW_W.AutoSize = True
        Me.rbBW_W.Location = New System.Drawing.Point(16, 62)
        Me.rbBW_W.Name = "rbBW_W"
        Me.rbBW_W.Size = New System.Drawing.Size(36, 19)
        Me.rbBW_W.TabIndex = 16
        Me.rbBW_W.TabStop = True
        Me.rbBW_W.Text = "W"
        Me.rbBW_W.UseVisualStyleBackColor = True
        '
        'rbBW_N
        '
        Me.rbBW_N.AutoSize = True
        Me.rbBW_N.Location = New System.Drawing.Point(16, 39)
        Me.rbBW_N.Name = "rbBW_N"
        Me.rbBW_N.Size = New System.Drawing.Size(34, 19)
        Me.rbBW_N.TabIndex = 15
        Me.rbBW_N.TabStop = True
        Me.rbBW_N.Text = "N"
        Me.rbBW_N.UseVisualStyleBackColor = True
        '
        'rbBW_S
        '
        Me.rbBW_S.AutoSize = True
        Me.rbBW_S.Location = New System.Drawing.Point(16, 16)
        Me.rbBW_S.Name = "rbBW_S"
        Me.rbBW_S.Size = New System.Drawing.Size(33, 19)
        Me.rbBW_S.TabIndex = 14
        Me.rbBW_S.TabStop = True
        Me.rbBW_S.Text = "S"
        Me.rbBW_S.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbUHF4)
        Me.GroupBox6.Controls.Add(Me.rbUHF3)
        Me.GroupBox6.Controls.Add(Me.rbVHF2)
        Me.GroupBox6.Controls.Add(Me.rbVHF1)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(93, 126)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "BAND"
        '
        'rbUHF4
        '
        Me.rbUHF4.AutoSize = True
        Me.rbUHF4.Location = New System.Drawing.Point(15, 85)
        Me.rbUHF4.Name = "rbUHF4"
        Me.rbUHF4.Size = New System.Drawing.Size(74, 19)
        Me.rbUHF4.TabIndex = 3
        Me.rbUHF4.TabStop = True
        Me.rbUHF4.Text = "UHF 460"
        Me.rbUHF4.UseVisualStyleBackColor = True
        '
        'rbUHF3
        '
        Me.rbUHF3.AutoSize = True
        Me.rbUHF3.Enabled = False
        Me.rbUHF3.Location = New System.Drawing.Point(15, 62)
        Me.rbUHF3.Name = "rbUHF3"
        Me.rbUHF3.Size = New System.Drawing.Size(74, 19)
        Me.rbUHF3.TabIndex = 2
        Me.rbUHF3.TabStop = True
        Me.rbUHF3.Text = "UHF 360"
        Me.rbUHF3.UseVisualStyleBackColor = True
        '
        'rbVHF2
        '
        Me.rbVHF2.AutoSize = True
        Me.rbVHF2.Enabled = False
        Me.rbVHF2.Location = New System.Drawing.Point(15, 39)
        Me.rbVHF2.Name = "rbVHF2"
        Me.rbVHF2.Size = New System.Drawing.Size(72, 19)
        Me.rbVHF2.TabIndex = 1
        Me.rbVHF2.TabStop = True
        Me.rbVHF2.Text = "VHF 260"
        Me.rbVHF2.UseVisualStyleBackColor = True
        '
        'rbVHF1
        '
        Me.rbVHF1.AutoSize = True
        Me.rbVHF1.Location = New System.Drawing.Point(15, 16)
        Me.rbVHF1.Name = "rbVHF1"
        Me.rbVHF1.Size = New System.Drawing.Size(72, 19)
        Me.rbVHF1.TabIndex = 0
        Me.rbVHF1.TabStop = True
        Me.rbVHF1.Text = "VHF 160"
        Me.rbVHF1.UseVisualStyleBackColor = True
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.lblProg)
        Me.gbStatus.Controls.Add(Me.ProgressBar1)
        Me.gbStatus.Location = New System.Drawing.Point(3, 499)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(777, 487)
        Me.gbStatus.TabIndex = 72
        Me.gbStatus.TabStop = False
        Me.gbStatus.Visible = False
        '
        'lblProg
        '
        Me.lblProg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProg.AutoSize = True
        Me.lblProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProg.Location = New System.Drawing.Point(36, 391)
        Me.lblProg.Name = "lblProg"
        Me.lblProg.Size = New System.Drawing.Size(105, 18)
        Me.lblProg.TabIndex = 1
        Me.lblProg.Text = "Reading Radio"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(107, 419)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(551, 42)
        Me.ProgressBar1.TabIndex = 0
        '
        'gbterminal
        '
        Me.gbterminal.Controls.Add(Me.rtbTerminal)
        Me.gbterminal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbterminal.Location = New System.Drawing.Point(3, 992)
        Me.gbterminal.Name = "gbterminal"
        Me.gbterminal.Size = New System.Drawing.Size(765, 487)
        Me.gbterminal.TabIndex = 73
        Me.gbterminal.TabStop = False
        Me.gbterminal.Text = "Terminal"
        '
        'rtbTerminal
        '
        Me.rtbTerminal.DetectUrls = False
        Me.rtbTerminal.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTerminal.HideSelection = False
        Me.rtbTerminal.Location = New System.Drawing.Point(4, 14)
        Me.rtbTerminal.Name = "rtbTerminal"
        Me.rtbTerminal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.rtbTerminal.Size = New System.Drawing.Size(757, 467)
        Me.rtbTerminal.TabIndex = 38
        Me.rtbTerminal.Text = ""
        '
        'flpMain
        '
        Me.flpMain.Controls.Add(Me.pnlMain)
        Me.flpMain.Controls.Add(Me.gbStatus)
        Me.flpMain.Controls.Add(Me.gbterminal)
        Me.flpMain.Location = New System.Drawing.Point(2, 22)
        Me.flpMain.Name = "flpMain"
        Me.flpMain.Size = New System.Drawing.Size(783, 493)
        Me.flpMain.TabIndex = 74
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 518)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.flpMain)
        Me.Controls.Add(Me.pnlSplash)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DTX_PLUS-VOICE-MODULE Bootloader Version 3/4/2022 8:00AM"
        Me.pnlSplash.ResumeLayout(False)
        Me.pnlSplash.PerformLayout()
        Me.pnlProgAll2.ResumeLayout(False)
        Me.pnlProgAll2.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tcMain.ResumeLayout(False)
        Me.tpFrequency.ResumeLayout(False)
        Me.tpFrequency.PerformLayout()
        Me.tlpFrequency_1.ResumeLayout(False)
        Me.tlpFrequency_1.PerformLayout()
        Me.flpBandwidthCH1.ResumeLayout(False)
        Me.flpBandwidthCH1.PerformLayout()
        Me.flpBandwidthCH2.ResumeLayout(False)
        Me.flpBandwidthCH2.PerformLayout()
        Me.tlpFrequency_2.ResumeLayout(False)
        Me.tlpFrequency_2.PerformLayout()
        Me.flpBandwidthCH8.ResumeLayout(False)
        Me.flpBandwidthCH8.PerformLayout()
        Me.flpBandwidthCH7.ResumeLayout(False)
        Me.flpBandwidthCH7.PerformLayout()
        Me.flpBandwidthCH6.ResumeLayout(False)
        Me.flpBandwidthCH6.PerformLayout()
        Me.flpBandwidthCH5.ResumeLayout(False)
        Me.flpBandwidthCH5.PerformLayout()
        Me.flpBandwidthCH4.ResumeLayout(False)
        Me.flpBandwidthCH4.PerformLayout()
        Me.flpBandwidthCH3.ResumeLayout(False)
        Me.flpBandwidthCH3.PerformLayout()
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.gbMonPol.ResumeLayout(False)
        Me.gbMonPol.PerformLayout()
        Me.gbCOMNLOPWR.ResumeLayout(False)
        Me.tlpPower2.ResumeLayout(False)
        Me.tlpPower2.PerformLayout()
        Me.tlpPower1.ResumeLayout(False)
        Me.tlpPower1.PerformLayout()
        Me.gbTXTimeOutTimer.ResumeLayout(False)
        Me.gbTXTimeOutTimer.PerformLayout()
        Me.gbCOMNHIPWR.ResumeLayout(False)
        Me.gbTestPin.ResumeLayout(False)
        Me.gbTestPin.PerformLayout()
        Me.gbRedLed.ResumeLayout(False)
        Me.gbRedLed.PerformLayout()
        Me.gbGreenLed.ResumeLayout(False)
        Me.gbGreenLed.PerformLayout()
        Me.tpNXDN.ResumeLayout(False)
        Me.tpNXDN.PerformLayout()
        Me.pnlNXDN.ResumeLayout(False)
        Me.tlpNXDNparms_CH8.ResumeLayout(False)
        Me.tlpNXDNparms_CH8.PerformLayout()
        Me.tlpNXDNparms_CH3.ResumeLayout(False)
        Me.tlpNXDNparms_CH3.PerformLayout()
        Me.tlpNXDNparms_CH5.ResumeLayout(False)
        Me.tlpNXDNparms_CH5.PerformLayout()
        Me.tlpNXDNparms_CH4.ResumeLayout(False)
        Me.tlpNXDNparms_CH4.PerformLayout()
        Me.tlpNXDNparms_CH7.ResumeLayout(False)
        Me.tlpNXDNparms_CH7.PerformLayout()
        Me.tlpNXDNparms_CH6.ResumeLayout(False)
        Me.tlpNXDNparms_CH6.PerformLayout()
        Me.tlpNXDNparms_CH2.ResumeLayout(False)
        Me.tlpNXDNparms_CH2.PerformLayout()
        Me.tlpNXDNparms_CH1.ResumeLayout(False)
        Me.tlpNXDNparms_CH1.PerformLayout()
        Me.tlpNXDNparms.ResumeLayout(False)
        Me.tlpNXDNparms.PerformLayout()
        Me.tpEncryption.ResumeLayout(False)
        Me.tpEncryption.PerformLayout()
        CType(Me.dgvKeyData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAnalogOpt.ResumeLayout(False)
        Me.tpAnalogOpt.PerformLayout()
        Me.pnlAnalogParam.ResumeLayout(False)
        Me.tlpAnalogparms_CH5.ResumeLayout(False)
        Me.tlpAnalogparms_CH5.PerformLayout()
        Me.tlpAnalogparms_CH6.ResumeLayout(False)
        Me.tlpAnalogparms_CH6.PerformLayout()
        Me.tlpAnalogparms_CH3.ResumeLayout(False)
        Me.tlpAnalogparms_CH3.PerformLayout()
        Me.tlpAnalogparms_CH8.ResumeLayout(False)
        Me.tlpAnalogparms_CH8.PerformLayout()
        Me.tlpAnalogparms_CH4.ResumeLayout(False)
        Me.tlpAnalogparms_CH4.PerformLayout()
        Me.tlpAnalogparms_CH7.ResumeLayout(False)
        Me.tlpAnalogparms_CH7.PerformLayout()
        Me.tlpAnalogparms_CH2.ResumeLayout(False)
        Me.tlpAnalogparms_CH2.PerformLayout()
        Me.tlpAnalogparms_CH1.ResumeLayout(False)
        Me.tlpAnalogparms_CH1.PerformLayout()
        Me.tlpAnalogparms.ResumeLayout(False)
        Me.tlpAnalogparms.PerformLayout()
        Me.tpAudio.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.gbTXGN.ResumeLayout(False)
        Me.gbTXGN.PerformLayout()
        Me.gbNXDNTX.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.gbAnalogTx.ResumeLayout(False)
        Me.gbRXDeEmphasis.ResumeLayout(False)
        Me.gbRXDeEmphasis.PerformLayout()
        Me.gbTXPreEmphasis.ResumeLayout(False)
        Me.gbTXPreEmphasis.PerformLayout()
        Me.gbRXGN.ResumeLayout(False)
        Me.gbLoSqSet.ResumeLayout(False)
        Me.gbLoSqSet.PerformLayout()
        Me.gbCDLogicLvl.ResumeLayout(False)
        Me.gbCDLogicLvl.PerformLayout()
        Me.gbSQEnabled.ResumeLayout(False)
        Me.gbSQEnabled.PerformLayout()
        Me.gbHiSq.ResumeLayout(False)
        Me.gbHiSq.PerformLayout()
        Me.tpAlignment.ResumeLayout(False)
        Me.tcAlign.ResumeLayout(False)
        Me.tpDevBal.ResumeLayout(False)
        Me.pnlDevBal.ResumeLayout(False)
        Me.pnlDevBal.PerformLayout()
        Me.tlpDevBal_1.ResumeLayout(False)
        Me.tlpDevBal_1.PerformLayout()
        Me.tlpDevBal_2.ResumeLayout(False)
        Me.tlpDevBal_2.PerformLayout()
        Me.gbRXOffset.ResumeLayout(False)
        Me.gbModemProtocol2.ResumeLayout(False)
        Me.gbModemProtocol2.PerformLayout()
        Me.gbRXGain.ResumeLayout(False)
        Me.gbAAUBE.ResumeLayout(False)
        Me.gbABALH.ResumeLayout(False)
        Me.gbADEVH.ResumeLayout(False)
        Me.gbRXFreq.ResumeLayout(False)
        Me.gbAALBE.ResumeLayout(False)
        Me.gbADEVL.ResumeLayout(False)
        Me.gbABALL.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.tpPwrTbl.ResumeLayout(False)
        Me.tpPwrTbl.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvPwrPot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRSSI.ResumeLayout(False)
        Me.tpRSSI.PerformLayout()
        Me.tpRadioUsg.ResumeLayout(False)
        Me.tpRadioUsg.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.tpSummary.ResumeLayout(False)
        Me.pnllSumBandFrerq.ResumeLayout(False)
        Me.pnllSumBandFrerq.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbSumRadioID.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.tpDebug.ResumeLayout(False)
        Me.tpDebug.PerformLayout()
        Me.pnlProgAll.ResumeLayout(False)
        Me.pnlProgAll.PerformLayout()
        Me.gbDOM.ResumeLayout(False)
        Me.gbDOM.PerformLayout()
        Me.gbDOP.ResumeLayout(False)
        Me.gbDOP.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gbStatus.ResumeLayout(False)
        Me.gbStatus.PerformLayout()
        Me.gbterminal.ResumeLayout(False)
        Me.flpMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
