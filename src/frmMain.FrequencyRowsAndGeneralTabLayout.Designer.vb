Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'flpBandwidthCH8
        '
        Me.flpBandwidthCH8.TabIndex = 173
        '
        'rbNXDNbwSCH8
        '
        Me.rbNXDNbwSCH8.AutoSize = True
        Me.rbNXDNbwSCH8.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH8.Name = "rbNXDNbwSCH8"
        Me.rbNXDNbwSCH8.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH8.TabIndex = 2
        Me.rbNXDNbwSCH8.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH8.UseVisualStyleBackColor = True
        '
        'rbNXDNbwNCH8
        '
        Me.rbNXDNbwNCH8.AutoSize = True
        Me.rbNXDNbwNCH8.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH8.Name = "rbNXDNbwNCH8"
        Me.rbNXDNbwNCH8.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH8.TabIndex = 3
        Me.rbNXDNbwNCH8.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH8.UseVisualStyleBackColor = True
        '
        'rbANALOGCH8
        '
        Me.rbANALOGCH8.AutoSize = True
        Me.rbANALOGCH8.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH8.Name = "rbANALOGCH8"
        Me.rbANALOGCH8.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH8.TabIndex = 145
        Me.rbANALOGCH8.Text = "Analog"
        Me.rbANALOGCH8.UseVisualStyleBackColor = True
        '
        'lblFreqChanNumb_7
        '
        Me.lblFreqChanNumb_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_7.AutoSize = True
        Me.lblFreqChanNumb_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_7.Location = New System.Drawing.Point(4, 198)
        Me.lblFreqChanNumb_7.Name = "lblFreqChanNumb_7"
        Me.lblFreqChanNumb_7.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_7.TabIndex = 143
        Me.lblFreqChanNumb_7.Text = "7"
        Me.lblFreqChanNumb_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbRXFreq_7
        '
        Me.rtbRXFreq_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_7.Location = New System.Drawing.Point(456, 195)
        Me.rtbRXFreq_7.MaxLength = 10
        Me.rtbRXFreq_7.Name = "rtbRXFreq_7"
        Me.rtbRXFreq_7.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_7.TabIndex = 161
        Me.rtbRXFreq_7.Text = ""
        '
        'rtbTXFreq_8
        '
        Me.rtbTXFreq_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_8.Location = New System.Drawing.Point(360, 235)
        Me.rtbTXFreq_8.MaxLength = 10
        Me.rtbTXFreq_8.Name = "rtbTXFreq_8"
        Me.rtbTXFreq_8.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_8.TabIndex = 155
        Me.rtbTXFreq_8.Tag = ""
        Me.rtbTXFreq_8.Text = ""
        '
        'rtbRXFreq_6
        '
        Me.rtbRXFreq_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_6.Location = New System.Drawing.Point(456, 155)
        Me.rtbRXFreq_6.MaxLength = 10
        Me.rtbRXFreq_6.Name = "rtbRXFreq_6"
        Me.rtbRXFreq_6.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_6.TabIndex = 160
        Me.rtbRXFreq_6.Text = ""
        '
        'flpBandwidthCH7
        '
        Me.flpBandwidthCH7.AutoSize = True
        Me.flpBandwidthCH7.WrapContents = False
        Me.flpBandwidthCH7.Controls.Add(Me.rbNXDNbwSCH7)
        Me.flpBandwidthCH7.Controls.Add(Me.rbNXDNbwNCH7)
        Me.flpBandwidthCH7.Controls.Add(Me.rbANALOGCH7)
        Me.flpBandwidthCH7.Location = New System.Drawing.Point(60, 193)
        Me.flpBandwidthCH7.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH7.Name = "flpBandwidthCH7"
        Me.flpBandwidthCH7.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH7.TabIndex = 172
        '
        'rbNXDNbwSCH7
        '
        Me.rbNXDNbwSCH7.AutoSize = True
        Me.rbNXDNbwSCH7.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH7.Name = "rbNXDNbwSCH7"
        Me.rbNXDNbwSCH7.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH7.TabIndex = 2
        Me.rbNXDNbwSCH7.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH7.UseVisualStyleBackColor = True
        '
        'rbNXDNbwNCH7
        '
        Me.rbNXDNbwNCH7.AutoSize = True
        Me.rbNXDNbwNCH7.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH7.Name = "rbNXDNbwNCH7"
        Me.rbNXDNbwNCH7.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH7.TabIndex = 3
        Me.rbNXDNbwNCH7.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH7.UseVisualStyleBackColor = True
        '
        'rbANALOGCH7
        '
        Me.rbANALOGCH7.AutoSize = True
        Me.rbANALOGCH7.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH7.Name = "rbANALOGCH7"
        Me.rbANALOGCH7.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH7.TabIndex = 146
        Me.rbANALOGCH7.Text = "Analog"
        Me.rbANALOGCH7.UseVisualStyleBackColor = True
        '
        'rtbRXFreq_5
        '
        Me.rtbRXFreq_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_5.Location = New System.Drawing.Point(456, 115)
        Me.rtbRXFreq_5.MaxLength = 10
        Me.rtbRXFreq_5.Name = "rtbRXFreq_5"
        Me.rtbRXFreq_5.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_5.TabIndex = 159
        Me.rtbRXFreq_5.Text = ""
        '
        'rtbTXFreq_7
        '
        Me.rtbTXFreq_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_7.Location = New System.Drawing.Point(360, 195)
        Me.rtbTXFreq_7.MaxLength = 10
        Me.rtbTXFreq_7.Name = "rtbTXFreq_7"
        Me.rtbTXFreq_7.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_7.TabIndex = 154
        Me.rtbTXFreq_7.Tag = ""
        Me.rtbTXFreq_7.Text = ""
        '
        'flpBandwidthCH6
        '
        Me.flpBandwidthCH6.AutoSize = True
        Me.flpBandwidthCH6.WrapContents = False
        Me.flpBandwidthCH6.Controls.Add(Me.rbNXDNbwSCH6)
        Me.flpBandwidthCH6.Controls.Add(Me.rbNXDNbwNCH6)
        Me.flpBandwidthCH6.Controls.Add(Me.rbANALOGCH6)
        Me.flpBandwidthCH6.Location = New System.Drawing.Point(60, 153)
        Me.flpBandwidthCH6.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH6.Name = "flpBandwidthCH6"
        Me.flpBandwidthCH6.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH6.TabIndex = 171
        '
        'rbNXDNbwSCH6
        '
        Me.rbNXDNbwSCH6.AutoSize = True
        Me.rbNXDNbwSCH6.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH6.Name = "rbNXDNbwSCH6"
        Me.rbNXDNbwSCH6.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH6.TabIndex = 2
        Me.rbNXDNbwSCH6.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH6.UseVisualStyleBackColor = True
        '
        'rbNXDNbwNCH6
        '
        Me.rbNXDNbwNCH6.AutoSize = True
        Me.rbNXDNbwNCH6.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH6.Name = "rbNXDNbwNCH6"
        Me.rbNXDNbwNCH6.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH6.TabIndex = 3
        Me.rbNXDNbwNCH6.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH6.UseVisualStyleBackColor = True
        '
        'rbANALOGCH6
        '
        Me.rbANALOGCH6.AutoSize = True
        Me.rbANALOGCH6.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH6.Name = "rbANALOGCH6"
        Me.rbANALOGCH6.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH6.TabIndex = 147
        Me.rbANALOGCH6.Text = "Analog"
        Me.rbANALOGCH6.UseVisualStyleBackColor = True
        '
        'flpBandwidthCH5
        '
        Me.flpBandwidthCH5.AutoSize = True
        Me.flpBandwidthCH5.WrapContents = False
        Me.flpBandwidthCH5.Controls.Add(Me.rbNXDNbwSCH5)
        Me.flpBandwidthCH5.Controls.Add(Me.rbNXDNbwNCH5)
        Me.flpBandwidthCH5.Controls.Add(Me.rbANALOGCH5)
        Me.flpBandwidthCH5.Location = New System.Drawing.Point(60, 113)
        Me.flpBandwidthCH5.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH5.Name = "flpBandwidthCH5"
        Me.flpBandwidthCH5.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH5.TabIndex = 170
        '
        'rbNXDNbwSCH5
        '
        Me.rbNXDNbwSCH5.AutoSize = True
        Me.rbNXDNbwSCH5.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH5.Name = "rbNXDNbwSCH5"
        Me.rbNXDNbwSCH5.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH5.TabIndex = 2
        Me.rbNXDNbwSCH5.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH5.UseVisualStyleBackColor = True
        '
        'rbNXDNbwNCH5
        '
        Me.rbNXDNbwNCH5.AutoSize = True
        Me.rbNXDNbwNCH5.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH5.Name = "rbNXDNbwNCH5"
        Me.rbNXDNbwNCH5.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH5.TabIndex = 3
        Me.rbNXDNbwNCH5.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH5.UseVisualStyleBackColor = True
        '
        'rbANALOGCH5
        '
        Me.rbANALOGCH5.AutoSize = True
        Me.rbANALOGCH5.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH5.Name = "rbANALOGCH5"
        Me.rbANALOGCH5.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH5.TabIndex = 147
        Me.rbANALOGCH5.Text = "Analog"
        Me.rbANALOGCH5.UseVisualStyleBackColor = True
        '
        'rtbTXFreq_6
        '
        Me.rtbTXFreq_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_6.Location = New System.Drawing.Point(360, 155)
        Me.rtbTXFreq_6.MaxLength = 10
        Me.rtbTXFreq_6.Name = "rtbTXFreq_6"
        Me.rtbTXFreq_6.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_6.TabIndex = 153
        Me.rtbTXFreq_6.Tag = ""
        Me.rtbTXFreq_6.Text = ""
        '
        'rtbTXFreq_5
        '
        Me.rtbTXFreq_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_5.Location = New System.Drawing.Point(360, 115)
        Me.rtbTXFreq_5.MaxLength = 10
        Me.rtbTXFreq_5.Name = "rtbTXFreq_5"
        Me.rtbTXFreq_5.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_5.TabIndex = 152
        Me.rtbTXFreq_5.Tag = ""
        Me.rtbTXFreq_5.Text = ""
        '
        'lblFreqChanNumb_8
        '
        Me.lblFreqChanNumb_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_8.AutoSize = True
        Me.lblFreqChanNumb_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_8.Location = New System.Drawing.Point(4, 238)
        Me.lblFreqChanNumb_8.Name = "lblFreqChanNumb_8"
        Me.lblFreqChanNumb_8.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_8.TabIndex = 144
        Me.lblFreqChanNumb_8.Text = "8"
        Me.lblFreqChanNumb_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(60, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 148
        Me.Label7.Text = "NXDN or Analog"
        '
        'flpBandwidthCH4
        '
        Me.flpBandwidthCH4.AutoSize = True
        Me.flpBandwidthCH4.WrapContents = False
        Me.flpBandwidthCH4.Controls.Add(Me.rbNXDNbwSCH4)
        Me.flpBandwidthCH4.Controls.Add(Me.rbNXDNbwNCH4)
        Me.flpBandwidthCH4.Controls.Add(Me.rbANALOGCH4)
        Me.flpBandwidthCH4.Location = New System.Drawing.Point(60, 73)
        Me.flpBandwidthCH4.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH4.Name = "flpBandwidthCH4"
        Me.flpBandwidthCH4.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH4.TabIndex = 146
        '
        'rbNXDNbwSCH4
        '
        Me.rbNXDNbwSCH4.AutoSize = True
        Me.rbNXDNbwSCH4.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH4.Name = "rbNXDNbwSCH4"
        Me.rbNXDNbwSCH4.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH4.TabIndex = 148
        Me.rbNXDNbwSCH4.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH4.UseVisualStyleBackColor = True
        '
        'rbNXDNbwNCH4
        '
        Me.rbNXDNbwNCH4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNXDNbwNCH4.AutoSize = True
        Me.rbNXDNbwNCH4.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH4.Name = "rbNXDNbwNCH4"
        Me.rbNXDNbwNCH4.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH4.TabIndex = 3
        Me.rbNXDNbwNCH4.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH4.UseVisualStyleBackColor = True
        '
        'rbANALOGCH4
        '
        Me.rbANALOGCH4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbANALOGCH4.AutoSize = True
        Me.rbANALOGCH4.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH4.Name = "rbANALOGCH4"
        Me.rbANALOGCH4.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH4.TabIndex = 147
        Me.rbANALOGCH4.Text = "Analog"
        Me.rbANALOGCH4.UseVisualStyleBackColor = True
        '
        'lblFreqChanNumb_6
        '
        Me.lblFreqChanNumb_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_6.AutoSize = True
        Me.lblFreqChanNumb_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_6.Location = New System.Drawing.Point(4, 158)
        Me.lblFreqChanNumb_6.Name = "lblFreqChanNumb_6"
        Me.lblFreqChanNumb_6.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_6.TabIndex = 142
        Me.lblFreqChanNumb_6.Text = "6"
        Me.lblFreqChanNumb_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbRXFreq_3
        '
        Me.rtbRXFreq_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_3.Location = New System.Drawing.Point(456, 35)
        Me.rtbRXFreq_3.MaxLength = 10
        Me.rtbRXFreq_3.Name = "rtbRXFreq_3"
        Me.rtbRXFreq_3.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_3.TabIndex = 157
        Me.rtbRXFreq_3.Text = ""
        '
        'rtbRXFreq_4
        '
        Me.rtbRXFreq_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_4.Location = New System.Drawing.Point(456, 75)
        Me.rtbRXFreq_4.MaxLength = 10
        Me.rtbRXFreq_4.Name = "rtbRXFreq_4"
        Me.rtbRXFreq_4.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_4.TabIndex = 158
        Me.rtbRXFreq_4.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 3)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(49, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = " Channel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'flpBandwidthCH3
        '
        Me.flpBandwidthCH3.AutoSize = True
        Me.flpBandwidthCH3.WrapContents = False
        Me.flpBandwidthCH3.Controls.Add(Me.rbNXDNbwSCH3)
        Me.flpBandwidthCH3.Controls.Add(Me.rbNXDNbwNCH3)
        Me.flpBandwidthCH3.Controls.Add(Me.rbANALOGCH3)
        Me.flpBandwidthCH3.Location = New System.Drawing.Point(60, 33)
        Me.flpBandwidthCH3.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH3.Name = "flpBandwidthCH3"
        Me.flpBandwidthCH3.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH3.TabIndex = 146
        '
        'rbNXDNbwSCH3
        '
        Me.rbNXDNbwSCH3.AutoSize = True
        Me.rbNXDNbwSCH3.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH3.Name = "rbNXDNbwSCH3"
        Me.rbNXDNbwSCH3.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH3.TabIndex = 148
        Me.rbNXDNbwSCH3.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH3.UseVisualStyleBackColor = True
        '
        'rbNXDNbwNCH3
        '
        Me.rbNXDNbwNCH3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNXDNbwNCH3.AutoSize = True
        Me.rbNXDNbwNCH3.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH3.Name = "rbNXDNbwNCH3"
        Me.rbNXDNbwNCH3.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH3.TabIndex = 3
        Me.rbNXDNbwNCH3.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH3.UseVisualStyleBackColor = True
        '
        'rbANALOGCH3
        '
        Me.rbANALOGCH3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbANALOGCH3.AutoSize = True
        Me.rbANALOGCH3.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH3.Name = "rbANALOGCH3"
        Me.rbANALOGCH3.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH3.TabIndex = 147
        Me.rbANALOGCH3.Text = "Analog"
        Me.rbANALOGCH3.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(452, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "RX Frequency"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(360, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "TX Frequency"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbTXFreq_3
        '
        Me.rtbTXFreq_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_3.Location = New System.Drawing.Point(360, 35)
        Me.rtbTXFreq_3.MaxLength = 10
        Me.rtbTXFreq_3.Name = "rtbTXFreq_3"
        Me.rtbTXFreq_3.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_3.TabIndex = 150
        Me.rtbTXFreq_3.Tag = ""
        Me.rtbTXFreq_3.Text = ""
        '
        'rtbTXFreq_4
        '
        Me.rtbTXFreq_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_4.Location = New System.Drawing.Point(360, 75)
        Me.rtbTXFreq_4.MaxLength = 10
        Me.rtbTXFreq_4.Name = "rtbTXFreq_4"
        Me.rtbTXFreq_4.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_4.TabIndex = 151
        Me.rtbTXFreq_4.Tag = ""
        Me.rtbTXFreq_4.Text = ""
        '
        'lblFreqChanNumb_3
        '
        Me.lblFreqChanNumb_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_3.AutoSize = True
        Me.lblFreqChanNumb_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_3.Location = New System.Drawing.Point(4, 38)
        Me.lblFreqChanNumb_3.Name = "lblFreqChanNumb_3"
        Me.lblFreqChanNumb_3.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_3.TabIndex = 136
        Me.lblFreqChanNumb_3.Text = "3"
        Me.lblFreqChanNumb_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFreqChanNumb_4
        '
        Me.lblFreqChanNumb_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_4.AutoSize = True
        Me.lblFreqChanNumb_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_4.Location = New System.Drawing.Point(4, 78)
        Me.lblFreqChanNumb_4.Name = "lblFreqChanNumb_4"
        Me.lblFreqChanNumb_4.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_4.TabIndex = 137
        Me.lblFreqChanNumb_4.Text = "4"
        Me.lblFreqChanNumb_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFreqChanNumb_5
        '
        Me.lblFreqChanNumb_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_5.AutoSize = True
        Me.lblFreqChanNumb_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_5.Location = New System.Drawing.Point(4, 118)
        Me.lblFreqChanNumb_5.Name = "lblFreqChanNumb_5"
        Me.lblFreqChanNumb_5.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_5.TabIndex = 141
        Me.lblFreqChanNumb_5.Text = "5"
        Me.lblFreqChanNumb_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.tpGeneral.Controls.Add(Me.GroupBox7)
        Me.tpGeneral.Controls.Add(Me.GroupBox2)
        Me.tpGeneral.Controls.Add(Me.gbMonPol)
        Me.tpGeneral.Controls.Add(Me.gbCOMNLOPWR)
        Me.tpGeneral.Controls.Add(Me.tlpPower2)
        Me.tpGeneral.Controls.Add(Me.tlpPower1)
        Me.tpGeneral.Controls.Add(Me.rtbCustID)
        Me.tpGeneral.Controls.Add(Me.LblCustomerID)
        Me.tpGeneral.Controls.Add(Me.gbTXTimeOutTimer)
        Me.tpGeneral.Controls.Add(Me.gbCOMNHIPWR)
        Me.tpGeneral.Controls.Add(Me.gbTestPin)
        Me.tpGeneral.Controls.Add(Me.gbRedLed)
        Me.tpGeneral.Controls.Add(Me.gbGreenLed)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 24)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(759, 425)
        Me.tpGeneral.TabIndex = 1
        Me.tpGeneral.Text = "General"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbCTS_Pol_Lo)
        Me.GroupBox7.Controls.Add(Me.rbCTS_Pol_Hi)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(5, 113)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(202, 56)
        Me.GroupBox7.TabIndex = 90
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "CTS Output Logic Level"
        '
        'rbCTS_Pol_Lo
        '
        Me.rbCTS_Pol_Lo.AutoSize = True
        Me.rbCTS_Pol_Lo.Location = New System.Drawing.Point(110, 19)
        Me.rbCTS_Pol_Lo.Name = "rbCTS_Pol_Lo"
        Me.rbCTS_Pol_Lo.Size = New System.Drawing.Size(78, 17)
        Me.rbCTS_Pol_Lo.TabIndex = 3
        Me.rbCTS_Pol_Lo.TabStop = True
        Me.rbCTS_Pol_Lo.Text = "Active Low"
        Me.rbCTS_Pol_Lo.UseVisualStyleBackColor = True
        '
        'rbCTS_Pol_Hi
        '
        Me.rbCTS_Pol_Hi.AutoSize = True
        Me.rbCTS_Pol_Hi.Location = New System.Drawing.Point(12, 19)
        Me.rbCTS_Pol_Hi.Name = "rbCTS_Pol_Hi"
        Me.rbCTS_Pol_Hi.Size = New System.Drawing.Size(80, 17)
        Me.rbCTS_Pol_Hi.TabIndex = 2
        Me.rbCTS_Pol_Hi.TabStop = True
        Me.rbCTS_Pol_Hi.Text = "Active High"
        Me.rbCTS_Pol_Hi.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbRNET)
        Me.GroupBox2.Controls.Add(Me.rbHiLoPwr)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(202, 56)
        Me.GroupBox2.TabIndex = 89
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CSN Input"
        '
        'rbRNET
        '
        Me.rbRNET.Location = New System.Drawing.Point(110, 12)
        Me.rbRNET.Name = "rbRNET"
        Me.rbRNET.Size = New System.Drawing.Size(91, 38)
        Me.rbRNET.TabIndex = 0
        Me.rbRNET.TabStop = True
        Me.rbRNET.Text = "RNET Channel 1/2"
        Me.rbRNET.UseVisualStyleBackColor = True
        '
        'rbHiLoPwr
        '
        Me.rbHiLoPwr.Location = New System.Drawing.Point(12, 12)
        Me.rbHiLoPwr.Name = "rbHiLoPwr"
        Me.rbHiLoPwr.Size = New System.Drawing.Size(85, 38)
        Me.rbHiLoPwr.TabIndex = 2
        Me.rbHiLoPwr.TabStop = True
        Me.rbHiLoPwr.Text = "High/Low Power"
        Me.rbHiLoPwr.UseVisualStyleBackColor = True
        '
        'gbMonPol
        '
        Me.gbMonPol.Controls.Add(Me.rbMonInputPolLo)
        Me.gbMonPol.Controls.Add(Me.rbMonInputPolHi)
        Me.gbMonPol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMonPol.Location = New System.Drawing.Point(5, 184)
        Me.gbMonPol.Name = "gbMonPol"
        Me.gbMonPol.Size = New System.Drawing.Size(202, 56)
        Me.gbMonPol.TabIndex = 88
        Me.gbMonPol.TabStop = False
        Me.gbMonPol.Text = "Monitor Polarity"
        '
        'rbMonInputPolLo
        '
        Me.rbMonInputPolLo.AutoSize = True
        Me.rbMonInputPolLo.Location = New System.Drawing.Point(110, 19)
        Me.rbMonInputPolLo.Name = "rbMonInputPolLo"
        Me.rbMonInputPolLo.Size = New System.Drawing.Size(78, 17)
        Me.rbMonInputPolLo.TabIndex = 3
        Me.rbMonInputPolLo.TabStop = True
        Me.rbMonInputPolLo.Text = "Active Low"
        Me.rbMonInputPolLo.UseVisualStyleBackColor = True
        '
        'rbMonInputPolHi
        '
        Me.rbMonInputPolHi.AutoSize = True
        Me.rbMonInputPolHi.Location = New System.Drawing.Point(12, 19)
        Me.rbMonInputPolHi.Name = "rbMonInputPolHi"
        Me.rbMonInputPolHi.Size = New System.Drawing.Size(80, 17)
        Me.rbMonInputPolHi.TabIndex = 2
        Me.rbMonInputPolHi.TabStop = True
        Me.rbMonInputPolHi.Text = "Active High"
        Me.rbMonInputPolHi.UseVisualStyleBackColor = True
        '
        'gbCOMNLOPWR
        '
        Me.gbCOMNLOPWR.Controls.Add(Me.hsCOMNLOPWR)
        Me.gbCOMNLOPWR.Controls.Add(Me.rtbCOMNLOPWR)
        Me.gbCOMNLOPWR.Location = New System.Drawing.Point(225, 113)
        Me.gbCOMNLOPWR.Name = "gbCOMNLOPWR"
        Me.gbCOMNLOPWR.Size = New System.Drawing.Size(285, 46)
        Me.gbCOMNLOPWR.TabIndex = 154
        Me.gbCOMNLOPWR.TabStop = False
        Me.gbCOMNLOPWR.Text = "TX Low Power"
        '
        'hsCOMNLOPWR
        '
        Me.hsCOMNLOPWR.LargeChange = 100
        Me.hsCOMNLOPWR.Location = New System.Drawing.Point(10, 20)
        Me.hsCOMNLOPWR.Maximum = 3600
        Me.hsCOMNLOPWR.Minimum = 500
        Me.hsCOMNLOPWR.Name = "hsCOMNLOPWR"
        Me.hsCOMNLOPWR.Size = New System.Drawing.Size(195, 18)
        Me.hsCOMNLOPWR.SmallChange = 10
        Me.hsCOMNLOPWR.TabIndex = 46
        Me.hsCOMNLOPWR.Value = 500
        '
        'rtbCOMNLOPWR
        '
        Me.rtbCOMNLOPWR.Location = New System.Drawing.Point(227, 18)
        Me.rtbCOMNLOPWR.MaxLength = 5
        Me.rtbCOMNLOPWR.Name = "rtbCOMNLOPWR"
        Me.rtbCOMNLOPWR.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCOMNLOPWR.Size = New System.Drawing.Size(45, 21)
        Me.rtbCOMNLOPWR.TabIndex = 47
        Me.rtbCOMNLOPWR.Tag = "D|5|35|"
        Me.rtbCOMNLOPWR.Text = ""
        '
        'tlpPower2
        '
        Me.tlpPower2.AutoSize = True
        Me.tlpPower2.BackColor = System.Drawing.Color.Transparent
        Me.tlpPower2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpPower2.ColumnCount = 6
        Me.tlpPower2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower2.Controls.Add(Me.chkBCLTxInhibitCH8, 5, 3)
        Me.tlpPower2.Controls.Add(Me.chkBCLTxInhibitCH7, 4, 3)
        Me.tlpPower2.Controls.Add(Me.chkBCLTxInhibitCH3, 0, 3)
        Me.tlpPower2.Controls.Add(Me.Label51, 1, 0)
        Me.tlpPower2.Controls.Add(Me.chkBCLTxInhibitCH5, 2, 3)
        Me.tlpPower2.Controls.Add(Me.chkBCLTxInhibitCH6, 3, 3)
        Me.tlpPower2.Controls.Add(Me.chkBCLTxInhibitCH4, 1, 3)
        Me.tlpPower2.Controls.Add(Me.rtbPWRHCh8, 5, 2)
        Me.tlpPower2.Controls.Add(Me.Label61, 5, 0)
        Me.tlpPower2.Controls.Add(Me.rtbPWRHCh7, 4, 2)
        Me.tlpPower2.Controls.Add(Me.rtbPWRLCh7, 4, 1)
        Me.tlpPower2.Controls.Add(Me.Label54, 2, 0)
        Me.tlpPower2.Controls.Add(Me.Label55, 3, 0)
        Me.tlpPower2.Controls.Add(Me.Label56, 4, 0)
        Me.tlpPower2.Controls.Add(Me.rtbPWRHCh6, 3, 2)
        Me.tlpPower2.Controls.Add(Me.rtbPWRHCh5, 2, 2)
        Me.tlpPower2.Controls.Add(Me.rtbPWRLCh8, 5, 1)
        Me.tlpPower2.Controls.Add(Me.rtbPWRLCh5, 2, 1)
        Me.tlpPower2.Controls.Add(Me.rtbPWRHCh3, 0, 2)
        Me.tlpPower2.Controls.Add(Me.rtbPWRHCh4, 1, 2)
        Me.tlpPower2.Controls.Add(Me.rtbPWRLCh3, 0, 1)
        Me.tlpPower2.Controls.Add(Me.rtbPWRLCh6, 3, 1)
        Me.tlpPower2.Controls.Add(Me.rtbPWRLCh4, 1, 1)
        Me.tlpPower2.Controls.Add(Me.lblPerChVal2, 0, 0)
        Me.tlpPower2.Location = New System.Drawing.Point(425, 223)
        Me.tlpPower2.Name = "tlpPower2"
        Me.tlpPower2.RowCount = 4
        Me.tlpPower2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPower2.Size = New System.Drawing.Size(313, 96)
        Me.tlpPower2.TabIndex = 153
        Me.tlpPower2.Tag = "D|0|10000|"
        '
        'chkBCLTxInhibitCH3
        '
        Me.chkBCLTxInhibitCH3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBCLTxInhibitCH3.AutoSize = True
        Me.chkBCLTxInhibitCH3.BackColor = System.Drawing.SystemColors.Control
        Me.chkBCLTxInhibitCH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBCLTxInhibitCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBCLTxInhibitCH3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBCLTxInhibitCH3.Location = New System.Drawing.Point(19, 78)
        Me.chkBCLTxInhibitCH3.Name = "chkBCLTxInhibitCH3"
        Me.chkBCLTxInhibitCH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBCLTxInhibitCH3.Size = New System.Drawing.Size(15, 14)
        Me.chkBCLTxInhibitCH3.TabIndex = 167
        Me.chkBCLTxInhibitCH3.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(71, 1)
        Me.Label51.Name = "Label51"
        Me.Label51.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label51.Size = New System.Drawing.Size(14, 17)
        Me.Label51.TabIndex = 83
        Me.Label51.Text = "4"
        '
        'chkBCLTxInhibitCH4
        '
        Me.chkBCLTxInhibitCH4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBCLTxInhibitCH4.AutoSize = True
        Me.chkBCLTxInhibitCH4.BackColor = System.Drawing.SystemColors.Control
        Me.chkBCLTxInhibitCH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBCLTxInhibitCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBCLTxInhibitCH4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBCLTxInhibitCH4.Location = New System.Drawing.Point(71, 78)
        Me.chkBCLTxInhibitCH4.Name = "chkBCLTxInhibitCH4"
        Me.chkBCLTxInhibitCH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBCLTxInhibitCH4.Size = New System.Drawing.Size(15, 14)
        Me.chkBCLTxInhibitCH4.TabIndex = 168
        Me.chkBCLTxInhibitCH4.UseVisualStyleBackColor = False
        '
        'rtbPWRHCh8
        '
        Me.rtbPWRHCh8.Location = New System.Drawing.Point(264, 50)
        Me.rtbPWRHCh8.MaxLength = 5
        Me.rtbPWRHCh8.Multiline = False
        Me.rtbPWRHCh8.Name = "rtbPWRHCh8"
        Me.rtbPWRHCh8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh8.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh8.TabIndex = 91
        Me.rtbPWRHCh8.Tag = "D|5|35|"
        Me.rtbPWRHCh8.Text = "125"
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(279, 1)
        Me.Label61.Name = "Label61"
        Me.Label61.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label61.Size = New System.Drawing.Size(14, 17)
        Me.Label61.TabIndex = 85
        Me.Label61.Text = "8"
        '
        'rtbPWRHCh7
        '
        Me.rtbPWRHCh7.Location = New System.Drawing.Point(212, 50)
        Me.rtbPWRHCh7.MaxLength = 5
        Me.rtbPWRHCh7.Multiline = False
        Me.rtbPWRHCh7.Name = "rtbPWRHCh7"
        Me.rtbPWRHCh7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh7.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh7.TabIndex = 90
        Me.rtbPWRHCh7.Tag = "D|5|35|"
        Me.rtbPWRHCh7.Text = "125"
        '
        'rtbPWRLCh7
        '
        Me.rtbPWRLCh7.Location = New System.Drawing.Point(212, 22)
        Me.rtbPWRLCh7.MaxLength = 5
        Me.rtbPWRLCh7.Multiline = False
        Me.rtbPWRLCh7.Name = "rtbPWRLCh7"
        Me.rtbPWRLCh7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh7.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh7.TabIndex = 89
        Me.rtbPWRLCh7.Tag = "D|5|35|"
        Me.rtbPWRLCh7.Text = "125"
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(123, 1)
        Me.Label54.Name = "Label54"
        Me.Label54.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label54.Size = New System.Drawing.Size(14, 17)
        Me.Label54.TabIndex = 84
        Me.Label54.Text = "5"
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(175, 1)
        Me.Label55.Name = "Label55"
        Me.Label55.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label55.Size = New System.Drawing.Size(14, 17)
        Me.Label55.TabIndex = 84
        Me.Label55.Text = "6"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(227, 1)
        Me.Label56.Name = "Label56"
        Me.Label56.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label56.Size = New System.Drawing.Size(14, 17)
        Me.Label56.TabIndex = 84
        Me.Label56.Text = "7"
        '
        'rtbPWRHCh6
        '
        Me.rtbPWRHCh6.Location = New System.Drawing.Point(160, 50)
        Me.rtbPWRHCh6.MaxLength = 5
        Me.rtbPWRHCh6.Multiline = False
        Me.rtbPWRHCh6.Name = "rtbPWRHCh6"
        Me.rtbPWRHCh6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh6.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh6.TabIndex = 88
        Me.rtbPWRHCh6.Tag = "D|5|35|"
        Me.rtbPWRHCh6.Text = "125"
        '
        'rtbPWRHCh5
        '
        Me.rtbPWRHCh5.Location = New System.Drawing.Point(108, 50)
        Me.rtbPWRHCh5.MaxLength = 5
        Me.rtbPWRHCh5.Multiline = False
        Me.rtbPWRHCh5.Name = "rtbPWRHCh5"
        Me.rtbPWRHCh5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh5.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh5.TabIndex = 86
        Me.rtbPWRHCh5.Tag = "D|5|35|"
        Me.rtbPWRHCh5.Text = "125"
        '
        'rtbPWRLCh8
        '
        Me.rtbPWRLCh8.Location = New System.Drawing.Point(264, 22)
        Me.rtbPWRLCh8.MaxLength = 5
        Me.rtbPWRLCh8.Multiline = False
        Me.rtbPWRLCh8.Name = "rtbPWRLCh8"
        Me.rtbPWRLCh8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh8.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh8.TabIndex = 91
        Me.rtbPWRLCh8.Tag = "D|5|35|"
        Me.rtbPWRLCh8.Text = "125"
        '
        'rtbPWRLCh5
        '
        Me.rtbPWRLCh5.Location = New System.Drawing.Point(108, 22)
        Me.rtbPWRLCh5.MaxLength = 5
        Me.rtbPWRLCh5.Multiline = False
        Me.rtbPWRLCh5.Name = "rtbPWRLCh5"
        Me.rtbPWRLCh5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh5.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh5.TabIndex = 85
        Me.rtbPWRLCh5.Tag = "D|5|35|"
        Me.rtbPWRLCh5.Text = "125"
        '
        'rtbPWRHCh3
        '
        Me.rtbPWRHCh3.Location = New System.Drawing.Point(4, 50)
        Me.rtbPWRHCh3.MaxLength = 5
        Me.rtbPWRHCh3.Multiline = False
        Me.rtbPWRHCh3.Name = "rtbPWRHCh3"
        Me.rtbPWRHCh3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh3.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh3.TabIndex = 81
        Me.rtbPWRHCh3.Tag = "D|5|35|"
        Me.rtbPWRHCh3.Text = "125"
        '
        'rtbPWRHCh4
        '
        Me.rtbPWRHCh4.Location = New System.Drawing.Point(56, 50)
        Me.rtbPWRHCh4.MaxLength = 5
        Me.rtbPWRHCh4.Multiline = False
        Me.rtbPWRHCh4.Name = "rtbPWRHCh4"
        Me.rtbPWRHCh4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh4.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh4.TabIndex = 84
        Me.rtbPWRHCh4.Tag = "D|5|35|"
        Me.rtbPWRHCh4.Text = "125"
        '
        'rtbPWRLCh3
        '
        Me.rtbPWRLCh3.Location = New System.Drawing.Point(4, 22)
        Me.rtbPWRLCh3.MaxLength = 5
        Me.rtbPWRLCh3.Multiline = False
        Me.rtbPWRLCh3.Name = "rtbPWRLCh3"
        Me.rtbPWRLCh3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh3.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh3.TabIndex = 55
        Me.rtbPWRLCh3.Tag = "D|5|35|"
        Me.rtbPWRLCh3.Text = "125"
        '
        'rtbPWRLCh6
        '
        Me.rtbPWRLCh6.Location = New System.Drawing.Point(160, 22)
        Me.rtbPWRLCh6.MaxLength = 5
        Me.rtbPWRLCh6.Multiline = False
        Me.rtbPWRLCh6.Name = "rtbPWRLCh6"
        Me.rtbPWRLCh6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh6.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh6.TabIndex = 87
        Me.rtbPWRLCh6.Tag = "D|5|35|"
        Me.rtbPWRLCh6.Text = "125"
        '
        'rtbPWRLCh4
        '
        Me.rtbPWRLCh4.Location = New System.Drawing.Point(56, 22)
        Me.rtbPWRLCh4.MaxLength = 5
        Me.rtbPWRLCh4.Multiline = False
        Me.rtbPWRLCh4.Name = "rtbPWRLCh4"
        Me.rtbPWRLCh4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh4.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh4.TabIndex = 83
        Me.rtbPWRLCh4.Tag = "D|5|35|"
        Me.rtbPWRLCh4.Text = "125"
        '
        'lblPerChVal2
        '
        Me.lblPerChVal2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPerChVal2.AutoSize = True
        Me.lblPerChVal2.Location = New System.Drawing.Point(19, 1)
        Me.lblPerChVal2.Name = "lblPerChVal2"
        Me.lblPerChVal2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPerChVal2.Size = New System.Drawing.Size(14, 17)
        Me.lblPerChVal2.TabIndex = 74
        Me.lblPerChVal2.Text = "3"
        '
        'tlpPower1
        '
        Me.tlpPower1.AutoSize = True
        Me.tlpPower1.BackColor = System.Drawing.Color.Transparent
        Me.tlpPower1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpPower1.ColumnCount = 3
        Me.tlpPower1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower1.Controls.Add(Me.chkBCLTxInhibitCH1, 1, 3)
        Me.tlpPower1.Controls.Add(Me.chkBCLTxInhibitCH2, 2, 3)
        Me.tlpPower1.Controls.Add(Me.rtbPWRLCh2, 2, 1)
        Me.tlpPower1.Controls.Add(Me.lblPWRLCh, 0, 1)
        Me.tlpPower1.Controls.Add(Me.rtbPWRLCh1, 1, 1)
        Me.tlpPower1.Controls.Add(Me.rtbPWRHCh2, 2, 2)
        Me.tlpPower1.Controls.Add(Me.Label18, 2, 0)
        Me.tlpPower1.Controls.Add(Me.lblPerChVal1, 1, 0)
        Me.tlpPower1.Controls.Add(Me.lblPerChVal, 0, 0)
        Me.tlpPower1.Controls.Add(Me.Label24, 0, 2)
        Me.tlpPower1.Controls.Add(Me.lblBCLTxInhibit, 0, 3)
        Me.tlpPower1.Controls.Add(Me.rtbPWRHCh1, 1, 2)
        Me.tlpPower1.Location = New System.Drawing.Point(225, 223)
        Me.tlpPower1.Name = "tlpPower1"
        Me.tlpPower1.RowCount = 4
        Me.tlpPower1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPower1.Size = New System.Drawing.Size(201, 96)
        Me.tlpPower1.TabIndex = 152
        Me.tlpPower1.Tag = "D|0|10000|"
        '
        'chkBCLTxInhibitCH1
        '
        Me.chkBCLTxInhibitCH1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBCLTxInhibitCH1.AutoSize = True
        Me.chkBCLTxInhibitCH1.BackColor = System.Drawing.SystemColors.Control
        Me.chkBCLTxInhibitCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBCLTxInhibitCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBCLTxInhibitCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBCLTxInhibitCH1.Location = New System.Drawing.Point(115, 78)
        Me.chkBCLTxInhibitCH1.Name = "chkBCLTxInhibitCH1"
        Me.chkBCLTxInhibitCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBCLTxInhibitCH1.Size = New System.Drawing.Size(15, 14)
        Me.chkBCLTxInhibitCH1.TabIndex = 109
        Me.chkBCLTxInhibitCH1.UseVisualStyleBackColor = False
        '
        'chkBCLTxInhibitCH2
        '
        Me.chkBCLTxInhibitCH2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBCLTxInhibitCH2.AutoSize = True
        Me.chkBCLTxInhibitCH2.BackColor = System.Drawing.SystemColors.Control
        Me.chkBCLTxInhibitCH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBCLTxInhibitCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBCLTxInhibitCH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBCLTxInhibitCH2.Location = New System.Drawing.Point(167, 78)
        Me.chkBCLTxInhibitCH2.Name = "chkBCLTxInhibitCH2"
        Me.chkBCLTxInhibitCH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBCLTxInhibitCH2.Size = New System.Drawing.Size(15, 14)
        Me.chkBCLTxInhibitCH2.TabIndex = 115
    End Sub

End Class
