Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'rtbRX_Group_5
        '
        Me.rtbRX_Group_5.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_5.MaxLength = 5
        Me.rtbRX_Group_5.Name = "rtbRX_Group_5"
        Me.rtbRX_Group_5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_5.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_5.TabIndex = 224
        Me.rtbRX_Group_5.Tag = "I|1|65519|"
        Me.rtbRX_Group_5.Text = "1"
        '
        'cmbSQType_5
        '
        Me.cmbSQType_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_5.FormattingEnabled = True
        Me.cmbSQType_5.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_5.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_5.Name = "cmbSQType_5"
        Me.cmbSQType_5.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_5.TabIndex = 231
        '
        'rtbTX_RAN_5
        '
        Me.rtbTX_RAN_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_5.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_5.MaxLength = 2
        Me.rtbTX_RAN_5.Name = "rtbTX_RAN_5"
        Me.rtbTX_RAN_5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_5.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_5.TabIndex = 236
        Me.rtbTX_RAN_5.Tag = "I|0|63|"
        Me.rtbTX_RAN_5.Text = "0"
        '
        'rtbDestID_5
        '
        Me.rtbDestID_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_5.Location = New System.Drawing.Point(7, 193)
        Me.rtbDestID_5.MaxLength = 5
        Me.rtbDestID_5.Name = "rtbDestID_5"
        Me.rtbDestID_5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_5.Size = New System.Drawing.Size(64, 21)
        Me.rtbDestID_5.TabIndex = 242
        Me.rtbDestID_5.Tag = "I|1|65519|"
        Me.rtbDestID_5.Text = "1"
        '
        'cmbTXCallType_5
        '
        Me.cmbTXCallType_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_5.FormattingEnabled = True
        Me.cmbTXCallType_5.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_5.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_5.Name = "cmbTXCallType_5"
        Me.cmbTXCallType_5.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_5.TabIndex = 248
        '
        'tlpNXDNparms_CH4
        '
        Me.tlpNXDNparms_CH4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH4.ColumnCount = 1
        Me.tlpNXDNparms_CH4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH4.Controls.Add(Me.lblNXDNparmsCH_4, 0, 0)
        Me.tlpNXDNparms_CH4.Controls.Add(Me.rtbRX_RAN_4, 0, 1)
        Me.tlpNXDNparms_CH4.Controls.Add(Me.rtbRX_Group_4, 0, 2)
        Me.tlpNXDNparms_CH4.Controls.Add(Me.cmbSQType_4, 0, 3)
        Me.tlpNXDNparms_CH4.Controls.Add(Me.rtbTX_RAN_4, 0, 4)
        Me.tlpNXDNparms_CH4.Controls.Add(Me.rtbDestID_4, 0, 5)
        Me.tlpNXDNparms_CH4.Controls.Add(Me.cmbTXCallType_4, 0, 6)
        Me.tlpNXDNparms_CH4.Location = New System.Drawing.Point(78, 1)
        Me.tlpNXDNparms_CH4.Name = "tlpNXDNparms_CH4"
        Me.tlpNXDNparms_CH4.RowCount = 7
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH4.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH4.TabIndex = 214
        '
        'lblNXDNparmsCH_4
        '
        Me.lblNXDNparmsCH_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_4.AutoSize = True
        Me.lblNXDNparmsCH_4.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_4.Name = "lblNXDNparmsCH_4"
        Me.lblNXDNparmsCH_4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_4.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_4.TabIndex = 3
        Me.lblNXDNparmsCH_4.Text = "4"
        '
        'rtbRX_RAN_4
        '
        Me.rtbRX_RAN_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_4.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_4.MaxLength = 2
        Me.rtbRX_RAN_4.Name = "rtbRX_RAN_4"
        Me.rtbRX_RAN_4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_4.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_4.TabIndex = 217
        Me.rtbRX_RAN_4.Tag = "I|0|63|"
        Me.rtbRX_RAN_4.Text = "0"
        '
        'rtbRX_Group_4
        '
        Me.rtbRX_Group_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_4.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_4.MaxLength = 5
        Me.rtbRX_Group_4.Name = "rtbRX_Group_4"
        Me.rtbRX_Group_4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_4.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_4.TabIndex = 223
        Me.rtbRX_Group_4.Tag = "I|1|65519|"
        Me.rtbRX_Group_4.Text = "1"
        '
        'cmbSQType_4
        '
        Me.cmbSQType_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_4.FormattingEnabled = True
        Me.cmbSQType_4.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_4.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_4.Name = "cmbSQType_4"
        Me.cmbSQType_4.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_4.TabIndex = 229
        '
        'rtbTX_RAN_4
        '
        Me.rtbTX_RAN_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_4.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_4.MaxLength = 2
        Me.rtbTX_RAN_4.Name = "rtbTX_RAN_4"
        Me.rtbTX_RAN_4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_4.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_4.TabIndex = 235
        Me.rtbTX_RAN_4.Tag = "I|0|63|"
        Me.rtbTX_RAN_4.Text = "0"
        '
        'rtbDestID_4
        '
        Me.rtbDestID_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_4.Location = New System.Drawing.Point(7, 194)
        Me.rtbDestID_4.MaxLength = 5
        Me.rtbDestID_4.Name = "rtbDestID_4"
        Me.rtbDestID_4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_4.Size = New System.Drawing.Size(64, 20)
        Me.rtbDestID_4.TabIndex = 241
        Me.rtbDestID_4.Tag = "I|1|65519|"
        Me.rtbDestID_4.Text = "1"
        '
        'cmbTXCallType_4
        '
        Me.cmbTXCallType_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_4.FormattingEnabled = True
        Me.cmbTXCallType_4.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_4.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_4.Name = "cmbTXCallType_4"
        Me.cmbTXCallType_4.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_4.TabIndex = 247
        '
        'tlpNXDNparms_CH7
        '
        Me.tlpNXDNparms_CH7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH7.ColumnCount = 1
        Me.tlpNXDNparms_CH7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH7.Controls.Add(Me.lblNXDNparmsCH_7, 0, 0)
        Me.tlpNXDNparms_CH7.Controls.Add(Me.rtbRX_RAN_7, 0, 1)
        Me.tlpNXDNparms_CH7.Controls.Add(Me.rtbRX_Group_7, 0, 2)
        Me.tlpNXDNparms_CH7.Controls.Add(Me.cmbTXCallType_7, 0, 6)
        Me.tlpNXDNparms_CH7.Controls.Add(Me.rtbDestID_7, 0, 5)
        Me.tlpNXDNparms_CH7.Controls.Add(Me.cmbSQType_7, 0, 3)
        Me.tlpNXDNparms_CH7.Controls.Add(Me.rtbTX_RAN_7, 0, 4)
        Me.tlpNXDNparms_CH7.Location = New System.Drawing.Point(311, 1)
        Me.tlpNXDNparms_CH7.Name = "tlpNXDNparms_CH7"
        Me.tlpNXDNparms_CH7.RowCount = 7
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH7.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH7.TabIndex = 213
        '
        'lblNXDNparmsCH_7
        '
        Me.lblNXDNparmsCH_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_7.AutoSize = True
        Me.lblNXDNparmsCH_7.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_7.Name = "lblNXDNparmsCH_7"
        Me.lblNXDNparmsCH_7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_7.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_7.TabIndex = 6
        Me.lblNXDNparmsCH_7.Text = "7"
        '
        'rtbRX_RAN_7
        '
        Me.rtbRX_RAN_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_7.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_7.MaxLength = 2
        Me.rtbRX_RAN_7.Name = "rtbRX_RAN_7"
        Me.rtbRX_RAN_7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_7.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_7.TabIndex = 220
        Me.rtbRX_RAN_7.Tag = "I|0|63|"
        Me.rtbRX_RAN_7.Text = "0"
        '
        'rtbRX_Group_7
        '
        Me.rtbRX_Group_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_7.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_7.MaxLength = 5
        Me.rtbRX_Group_7.Name = "rtbRX_Group_7"
        Me.rtbRX_Group_7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_7.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_7.TabIndex = 226
        Me.rtbRX_Group_7.Tag = "I|1|65519|"
        Me.rtbRX_Group_7.Text = "1"
        '
        'cmbTXCallType_7
        '
        Me.cmbTXCallType_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_7.FormattingEnabled = True
        Me.cmbTXCallType_7.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_7.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_7.Name = "cmbTXCallType_7"
        Me.cmbTXCallType_7.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_7.TabIndex = 250
        '
        'rtbDestID_7
        '
        Me.rtbDestID_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_7.Location = New System.Drawing.Point(7, 193)
        Me.rtbDestID_7.MaxLength = 5
        Me.rtbDestID_7.Name = "rtbDestID_7"
        Me.rtbDestID_7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_7.Size = New System.Drawing.Size(64, 21)
        Me.rtbDestID_7.TabIndex = 244
        Me.rtbDestID_7.Tag = "I|1|65519|"
        Me.rtbDestID_7.Text = "1"
        '
        'cmbSQType_7
        '
        Me.cmbSQType_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_7.FormattingEnabled = True
        Me.cmbSQType_7.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_7.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_7.Name = "cmbSQType_7"
        Me.cmbSQType_7.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_7.TabIndex = 232
        '
        'rtbTX_RAN_7
        '
        Me.rtbTX_RAN_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_7.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_7.MaxLength = 2
        Me.rtbTX_RAN_7.Name = "rtbTX_RAN_7"
        Me.rtbTX_RAN_7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_7.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_7.TabIndex = 238
        Me.rtbTX_RAN_7.Tag = "I|0|63|"
        Me.rtbTX_RAN_7.Text = "0"
        '
        'tlpNXDNparms_CH6
        '
        Me.tlpNXDNparms_CH6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH6.ColumnCount = 1
        Me.tlpNXDNparms_CH6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH6.Controls.Add(Me.lblNXDNparmsCH_6, 0, 0)
        Me.tlpNXDNparms_CH6.Controls.Add(Me.rtbRX_RAN_6, 0, 1)
        Me.tlpNXDNparms_CH6.Controls.Add(Me.rtbRX_Group_6, 0, 2)
        Me.tlpNXDNparms_CH6.Controls.Add(Me.cmbSQType_6, 0, 3)
        Me.tlpNXDNparms_CH6.Controls.Add(Me.rtbTX_RAN_6, 0, 4)
        Me.tlpNXDNparms_CH6.Controls.Add(Me.rtbDestID_6, 0, 5)
        Me.tlpNXDNparms_CH6.Controls.Add(Me.cmbTXCallType_6, 0, 6)
        Me.tlpNXDNparms_CH6.Location = New System.Drawing.Point(234, 1)
        Me.tlpNXDNparms_CH6.Name = "tlpNXDNparms_CH6"
        Me.tlpNXDNparms_CH6.RowCount = 7
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH6.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH6.TabIndex = 213
        '
        'lblNXDNparmsCH_6
        '
        Me.lblNXDNparmsCH_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_6.AutoSize = True
        Me.lblNXDNparmsCH_6.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_6.Name = "lblNXDNparmsCH_6"
        Me.lblNXDNparmsCH_6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_6.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_6.TabIndex = 5
        Me.lblNXDNparmsCH_6.Text = "6"
        '
        'rtbRX_RAN_6
        '
        Me.rtbRX_RAN_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_6.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_6.MaxLength = 2
        Me.rtbRX_RAN_6.Name = "rtbRX_RAN_6"
        Me.rtbRX_RAN_6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_6.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_6.TabIndex = 219
        Me.rtbRX_RAN_6.Tag = "I|0|63|"
        Me.rtbRX_RAN_6.Text = "0"
        '
        'rtbRX_Group_6
        '
        Me.rtbRX_Group_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_6.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_6.MaxLength = 5
        Me.rtbRX_Group_6.Name = "rtbRX_Group_6"
        Me.rtbRX_Group_6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_6.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_6.TabIndex = 225
        Me.rtbRX_Group_6.Tag = "I|1|65519|"
        Me.rtbRX_Group_6.Text = "1"
        '
        'cmbSQType_6
        '
        Me.cmbSQType_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_6.FormattingEnabled = True
        Me.cmbSQType_6.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_6.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_6.Name = "cmbSQType_6"
        Me.cmbSQType_6.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_6.TabIndex = 230
        '
        'rtbTX_RAN_6
        '
        Me.rtbTX_RAN_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_6.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_6.MaxLength = 2
        Me.rtbTX_RAN_6.Name = "rtbTX_RAN_6"
        Me.rtbTX_RAN_6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_6.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_6.TabIndex = 237
        Me.rtbTX_RAN_6.Tag = "I|0|63|"
        Me.rtbTX_RAN_6.Text = "0"
        '
        'rtbDestID_6
        '
        Me.rtbDestID_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_6.Location = New System.Drawing.Point(7, 193)
        Me.rtbDestID_6.MaxLength = 5
        Me.rtbDestID_6.Name = "rtbDestID_6"
        Me.rtbDestID_6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_6.Size = New System.Drawing.Size(64, 21)
        Me.rtbDestID_6.TabIndex = 243
        Me.rtbDestID_6.Tag = "I|1|65519|"
        Me.rtbDestID_6.Text = "1"
        '
        'cmbTXCallType_6
        '
        Me.cmbTXCallType_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_6.FormattingEnabled = True
        Me.cmbTXCallType_6.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_6.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_6.Name = "cmbTXCallType_6"
        Me.cmbTXCallType_6.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_6.TabIndex = 249
        '
        'tlpNXDNparms_CH2
        '
        Me.tlpNXDNparms_CH2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpNXDNparms_CH2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH2.ColumnCount = 1
        Me.tlpNXDNparms_CH2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH2.Controls.Add(Me.lblNXDNparmsCH_2, 0, 0)
        Me.tlpNXDNparms_CH2.Controls.Add(Me.rtbRX_RAN_2, 0, 1)
        Me.tlpNXDNparms_CH2.Controls.Add(Me.rtbRX_Group_2, 0, 2)
        Me.tlpNXDNparms_CH2.Controls.Add(Me.cmbSQType_2, 0, 3)
        Me.tlpNXDNparms_CH2.Controls.Add(Me.rtbTX_RAN_2, 0, 4)
        Me.tlpNXDNparms_CH2.Controls.Add(Me.rtbDestID_2, 0, 5)
        Me.tlpNXDNparms_CH2.Controls.Add(Me.cmbTXCallType_2, 0, 6)
        Me.tlpNXDNparms_CH2.Location = New System.Drawing.Point(183, 44)
        Me.tlpNXDNparms_CH2.Name = "tlpNXDNparms_CH2"
        Me.tlpNXDNparms_CH2.RowCount = 7
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH2.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH2.TabIndex = 212
        '
        'lblNXDNparmsCH_2
        '
        Me.lblNXDNparmsCH_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_2.AutoSize = True
        Me.lblNXDNparmsCH_2.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_2.Name = "lblNXDNparmsCH_2"
        Me.lblNXDNparmsCH_2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_2.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_2.TabIndex = 1
        Me.lblNXDNparmsCH_2.Text = "2"
        '
        'rtbRX_RAN_2
        '
        Me.rtbRX_RAN_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_2.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_2.MaxLength = 2
        Me.rtbRX_RAN_2.Name = "rtbRX_RAN_2"
        Me.rtbRX_RAN_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_2.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_2.TabIndex = 200
        Me.rtbRX_RAN_2.Tag = "I|0|63|"
        Me.rtbRX_RAN_2.Text = "0"
        '
        'rtbRX_Group_2
        '
        Me.rtbRX_Group_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_2.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_2.MaxLength = 5
        Me.rtbRX_Group_2.Name = "rtbRX_Group_2"
        Me.rtbRX_Group_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_2.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_2.TabIndex = 202
        Me.rtbRX_Group_2.Tag = "I|1|65519|"
        Me.rtbRX_Group_2.Text = "1"
        '
        'cmbSQType_2
        '
        Me.cmbSQType_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_2.FormattingEnabled = True
        Me.cmbSQType_2.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_2.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_2.Name = "cmbSQType_2"
        Me.cmbSQType_2.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_2.TabIndex = 204
        '
        'rtbTX_RAN_2
        '
        Me.rtbTX_RAN_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_2.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_2.MaxLength = 2
        Me.rtbTX_RAN_2.Name = "rtbTX_RAN_2"
        Me.rtbTX_RAN_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_2.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_2.TabIndex = 206
        Me.rtbTX_RAN_2.Tag = "I|0|63|"
        Me.rtbTX_RAN_2.Text = "0"
        '
        'rtbDestID_2
        '
        Me.rtbDestID_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_2.Location = New System.Drawing.Point(7, 194)
        Me.rtbDestID_2.MaxLength = 5
        Me.rtbDestID_2.Name = "rtbDestID_2"
        Me.rtbDestID_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_2.Size = New System.Drawing.Size(64, 20)
        Me.rtbDestID_2.TabIndex = 209
        Me.rtbDestID_2.Tag = "I|1|65519|"
        Me.rtbDestID_2.Text = "1"
        '
        'cmbTXCallType_2
        '
        Me.cmbTXCallType_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_2.FormattingEnabled = True
        Me.cmbTXCallType_2.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_2.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_2.Name = "cmbTXCallType_2"
        Me.cmbTXCallType_2.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_2.TabIndex = 212
        '
        'rtbGenUnitID
        '
        Me.rtbGenUnitID.DetectUrls = False
        Me.rtbGenUnitID.Location = New System.Drawing.Point(145, 11)
        Me.rtbGenUnitID.MaxLength = 5
        Me.rtbGenUnitID.Name = "rtbGenUnitID"
        Me.rtbGenUnitID.Size = New System.Drawing.Size(47, 21)
        Me.rtbGenUnitID.TabIndex = 64
        Me.rtbGenUnitID.Tag = "I|1|65519|"
        Me.rtbGenUnitID.Text = ""
        Me.rtbGenUnitID.WordWrap = False
        '
        'tlpNXDNparms_CH1
        '
        Me.tlpNXDNparms_CH1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms_CH1.ColumnCount = 1
        Me.tlpNXDNparms_CH1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNXDNparms_CH1.Controls.Add(Me.lblNXDNparmsCH_1, 0, 0)
        Me.tlpNXDNparms_CH1.Controls.Add(Me.rtbRX_RAN_1, 0, 1)
        Me.tlpNXDNparms_CH1.Controls.Add(Me.rtbRX_Group_1, 0, 2)
        Me.tlpNXDNparms_CH1.Controls.Add(Me.cmbSQType_1, 0, 3)
        Me.tlpNXDNparms_CH1.Controls.Add(Me.rtbTX_RAN_1, 0, 4)
        Me.tlpNXDNparms_CH1.Controls.Add(Me.rtbDestID_1, 0, 5)
        Me.tlpNXDNparms_CH1.Controls.Add(Me.cmbTXCallType_1, 0, 6)
        Me.tlpNXDNparms_CH1.Location = New System.Drawing.Point(105, 44)
        Me.tlpNXDNparms_CH1.Name = "tlpNXDNparms_CH1"
        Me.tlpNXDNparms_CH1.RowCount = 7
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpNXDNparms_CH1.Size = New System.Drawing.Size(79, 260)
        Me.tlpNXDNparms_CH1.TabIndex = 106
        '
        'lblNXDNparmsCH_1
        '
        Me.lblNXDNparmsCH_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNXDNparmsCH_1.AutoSize = True
        Me.lblNXDNparmsCH_1.Location = New System.Drawing.Point(32, 10)
        Me.lblNXDNparmsCH_1.Name = "lblNXDNparmsCH_1"
        Me.lblNXDNparmsCH_1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblNXDNparmsCH_1.Size = New System.Drawing.Size(14, 17)
        Me.lblNXDNparmsCH_1.TabIndex = 0
        Me.lblNXDNparmsCH_1.Text = "1"
        '
        'rtbRX_RAN_1
        '
        Me.rtbRX_RAN_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_RAN_1.Location = New System.Drawing.Point(7, 45)
        Me.rtbRX_RAN_1.MaxLength = 2
        Me.rtbRX_RAN_1.Name = "rtbRX_RAN_1"
        Me.rtbRX_RAN_1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_RAN_1.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_RAN_1.TabIndex = 194
        Me.rtbRX_RAN_1.Tag = "I|0|63|"
        Me.rtbRX_RAN_1.Text = "0"
        '
        'rtbRX_Group_1
        '
        Me.rtbRX_Group_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRX_Group_1.Location = New System.Drawing.Point(7, 82)
        Me.rtbRX_Group_1.MaxLength = 5
        Me.rtbRX_Group_1.Name = "rtbRX_Group_1"
        Me.rtbRX_Group_1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRX_Group_1.Size = New System.Drawing.Size(64, 21)
        Me.rtbRX_Group_1.TabIndex = 201
        Me.rtbRX_Group_1.Tag = "I|1|65519|"
        Me.rtbRX_Group_1.Text = "1"
        '
        'cmbSQType_1
        '
        Me.cmbSQType_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbSQType_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSQType_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSQType_1.FormattingEnabled = True
        Me.cmbSQType_1.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType_1.Location = New System.Drawing.Point(4, 119)
        Me.cmbSQType_1.Name = "cmbSQType_1"
        Me.cmbSQType_1.Size = New System.Drawing.Size(71, 21)
        Me.cmbSQType_1.TabIndex = 203
        '
        'rtbTX_RAN_1
        '
        Me.rtbTX_RAN_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTX_RAN_1.Location = New System.Drawing.Point(7, 156)
        Me.rtbTX_RAN_1.MaxLength = 2
        Me.rtbTX_RAN_1.Name = "rtbTX_RAN_1"
        Me.rtbTX_RAN_1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTX_RAN_1.Size = New System.Drawing.Size(64, 21)
        Me.rtbTX_RAN_1.TabIndex = 205
        Me.rtbTX_RAN_1.Tag = "I|0|63|"
        Me.rtbTX_RAN_1.Text = "0"
        '
        'rtbDestID_1
        '
        Me.rtbDestID_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbDestID_1.Location = New System.Drawing.Point(7, 193)
        Me.rtbDestID_1.MaxLength = 5
        Me.rtbDestID_1.Name = "rtbDestID_1"
        Me.rtbDestID_1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID_1.Size = New System.Drawing.Size(64, 21)
        Me.rtbDestID_1.TabIndex = 208
        Me.rtbDestID_1.Tag = "I|1|65519|"
        Me.rtbDestID_1.Text = "1"
        '
        'cmbTXCallType_1
        '
        Me.cmbTXCallType_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTXCallType_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXCallType_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTXCallType_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTXCallType_1.FormattingEnabled = True
        Me.cmbTXCallType_1.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbTXCallType_1.Location = New System.Drawing.Point(4, 230)
        Me.cmbTXCallType_1.Name = "cmbTXCallType_1"
        Me.cmbTXCallType_1.Size = New System.Drawing.Size(71, 21)
        Me.cmbTXCallType_1.TabIndex = 211
        '
        'tlpNXDNparms
        '
        Me.tlpNXDNparms.AutoSize = True
        Me.tlpNXDNparms.BackColor = System.Drawing.Color.Transparent
        Me.tlpNXDNparms.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpNXDNparms.ColumnCount = 1
        Me.tlpNXDNparms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpNXDNparms.Controls.Add(Me.lblTXCallType, 0, 6)
        Me.tlpNXDNparms.Controls.Add(Me.lblDestID, 0, 5)
        Me.tlpNXDNparms.Controls.Add(Me.lblNXDNparmsCH, 0, 0)
        Me.tlpNXDNparms.Controls.Add(Me.lblRX_RAN, 0, 1)
        Me.tlpNXDNparms.Controls.Add(Me.lblRX_Group, 0, 2)
        Me.tlpNXDNparms.Controls.Add(Me.lblSQType, 0, 3)
        Me.tlpNXDNparms.Controls.Add(Me.lblTX_RAN, 0, 4)
        Me.tlpNXDNparms.Location = New System.Drawing.Point(7, 44)
        Me.tlpNXDNparms.Name = "tlpNXDNparms"
        Me.tlpNXDNparms.RowCount = 7
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.89961!))
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpNXDNparms.Size = New System.Drawing.Size(99, 260)
        Me.tlpNXDNparms.TabIndex = 105
        Me.tlpNXDNparms.Tag = "D|0|10000|"
        '
        'lblTXCallType
        '
        Me.lblTXCallType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXCallType.AutoSize = True
        Me.lblTXCallType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXCallType.Location = New System.Drawing.Point(4, 233)
        Me.lblTXCallType.Name = "lblTXCallType"
        Me.lblTXCallType.Size = New System.Drawing.Size(57, 15)
        Me.lblTXCallType.TabIndex = 210
        Me.lblTXCallType.Text = "Call Type"
        '
        'lblDestID
        '
        Me.lblDestID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDestID.AutoSize = True
        Me.lblDestID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestID.Location = New System.Drawing.Point(4, 195)
        Me.lblDestID.Name = "lblDestID"
        Me.lblDestID.Size = New System.Drawing.Size(84, 15)
        Me.lblDestID.TabIndex = 207
        Me.lblDestID.Text = "Destination ID"
        '
        'lblNXDNparmsCH
        '
        Me.lblNXDNparmsCH.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNXDNparmsCH.AutoSize = True
        Me.lblNXDNparmsCH.Location = New System.Drawing.Point(4, 11)
        Me.lblNXDNparmsCH.Name = "lblNXDNparmsCH"
        Me.lblNXDNparmsCH.Size = New System.Drawing.Size(53, 15)
        Me.lblNXDNparmsCH.TabIndex = 0
        Me.lblNXDNparmsCH.Text = "Channel"
        '
        'lblRX_RAN
        '
        Me.lblRX_RAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRX_RAN.AutoSize = True
        Me.lblRX_RAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRX_RAN.Location = New System.Drawing.Point(4, 48)
        Me.lblRX_RAN.Name = "lblRX_RAN"
        Me.lblRX_RAN.Size = New System.Drawing.Size(52, 15)
        Me.lblRX_RAN.TabIndex = 185
        Me.lblRX_RAN.Text = "RX RAN"
        '
        'lblRX_Group
        '
        Me.lblRX_Group.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRX_Group.AutoSize = True
        Me.lblRX_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRX_Group.Location = New System.Drawing.Point(4, 85)
        Me.lblRX_Group.Name = "lblRX_Group"
        Me.lblRX_Group.Size = New System.Drawing.Size(76, 15)
        Me.lblRX_Group.TabIndex = 186
        Me.lblRX_Group.Text = "RX Group ID"
        '
        'lblSQType
        '
        Me.lblSQType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSQType.AutoSize = True
        Me.lblSQType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQType.Location = New System.Drawing.Point(4, 122)
        Me.lblSQType.Name = "lblSQType"
        Me.lblSQType.Size = New System.Drawing.Size(81, 15)
        Me.lblSQType.TabIndex = 187
        Me.lblSQType.Text = "Squelch Type"
        '
        'lblTX_RAN
        '
        Me.lblTX_RAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTX_RAN.AutoSize = True
        Me.lblTX_RAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTX_RAN.Location = New System.Drawing.Point(4, 159)
        Me.lblTX_RAN.Name = "lblTX_RAN"
        Me.lblTX_RAN.Size = New System.Drawing.Size(50, 15)
        Me.lblTX_RAN.TabIndex = 188
        Me.lblTX_RAN.Text = "TX RAN"
        Me.lblTX_RAN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGenUnitID
        '
        Me.lblGenUnitID.AutoSize = True
        Me.lblGenUnitID.Location = New System.Drawing.Point(6, 14)
        Me.lblGenUnitID.Name = "lblGenUnitID"
        Me.lblGenUnitID.Size = New System.Drawing.Size(122, 15)
        Me.lblGenUnitID.TabIndex = 65
        Me.lblGenUnitID.Text = "NXDN Unit ID (SUID)"
        '
        'tpEncryption
        '
        Me.tpEncryption.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tpEncryption.Controls.Add(Me.lblKeyTag)
        Me.tpEncryption.Controls.Add(Me.lblKeyReceive)
        Me.tpEncryption.Controls.Add(Me.rtbKeyTag)
        Me.tpEncryption.Controls.Add(Me.cmdZeroKeyData)
        Me.tpEncryption.Controls.Add(Me.dgvKeyData)
        Me.tpEncryption.Controls.Add(Me.cmbKeyReceive)
        Me.tpEncryption.Controls.Add(Me.cmdEntKeyData)
        Me.tpEncryption.Location = New System.Drawing.Point(4, 24)
        Me.tpEncryption.Name = "tpEncryption"
        Me.tpEncryption.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEncryption.Size = New System.Drawing.Size(759, 425)
        Me.tpEncryption.TabIndex = 11
        Me.tpEncryption.Text = "Encryption"
        '
        'lblKeyTag
        '
        Me.lblKeyTag.AutoSize = True
        Me.lblKeyTag.Location = New System.Drawing.Point(547, 60)
        Me.lblKeyTag.Name = "lblKeyTag"
        Me.lblKeyTag.Size = New System.Drawing.Size(51, 15)
        Me.lblKeyTag.TabIndex = 149
        Me.lblKeyTag.Text = "Key Tag"
        '
        'lblKeyReceive
        '
        Me.lblKeyReceive.AutoSize = True
        Me.lblKeyReceive.Location = New System.Drawing.Point(547, 21)
        Me.lblKeyReceive.Name = "lblKeyReceive"
        Me.lblKeyReceive.Size = New System.Drawing.Size(64, 15)
        Me.lblKeyReceive.TabIndex = 148
        Me.lblKeyReceive.Text = "Key Status"
        '
        'rtbKeyTag
        '
        Me.rtbKeyTag.AccessibleName = "Key Tag"
        Me.rtbKeyTag.Location = New System.Drawing.Point(631, 57)
        Me.rtbKeyTag.MaxLength = 10
        Me.rtbKeyTag.Name = "rtbKeyTag"
        Me.rtbKeyTag.Size = New System.Drawing.Size(121, 21)
        Me.rtbKeyTag.TabIndex = 147
        Me.rtbKeyTag.Tag = "D|0|4,294,967,295|"
        Me.rtbKeyTag.Text = ""
        '
        'cmdZeroKeyData
        '
        Me.cmdZeroKeyData.Location = New System.Drawing.Point(566, 365)
        Me.cmdZeroKeyData.Name = "cmdZeroKeyData"
        Me.cmdZeroKeyData.Size = New System.Drawing.Size(151, 31)
        Me.cmdZeroKeyData.TabIndex = 146
        Me.cmdZeroKeyData.Text = "Zero the Key Data"
        Me.cmdZeroKeyData.UseVisualStyleBackColor = True
        '
        'dgvKeyData
        '
        Me.dgvKeyData.AllowUserToAddRows = False
        Me.dgvKeyData.AllowUserToDeleteRows = False
        Me.dgvKeyData.AllowUserToResizeColumns = False
        Me.dgvKeyData.AllowUserToResizeRows = False
        Me.dgvKeyData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKeyData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvKeyDataKeyNumb, Me.dgvKeyDataKey, Me.dgvKeyDataKeyTag, Me.dgvcolKeyData})
        Me.dgvKeyData.Location = New System.Drawing.Point(3, 7)
        Me.dgvKeyData.Name = "dgvKeyData"
        Me.dgvKeyData.ReadOnly = True
        Me.dgvKeyData.RowHeadersVisible = False
        Me.dgvKeyData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvKeyData.Size = New System.Drawing.Size(538, 394)
        Me.dgvKeyData.TabIndex = 16
        '
        'dgvKeyDataKeyNumb
        '
        Me.dgvKeyDataKeyNumb.HeaderText = "Key Number"
        Me.dgvKeyDataKeyNumb.Name = "dgvKeyDataKeyNumb"
        Me.dgvKeyDataKeyNumb.ReadOnly = True
        Me.dgvKeyDataKeyNumb.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'dgvKeyDataKey
        '
        Me.dgvKeyDataKey.HeaderText = "Key Status"
        Me.dgvKeyDataKey.Name = "dgvKeyDataKey"
        Me.dgvKeyDataKey.ReadOnly = True
        Me.dgvKeyDataKey.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'dgvKeyDataKeyTag
        '
        Me.dgvKeyDataKeyTag.HeaderText = "Key Tag"
        Me.dgvKeyDataKeyTag.Name = "dgvKeyDataKeyTag"
        Me.dgvKeyDataKeyTag.ReadOnly = True
        Me.dgvKeyDataKeyTag.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'dgvcolKeyData
        '
        Me.dgvcolKeyData.HeaderText = "Key Data"
        Me.dgvcolKeyData.Name = "dgvcolKeyData"
        Me.dgvcolKeyData.ReadOnly = True
        Me.dgvcolKeyData.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'cmbKeyReceive
        '
        Me.cmbKeyReceive.FormattingEnabled = True
        Me.cmbKeyReceive.Items.AddRange(New Object() {"Active", "Inactive"})
        Me.cmbKeyReceive.Location = New System.Drawing.Point(631, 18)
        Me.cmbKeyReceive.Name = "cmbKeyReceive"
        Me.cmbKeyReceive.Size = New System.Drawing.Size(121, 23)
        Me.cmbKeyReceive.TabIndex = 15
        '
        'cmdEntKeyData
        '
        Me.cmdEntKeyData.Location = New System.Drawing.Point(566, 292)
        Me.cmdEntKeyData.Name = "cmdEntKeyData"
        Me.cmdEntKeyData.Size = New System.Drawing.Size(151, 31)
        Me.cmdEntKeyData.TabIndex = 13
        Me.cmdEntKeyData.Text = "Enter the Key Data"
        Me.cmdEntKeyData.UseVisualStyleBackColor = True
        '
        'tpAnalogOpt
        '
        Me.tpAnalogOpt.BackColor = System.Drawing.SystemColors.Control
        Me.tpAnalogOpt.Controls.Add(Me.pnlAnalogParam)
        Me.tpAnalogOpt.Controls.Add(Me.chkTxClearToTalkEnaCH2)
        Me.tpAnalogOpt.Controls.Add(Me.tlpAnalogparms_CH2)
        Me.tpAnalogOpt.Controls.Add(Me.chkTxClearToTalkEnaCH3)
        Me.tpAnalogOpt.Controls.Add(Me.tlpAnalogparms_CH1)
        Me.tpAnalogOpt.Controls.Add(Me.chkTxClearToTalkEnaCH4)
        Me.tpAnalogOpt.Controls.Add(Me.tlpAnalogparms)
        Me.tpAnalogOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAnalogOpt.Location = New System.Drawing.Point(4, 24)
        Me.tpAnalogOpt.Name = "tpAnalogOpt"
        Me.tpAnalogOpt.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAnalogOpt.Size = New System.Drawing.Size(759, 425)
        Me.tpAnalogOpt.TabIndex = 0
        Me.tpAnalogOpt.Text = "Analog Ch Options"
        '
        'pnlAnalogParam
        '
        Me.pnlAnalogParam.Controls.Add(Me.tlpAnalogparms_CH5)
        Me.pnlAnalogParam.Controls.Add(Me.tlpAnalogparms_CH6)
        Me.pnlAnalogParam.Controls.Add(Me.tlpAnalogparms_CH3)
        Me.pnlAnalogParam.Controls.Add(Me.tlpAnalogparms_CH8)
        Me.pnlAnalogParam.Controls.Add(Me.tlpAnalogparms_CH4)
        Me.pnlAnalogParam.Controls.Add(Me.tlpAnalogparms_CH7)
        Me.pnlAnalogParam.Location = New System.Drawing.Point(-3, 108)
        Me.pnlAnalogParam.Name = "pnlAnalogParam"
        Me.pnlAnalogParam.Size = New System.Drawing.Size(755, 255)
        Me.pnlAnalogParam.TabIndex = 184
        '
        'tlpAnalogparms_CH5
        '
        Me.tlpAnalogparms_CH5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpAnalogparms_CH5.ColumnCount = 9
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpAnalogparms_CH5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
    End Sub
End Class
