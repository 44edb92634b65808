Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH5.Controls.Add(Me.cmbRX_Tone_CH5, 8, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.cmbTX_Tone_CH5, 7, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.chk300HzHPF_CH5, 6, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.chkQCDecodePolCH5, 5, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.chkTx300HzHPF_CH5, 4, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.chkQCEncodePolCH5, 1, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.chkTxClearToTalkEnaCH5, 2, 0)
        Me.tlpAnalogparms_CH5.Controls.Add(Me.lblAnalogparms_CH5, 0, 0)
        Me.tlpAnalogparms_CH5.Location = New System.Drawing.Point(3, 71)
        Me.tlpAnalogparms_CH5.Name = "tlpAnalogparms_CH5"
        Me.tlpAnalogparms_CH5.RowCount = 1
        Me.tlpAnalogparms_CH5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH5.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH5.TabIndex = 184
        '
        'chkTx300HzHPF_CH5
        '
        Me.chkTx300HzHPF_CH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH5.AutoSize = True
        Me.chkTx300HzHPF_CH5.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH5.Location = New System.Drawing.Point(269, 11)
        Me.chkTx300HzHPF_CH5.Name = "chkTx300HzHPF_CH5"
        Me.chkTx300HzHPF_CH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH5.Size = New System.Drawing.Size(15, 14)
        Me.chkTx300HzHPF_CH5.TabIndex = 175
        Me.chkTx300HzHPF_CH5.UseVisualStyleBackColor = False
        '
        'lblAnalogparms_CH5
        '
        Me.lblAnalogparms_CH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH5.AutoSize = True
        Me.lblAnalogparms_CH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH5.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH5.Name = "lblAnalogparms_CH5"
        Me.lblAnalogparms_CH5.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH5.TabIndex = 151
        Me.lblAnalogparms_CH5.Text = "5"
        Me.lblAnalogparms_CH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpAnalogparms_CH6
        '
        Me.tlpAnalogparms_CH6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH6.ColumnCount = 9
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH6.Controls.Add(Me.cmbRX_Tone_CH6, 8, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.cmbTX_Tone_CH6, 7, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.chk300HzHPF_CH6, 6, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.lblAnalogparms_CH6, 0, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.chkQCDecodePolCH6, 5, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.chkQCEncodePolCH6, 1, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.chkTx300HzHPF_CH6, 4, 0)
        Me.tlpAnalogparms_CH6.Controls.Add(Me.chkTxClearToTalkEnaCH6, 2, 0)
        Me.tlpAnalogparms_CH6.Location = New System.Drawing.Point(3, 105)
        Me.tlpAnalogparms_CH6.Name = "tlpAnalogparms_CH6"
        Me.tlpAnalogparms_CH6.RowCount = 1
        Me.tlpAnalogparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH6.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH6.TabIndex = 187
        '
        'lblAnalogparms_CH6
        '
        Me.lblAnalogparms_CH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH6.AutoSize = True
        Me.lblAnalogparms_CH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH6.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH6.Name = "lblAnalogparms_CH6"
        Me.lblAnalogparms_CH6.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH6.TabIndex = 152
        Me.lblAnalogparms_CH6.Text = "6"
        Me.lblAnalogparms_CH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTx300HzHPF_CH6
        '
        Me.chkTx300HzHPF_CH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH6.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH6.Location = New System.Drawing.Point(269, 9)
        Me.chkTx300HzHPF_CH6.Name = "chkTx300HzHPF_CH6"
        Me.chkTx300HzHPF_CH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH6.Size = New System.Drawing.Size(17, 17)
        Me.chkTx300HzHPF_CH6.TabIndex = 176
        Me.chkTx300HzHPF_CH6.UseVisualStyleBackColor = False
        '
        'tlpAnalogparms_CH3
        '
        Me.tlpAnalogparms_CH3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH3.ColumnCount = 9
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH3.Controls.Add(Me.chk300HzHPF_CH3, 6, 0)
        Me.tlpAnalogparms_CH3.Controls.Add(Me.chkTx300HzHPF_CH3, 4, 0)
        Me.tlpAnalogparms_CH3.Controls.Add(Me.cmbTX_Tone_CH3, 7, 0)
        Me.tlpAnalogparms_CH3.Controls.Add(Me.lblAnalogparms_CH3, 0, 0)
        Me.tlpAnalogparms_CH3.Controls.Add(Me.cmbRX_Tone_CH3, 8, 0)
        Me.tlpAnalogparms_CH3.Controls.Add(Me.chkQCDecodePolCH3, 5, 0)
        Me.tlpAnalogparms_CH3.Controls.Add(Me.chkQCEncodePolCH3, 1, 0)
        Me.tlpAnalogparms_CH3.Location = New System.Drawing.Point(3, 1)
        Me.tlpAnalogparms_CH3.Name = "tlpAnalogparms_CH3"
        Me.tlpAnalogparms_CH3.RowCount = 1
        Me.tlpAnalogparms_CH3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH3.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH3.TabIndex = 188
        '
        'chk300HzHPF_CH3
        '
        Me.chk300HzHPF_CH3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH3.AutoSize = True
        Me.chk300HzHPF_CH3.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH3.Location = New System.Drawing.Point(428, 11)
        Me.chk300HzHPF_CH3.Name = "chk300HzHPF_CH3"
        Me.chk300HzHPF_CH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH3.Size = New System.Drawing.Size(15, 14)
        Me.chk300HzHPF_CH3.TabIndex = 185
        Me.chk300HzHPF_CH3.UseVisualStyleBackColor = False
        '
        'chkTx300HzHPF_CH3
        '
        Me.chkTx300HzHPF_CH3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH3.AutoSize = True
        Me.chkTx300HzHPF_CH3.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH3.Location = New System.Drawing.Point(269, 11)
        Me.chkTx300HzHPF_CH3.Name = "chkTx300HzHPF_CH3"
        Me.chkTx300HzHPF_CH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH3.Size = New System.Drawing.Size(15, 14)
        Me.chkTx300HzHPF_CH3.TabIndex = 173
        Me.chkTx300HzHPF_CH3.UseVisualStyleBackColor = False
        '
        'lblAnalogparms_CH3
        '
        Me.lblAnalogparms_CH3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH3.AutoSize = True
        Me.lblAnalogparms_CH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH3.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH3.Name = "lblAnalogparms_CH3"
        Me.lblAnalogparms_CH3.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH3.TabIndex = 149
        Me.lblAnalogparms_CH3.Text = "3"
        Me.lblAnalogparms_CH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpAnalogparms_CH8
        '
        Me.tlpAnalogparms_CH8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH8.ColumnCount = 9
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH8.Controls.Add(Me.cmbTX_Tone_CH8, 7, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.lblAnalogparms_CH8, 0, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.chk300HzHPF_CH8, 6, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.chkQCDecodePolCH8, 5, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.chkQCEncodePolCH8, 1, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.chkTx300HzHPF_CH8, 4, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.chkTxClearToTalkEnaCH8, 2, 0)
        Me.tlpAnalogparms_CH8.Controls.Add(Me.cmbRX_Tone_CH8, 8, 0)
        Me.tlpAnalogparms_CH8.Location = New System.Drawing.Point(3, 175)
        Me.tlpAnalogparms_CH8.Name = "tlpAnalogparms_CH8"
        Me.tlpAnalogparms_CH8.RowCount = 1
        Me.tlpAnalogparms_CH8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH8.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH8.TabIndex = 186
        '
        'lblAnalogparms_CH8
        '
        Me.lblAnalogparms_CH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH8.AutoSize = True
        Me.lblAnalogparms_CH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH8.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH8.Name = "lblAnalogparms_CH8"
        Me.lblAnalogparms_CH8.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH8.TabIndex = 154
        Me.lblAnalogparms_CH8.Text = "8"
        Me.lblAnalogparms_CH8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTx300HzHPF_CH8
        '
        Me.chkTx300HzHPF_CH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH8.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH8.Location = New System.Drawing.Point(269, 9)
        Me.chkTx300HzHPF_CH8.Name = "chkTx300HzHPF_CH8"
        Me.chkTx300HzHPF_CH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH8.Size = New System.Drawing.Size(17, 17)
        Me.chkTx300HzHPF_CH8.TabIndex = 178
        Me.chkTx300HzHPF_CH8.UseVisualStyleBackColor = False
        '
        'tlpAnalogparms_CH4
        '
        Me.tlpAnalogparms_CH4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH4.ColumnCount = 9
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH4.Controls.Add(Me.chk300HzHPF_CH4, 6, 0)
        Me.tlpAnalogparms_CH4.Controls.Add(Me.lblAnalogparms_CH4, 0, 0)
        Me.tlpAnalogparms_CH4.Controls.Add(Me.chkTx300HzHPF_CH4, 4, 0)
        Me.tlpAnalogparms_CH4.Controls.Add(Me.cmbTX_Tone_CH4, 7, 0)
        Me.tlpAnalogparms_CH4.Controls.Add(Me.chkQCDecodePolCH4, 5, 0)
        Me.tlpAnalogparms_CH4.Controls.Add(Me.cmbRX_Tone_CH4, 8, 0)
        Me.tlpAnalogparms_CH4.Controls.Add(Me.chkQCEncodePolCH4, 1, 0)
        Me.tlpAnalogparms_CH4.Location = New System.Drawing.Point(3, 36)
        Me.tlpAnalogparms_CH4.Name = "tlpAnalogparms_CH4"
        Me.tlpAnalogparms_CH4.RowCount = 1
        Me.tlpAnalogparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH4.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH4.TabIndex = 189
        '
        'chk300HzHPF_CH4
        '
        Me.chk300HzHPF_CH4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH4.AutoSize = True
        Me.chk300HzHPF_CH4.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH4.Location = New System.Drawing.Point(428, 11)
        Me.chk300HzHPF_CH4.Name = "chk300HzHPF_CH4"
        Me.chk300HzHPF_CH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH4.Size = New System.Drawing.Size(15, 14)
        Me.chk300HzHPF_CH4.TabIndex = 186
        Me.chk300HzHPF_CH4.UseVisualStyleBackColor = False
        '
        'lblAnalogparms_CH4
        '
        Me.lblAnalogparms_CH4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH4.AutoSize = True
        Me.lblAnalogparms_CH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH4.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH4.Name = "lblAnalogparms_CH4"
        Me.lblAnalogparms_CH4.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH4.TabIndex = 150
        Me.lblAnalogparms_CH4.Text = "4"
        Me.lblAnalogparms_CH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTx300HzHPF_CH4
        '
        Me.chkTx300HzHPF_CH4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH4.AutoSize = True
        Me.chkTx300HzHPF_CH4.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH4.Location = New System.Drawing.Point(269, 11)
        Me.chkTx300HzHPF_CH4.Name = "chkTx300HzHPF_CH4"
        Me.chkTx300HzHPF_CH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH4.Size = New System.Drawing.Size(15, 14)
        Me.chkTx300HzHPF_CH4.TabIndex = 174
        Me.chkTx300HzHPF_CH4.UseVisualStyleBackColor = False
        '
        'tlpAnalogparms_CH7
        '
        Me.tlpAnalogparms_CH7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH7.ColumnCount = 9
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH7.Controls.Add(Me.cmbRX_Tone_CH7, 8, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.lblAnalogparms_CH7, 0, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.cmbTX_Tone_CH7, 7, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.chk300HzHPF_CH7, 6, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.chkQCEncodePolCH7, 1, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.chkQCDecodePolCH7, 5, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.chkTxClearToTalkEnaCH7, 2, 0)
        Me.tlpAnalogparms_CH7.Controls.Add(Me.chkTx300HzHPF_CH7, 4, 0)
        Me.tlpAnalogparms_CH7.Location = New System.Drawing.Point(3, 140)
        Me.tlpAnalogparms_CH7.Name = "tlpAnalogparms_CH7"
        Me.tlpAnalogparms_CH7.RowCount = 1
        Me.tlpAnalogparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH7.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH7.TabIndex = 185
        '
        'lblAnalogparms_CH7
        '
        Me.lblAnalogparms_CH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH7.AutoSize = True
        Me.lblAnalogparms_CH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH7.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH7.Name = "lblAnalogparms_CH7"
        Me.lblAnalogparms_CH7.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH7.TabIndex = 153
        Me.lblAnalogparms_CH7.Text = "7"
        Me.lblAnalogparms_CH7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTx300HzHPF_CH7
        '
        Me.chkTx300HzHPF_CH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH7.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH7.Location = New System.Drawing.Point(269, 9)
        Me.chkTx300HzHPF_CH7.Name = "chkTx300HzHPF_CH7"
        Me.chkTx300HzHPF_CH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH7.Size = New System.Drawing.Size(17, 17)
        Me.chkTx300HzHPF_CH7.TabIndex = 177
        Me.chkTx300HzHPF_CH7.UseVisualStyleBackColor = False
        '
        'chkTxClearToTalkEnaCH2
        '
        Me.chkTxClearToTalkEnaCH2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH2.AutoSize = True
        Me.chkTxClearToTalkEnaCH2.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH2.Location = New System.Drawing.Point(692, 237)
        Me.chkTxClearToTalkEnaCH2.Name = "chkTxClearToTalkEnaCH2"
        Me.chkTxClearToTalkEnaCH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH2.Size = New System.Drawing.Size(15, 14)
        Me.chkTxClearToTalkEnaCH2.TabIndex = 113
        Me.chkTxClearToTalkEnaCH2.UseVisualStyleBackColor = False
        Me.chkTxClearToTalkEnaCH2.Visible = False
        '
        'tlpAnalogparms_CH2
        '
        Me.tlpAnalogparms_CH2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH2.ColumnCount = 9
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH2.Controls.Add(Me.chk300HzHPF_CH2, 6, 0)
        Me.tlpAnalogparms_CH2.Controls.Add(Me.cmbRX_Tone_CH2, 8, 0)
        Me.tlpAnalogparms_CH2.Controls.Add(Me.chkTx300HzHPF_CH2, 4, 0)
        Me.tlpAnalogparms_CH2.Controls.Add(Me.cmbTX_Tone_CH2, 7, 0)
        Me.tlpAnalogparms_CH2.Controls.Add(Me.lblAnalogparms_CH2, 0, 0)
        Me.tlpAnalogparms_CH2.Controls.Add(Me.chkQCDecodePolCH2, 5, 0)
        Me.tlpAnalogparms_CH2.Controls.Add(Me.chkQCEncodePolCH2, 1, 0)
        Me.tlpAnalogparms_CH2.Location = New System.Drawing.Point(0, 73)
        Me.tlpAnalogparms_CH2.Name = "tlpAnalogparms_CH2"
        Me.tlpAnalogparms_CH2.RowCount = 1
        Me.tlpAnalogparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH2.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH2.TabIndex = 187
        '
        'chk300HzHPF_CH2
        '
        Me.chk300HzHPF_CH2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH2.AutoSize = True
        Me.chk300HzHPF_CH2.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH2.Location = New System.Drawing.Point(428, 11)
        Me.chk300HzHPF_CH2.Name = "chk300HzHPF_CH2"
        Me.chk300HzHPF_CH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH2.Size = New System.Drawing.Size(15, 14)
        Me.chk300HzHPF_CH2.TabIndex = 122
        Me.chk300HzHPF_CH2.UseVisualStyleBackColor = False
        '
        'chkTx300HzHPF_CH2
        '
        Me.chkTx300HzHPF_CH2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH2.AutoSize = True
        Me.chkTx300HzHPF_CH2.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH2.Location = New System.Drawing.Point(269, 11)
        Me.chkTx300HzHPF_CH2.Name = "chkTx300HzHPF_CH2"
        Me.chkTx300HzHPF_CH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH2.Size = New System.Drawing.Size(15, 14)
        Me.chkTx300HzHPF_CH2.TabIndex = 135
        Me.chkTx300HzHPF_CH2.UseVisualStyleBackColor = False
        '
        'lblAnalogparms_CH2
        '
        Me.lblAnalogparms_CH2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH2.AutoSize = True
        Me.lblAnalogparms_CH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH2.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH2.Name = "lblAnalogparms_CH2"
        Me.lblAnalogparms_CH2.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH2.TabIndex = 148
        Me.lblAnalogparms_CH2.Text = "2"
        Me.lblAnalogparms_CH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTxClearToTalkEnaCH3
        '
        Me.chkTxClearToTalkEnaCH3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH3.AutoSize = True
        Me.chkTxClearToTalkEnaCH3.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH3.Location = New System.Drawing.Point(692, 292)
        Me.chkTxClearToTalkEnaCH3.Name = "chkTxClearToTalkEnaCH3"
        Me.chkTxClearToTalkEnaCH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH3.Size = New System.Drawing.Size(15, 14)
        Me.chkTxClearToTalkEnaCH3.TabIndex = 161
        Me.chkTxClearToTalkEnaCH3.UseVisualStyleBackColor = False
        Me.chkTxClearToTalkEnaCH3.Visible = False
        '
        'tlpAnalogparms_CH1
        '
        Me.tlpAnalogparms_CH1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH1.ColumnCount = 9
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpAnalogparms_CH1.Controls.Add(Me.chk300HzHPF_CH1, 6, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.chkTx300HzHPF_CH1, 4, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.lblAnalogparms_CH1, 0, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.cmbRX_Tone_CH1, 8, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.cmbTX_Tone_CH1, 7, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.chkQCEncodePolCH1, 1, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.chkQCDecodePolCH1, 5, 0)
        Me.tlpAnalogparms_CH1.Controls.Add(Me.chkTxClearToTalkEnaCH1, 2, 0)
        Me.tlpAnalogparms_CH1.Location = New System.Drawing.Point(0, 38)
        Me.tlpAnalogparms_CH1.Name = "tlpAnalogparms_CH1"
        Me.tlpAnalogparms_CH1.RowCount = 1
        Me.tlpAnalogparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms_CH1.Size = New System.Drawing.Size(747, 36)
        Me.tlpAnalogparms_CH1.TabIndex = 186
        '
        'chk300HzHPF_CH1
        '
        Me.chk300HzHPF_CH1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH1.AutoSize = True
        Me.chk300HzHPF_CH1.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH1.Location = New System.Drawing.Point(428, 11)
        Me.chk300HzHPF_CH1.Name = "chk300HzHPF_CH1"
        Me.chk300HzHPF_CH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH1.Size = New System.Drawing.Size(15, 14)
        Me.chk300HzHPF_CH1.TabIndex = 121
        Me.chk300HzHPF_CH1.UseVisualStyleBackColor = False
        '
        'chkTx300HzHPF_CH1
        '
        Me.chkTx300HzHPF_CH1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTx300HzHPF_CH1.AutoSize = True
        Me.chkTx300HzHPF_CH1.BackColor = System.Drawing.SystemColors.Control
        Me.chkTx300HzHPF_CH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTx300HzHPF_CH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTx300HzHPF_CH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTx300HzHPF_CH1.Location = New System.Drawing.Point(269, 11)
        Me.chkTx300HzHPF_CH1.Name = "chkTx300HzHPF_CH1"
        Me.chkTx300HzHPF_CH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTx300HzHPF_CH1.Size = New System.Drawing.Size(15, 14)
        Me.chkTx300HzHPF_CH1.TabIndex = 134
        Me.chkTx300HzHPF_CH1.UseVisualStyleBackColor = False
        '
        'lblAnalogparms_CH1
        '
        Me.lblAnalogparms_CH1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnalogparms_CH1.AutoSize = True
        Me.lblAnalogparms_CH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogparms_CH1.Location = New System.Drawing.Point(4, 11)
        Me.lblAnalogparms_CH1.Name = "lblAnalogparms_CH1"
        Me.lblAnalogparms_CH1.Size = New System.Drawing.Size(13, 13)
        Me.lblAnalogparms_CH1.TabIndex = 140
        Me.lblAnalogparms_CH1.Text = "1"
        Me.lblAnalogparms_CH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTxClearToTalkEnaCH1
        '
        Me.chkTxClearToTalkEnaCH1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH1.AutoSize = True
        Me.chkTxClearToTalkEnaCH1.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH1.Location = New System.Drawing.Point(126, 11)
        Me.chkTxClearToTalkEnaCH1.Name = "chkTxClearToTalkEnaCH1"
        Me.chkTxClearToTalkEnaCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH1.Size = New System.Drawing.Size(15, 14)
        Me.chkTxClearToTalkEnaCH1.TabIndex = 106
        Me.chkTxClearToTalkEnaCH1.UseVisualStyleBackColor = False
        Me.chkTxClearToTalkEnaCH1.Visible = False
        '
        'chkTxClearToTalkEnaCH4
        '
        Me.chkTxClearToTalkEnaCH4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH4.AutoSize = True
        Me.chkTxClearToTalkEnaCH4.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH4.Location = New System.Drawing.Point(692, 335)
        Me.chkTxClearToTalkEnaCH4.Name = "chkTxClearToTalkEnaCH4"
        Me.chkTxClearToTalkEnaCH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH4.Size = New System.Drawing.Size(15, 14)
        Me.chkTxClearToTalkEnaCH4.TabIndex = 162
        Me.chkTxClearToTalkEnaCH4.UseVisualStyleBackColor = False
        Me.chkTxClearToTalkEnaCH4.Visible = False
        '
        'tlpAnalogparms
        '
        Me.tlpAnalogparms.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms.ColumnCount = 9
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.tlpAnalogparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnalogparms.Controls.Add(Me.lbl300HzHPF, 6, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblQCDecodePol, 4, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblTX_Tone, 7, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblAnalogparms_CH, 0, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblTx300HzHPF, 5, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblTxClearToTalkEna, 2, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblQCEncodePol, 1, 0)
        Me.tlpAnalogparms.Controls.Add(Me.lblRX_Tone, 8, 0)
        Me.tlpAnalogparms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpAnalogparms.Location = New System.Drawing.Point(0, 6)
        Me.tlpAnalogparms.Name = "tlpAnalogparms"
        Me.tlpAnalogparms.RowCount = 1
        Me.tlpAnalogparms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAnalogparms.Size = New System.Drawing.Size(747, 33)
        Me.tlpAnalogparms.TabIndex = 184
        '
        'lbl300HzHPF
        '
        Me.lbl300HzHPF.AutoSize = True
        Me.lbl300HzHPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl300HzHPF.Location = New System.Drawing.Point(428, 1)
        Me.lbl300HzHPF.Name = "lbl300HzHPF"
        Me.lbl300HzHPF.Size = New System.Drawing.Size(57, 26)
        Me.lbl300HzHPF.TabIndex = 146
        Me.lbl300HzHPF.Text = "Rx 300Hz " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HPF"
        Me.lbl300HzHPF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQCDecodePol
        '
        Me.lblQCDecodePol.AutoSize = True
        Me.lblQCDecodePol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQCDecodePol.Location = New System.Drawing.Point(269, 1)
        Me.lblQCDecodePol.Name = "lblQCDecodePol"
        Me.lblQCDecodePol.Size = New System.Drawing.Size(53, 26)
        Me.lblQCDecodePol.TabIndex = 144
        Me.lblQCDecodePol.Text = "Tx 300Hz HPF"
        Me.lblQCDecodePol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTX_Tone
        '
        Me.lblTX_Tone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTX_Tone.AutoSize = True
        Me.lblTX_Tone.Location = New System.Drawing.Point(520, 10)
        Me.lblTX_Tone.Name = "lblTX_Tone"
        Me.lblTX_Tone.Size = New System.Drawing.Size(48, 13)
        Me.lblTX_Tone.TabIndex = 171
        Me.lblTX_Tone.Text = "Tx tones"
        '
        'lblAnalogparms_CH
        '
        Me.lblAnalogparms_CH.AutoSize = True
        Me.lblAnalogparms_CH.Location = New System.Drawing.Point(4, 1)
        Me.lblAnalogparms_CH.Name = "lblAnalogparms_CH"
        Me.lblAnalogparms_CH.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblAnalogparms_CH.Size = New System.Drawing.Size(49, 15)
        Me.lblAnalogparms_CH.TabIndex = 141
        Me.lblAnalogparms_CH.Text = " Channel"
        Me.lblAnalogparms_CH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTx300HzHPF
        '
        Me.lblTx300HzHPF.AutoSize = True
        Me.lblTx300HzHPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTx300HzHPF.Location = New System.Drawing.Point(345, 1)
        Me.lblTx300HzHPF.Name = "lblTx300HzHPF"
        Me.lblTx300HzHPF.Size = New System.Drawing.Size(74, 13)
        Me.lblTx300HzHPF.TabIndex = 145
        Me.lblTx300HzHPF.Text = "Rx tone Invert"
        Me.lblTx300HzHPF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTxClearToTalkEna
        '
        Me.lblTxClearToTalkEna.AutoSize = True
        Me.lblTxClearToTalkEna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxClearToTalkEna.Location = New System.Drawing.Point(126, 1)
        Me.lblTxClearToTalkEna.Name = "lblTxClearToTalkEna"
        Me.lblTxClearToTalkEna.Size = New System.Drawing.Size(60, 26)
        Me.lblTxClearToTalkEna.TabIndex = 142
        Me.lblTxClearToTalkEna.Text = "TX Clear to Talk Beep"
        Me.lblTxClearToTalkEna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTxClearToTalkEna.Visible = False
        '
        'lblQCEncodePol
        '
        Me.lblQCEncodePol.AutoSize = True
        Me.lblQCEncodePol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQCEncodePol.Location = New System.Drawing.Point(65, 1)
        Me.lblQCEncodePol.Name = "lblQCEncodePol"
        Me.lblQCEncodePol.Size = New System.Drawing.Size(46, 26)
        Me.lblQCEncodePol.TabIndex = 0
        Me.lblQCEncodePol.Text = "Tx tone Invert"
        '
        'lblRX_Tone
        '
        Me.lblRX_Tone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRX_Tone.AutoSize = True
        Me.lblRX_Tone.Location = New System.Drawing.Point(627, 10)
        Me.lblRX_Tone.Name = "lblRX_Tone"
        Me.lblRX_Tone.Size = New System.Drawing.Size(49, 13)
        Me.lblRX_Tone.TabIndex = 175
        Me.lblRX_Tone.Text = "Rx tones"
        '
        'tpAudio
        '
        Me.tpAudio.BackColor = System.Drawing.SystemColors.Control
        Me.tpAudio.Controls.Add(Me.cmbSelectChan2)
        Me.tpAudio.Controls.Add(Me.GroupBox14)
        Me.tpAudio.Controls.Add(Me.GroupBox13)
        Me.tpAudio.Controls.Add(Me.gbRXDeEmphasis)
        Me.tpAudio.Controls.Add(Me.gbTXPreEmphasis)
        Me.tpAudio.Controls.Add(Me.gbRXGN)
        Me.tpAudio.Controls.Add(Me.gbLoSqSet)
        Me.tpAudio.Controls.Add(Me.gbCDLogicLvl)
        Me.tpAudio.Controls.Add(Me.gbSQEnabled)
        Me.tpAudio.Controls.Add(Me.gbHiSq)
        Me.tpAudio.Location = New System.Drawing.Point(4, 24)
        Me.tpAudio.Name = "tpAudio"
        Me.tpAudio.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAudio.Size = New System.Drawing.Size(759, 425)
        Me.tpAudio.TabIndex = 6
        Me.tpAudio.Text = "Audio"
        '
        'cmbSelectChan2
        '
        Me.cmbSelectChan2.FormattingEnabled = True
        Me.cmbSelectChan2.Items.AddRange(New Object() {"Channel 1", "Channel 2", "Channel 3", "Channel 4", "Channel 5", "Channel 6", "Channel 7", "Channel 8", "Channel Controlled by Hardware", "Lower Edge", "Upper Edge"})
        Me.cmbSelectChan2.Location = New System.Drawing.Point(9, 80)
        Me.cmbSelectChan2.Name = "cmbSelectChan2"
        Me.cmbSelectChan2.Size = New System.Drawing.Size(423, 23)
        Me.cmbSelectChan2.TabIndex = 87
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rbNXDNMicIn)
        Me.GroupBox14.Controls.Add(Me.gbTXGN)
        Me.GroupBox14.Controls.Add(Me.gbNXDNTX)
        Me.GroupBox14.Controls.Add(Me.rbNXDNAuxIn)
        Me.GroupBox14.Location = New System.Drawing.Point(9, 119)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(263, 141)
        Me.GroupBox14.TabIndex = 86
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "NXDN (Tx)"
        '
        'rbNXDNMicIn
        '
        Me.rbNXDNMicIn.AutoSize = True
        Me.rbNXDNMicIn.Location = New System.Drawing.Point(143, 150)
        Me.rbNXDNMicIn.Name = "rbNXDNMicIn"
        Me.rbNXDNMicIn.Size = New System.Drawing.Size(91, 19)
        Me.rbNXDNMicIn.TabIndex = 91
        Me.rbNXDNMicIn.TabStop = True
        Me.rbNXDNMicIn.Text = "Microphone"
        Me.rbNXDNMicIn.UseVisualStyleBackColor = True
        '
        'gbTXGN
        '
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain22dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain19dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain16dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain12dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain9dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain6dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain3dB)
        Me.gbTXGN.Controls.Add(Me.rbNXDNgain0dB)
        Me.gbTXGN.Location = New System.Drawing.Point(12, 72)
        Me.gbTXGN.Name = "gbTXGN"
        Me.gbTXGN.Size = New System.Drawing.Size(244, 59)
        Me.gbTXGN.TabIndex = 85
        Me.gbTXGN.TabStop = False
        Me.gbTXGN.Text = "Vocoder Gain"
        '
        'rbNXDNgain22dB
        '
        Me.rbNXDNgain22dB.AutoSize = True
        Me.rbNXDNgain22dB.Location = New System.Drawing.Point(172, 34)
        Me.rbNXDNgain22dB.Name = "rbNXDNgain22dB"
        Me.rbNXDNgain22dB.Size = New System.Drawing.Size(54, 19)
        Me.rbNXDNgain22dB.TabIndex = 52
        Me.rbNXDNgain22dB.TabStop = True
        Me.rbNXDNgain22dB.Text = "22dB"
        Me.rbNXDNgain22dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain19dB
        '
        Me.rbNXDNgain19dB.AutoSize = True
        Me.rbNXDNgain19dB.Location = New System.Drawing.Point(117, 35)
        Me.rbNXDNgain19dB.Name = "rbNXDNgain19dB"
        Me.rbNXDNgain19dB.Size = New System.Drawing.Size(54, 19)
        Me.rbNXDNgain19dB.TabIndex = 51
        Me.rbNXDNgain19dB.TabStop = True
        Me.rbNXDNgain19dB.Text = "19dB"
        Me.rbNXDNgain19dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain16dB
        '
        Me.rbNXDNgain16dB.AutoSize = True
        Me.rbNXDNgain16dB.Location = New System.Drawing.Point(64, 36)
        Me.rbNXDNgain16dB.Name = "rbNXDNgain16dB"
        Me.rbNXDNgain16dB.Size = New System.Drawing.Size(54, 19)
        Me.rbNXDNgain16dB.TabIndex = 50
        Me.rbNXDNgain16dB.TabStop = True
        Me.rbNXDNgain16dB.Text = "16dB"
        Me.rbNXDNgain16dB.UseVisualStyleBackColor = True
        '
        'rbNXDNgain12dB
        '
        Me.rbNXDNgain12dB.AutoSize = True
    End Sub

End Class
