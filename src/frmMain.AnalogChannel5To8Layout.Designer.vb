Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'chkBCLTxInhibitCH5
        '
        Me.chkBCLTxInhibitCH5.Location = New System.Drawing.Point(123, 78)
        Me.chkBCLTxInhibitCH5.Name = "chkBCLTxInhibitCH5"
        Me.chkBCLTxInhibitCH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBCLTxInhibitCH5.Size = New System.Drawing.Size(15, 14)
        Me.chkBCLTxInhibitCH5.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.chkBCLTxInhibitCH5, "With this box checked, the radio is unable to transmit on the channel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when a signal is present o" &
                "n the receiver.")
        Me.chkBCLTxInhibitCH5.UseVisualStyleBackColor = False
        '
        'chkBCLTxInhibitCH6
        '
        Me.chkBCLTxInhibitCH6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBCLTxInhibitCH6.BackColor = System.Drawing.SystemColors.Control
        Me.chkBCLTxInhibitCH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBCLTxInhibitCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBCLTxInhibitCH6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBCLTxInhibitCH6.Location = New System.Drawing.Point(175, 78)
        Me.chkBCLTxInhibitCH6.Name = "chkBCLTxInhibitCH6"
        Me.chkBCLTxInhibitCH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBCLTxInhibitCH6.Size = New System.Drawing.Size(14, 14)
        Me.chkBCLTxInhibitCH6.TabIndex = 174
        Me.ToolTip1.SetToolTip(Me.chkBCLTxInhibitCH6, "With this box checked, the radio is unable to transmit on the channel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when a signal is present o" &
                "n the receiver.")
        Me.chkBCLTxInhibitCH6.UseVisualStyleBackColor = False
        '
        'cmbTX_Tone_CH5
        '
        Me.cmbTX_Tone_CH5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH5.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH5.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH5.Name = "cmbTX_Tone_CH5"
        Me.cmbTX_Tone_CH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH5.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH5.TabIndex = 195
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH5, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out " &
                "unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cmbRX_Tone_CH5
        '
        Me.cmbRX_Tone_CH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbRX_Tone_CH5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH5.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH5.Location = New System.Drawing.Point(627, 7)
        Me.cmbRX_Tone_CH5.Name = "cmbRX_Tone_CH5"
        Me.cmbRX_Tone_CH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH5.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH5.TabIndex = 196
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH5, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out " &
                "unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkQCEncodePolCH5
        '
        Me.chkQCEncodePolCH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH5.AutoSize = True
        Me.chkQCEncodePolCH5.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH5.Location = New System.Drawing.Point(65, 11)
        Me.chkQCEncodePolCH5.Name = "chkQCEncodePolCH5"
        Me.chkQCEncodePolCH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH5.Size = New System.Drawing.Size(15, 14)
        Me.chkQCEncodePolCH5.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH5, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCEncodePolCH5.UseVisualStyleBackColor = False
        '
        'chkTxClearToTalkEnaCH5
        '
        Me.chkTxClearToTalkEnaCH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH5.AutoSize = True
        Me.chkTxClearToTalkEnaCH5.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH5.Location = New System.Drawing.Point(126, 11)
        Me.chkTxClearToTalkEnaCH5.Name = "chkTxClearToTalkEnaCH5"
        Me.chkTxClearToTalkEnaCH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH5.Size = New System.Drawing.Size(15, 14)
        Me.chkTxClearToTalkEnaCH5.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.chkTxClearToTalkEnaCH5, "With this box checked, the radio will emit a beep when the transmitter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is first activa" &
                "ted to indicate that it is ready for broadcast." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkTxClearToTalkEnaCH5.UseVisualStyleBackColor = False
        '
        'chkQCDecodePolCH5
        '
        Me.chkQCDecodePolCH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH5.AutoSize = True
        Me.chkQCDecodePolCH5.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH5.Location = New System.Drawing.Point(345, 11)
        Me.chkQCDecodePolCH5.Name = "chkQCDecodePolCH5"
        Me.chkQCDecodePolCH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH5.Size = New System.Drawing.Size(15, 14)
        Me.chkQCDecodePolCH5.TabIndex = 181
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH5, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCDecodePolCH5.UseVisualStyleBackColor = False
        '
        'chk300HzHPF_CH5
        '
        Me.chk300HzHPF_CH5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH5.AutoSize = True
        Me.chk300HzHPF_CH5.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH5.Location = New System.Drawing.Point(428, 11)
        Me.chk300HzHPF_CH5.Name = "chk300HzHPF_CH5"
        Me.chk300HzHPF_CH5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH5.Size = New System.Drawing.Size(15, 14)
        Me.chk300HzHPF_CH5.TabIndex = 187
        Me.ToolTip1.SetToolTip(Me.chk300HzHPF_CH5, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chk300HzHPF_CH5.UseVisualStyleBackColor = False
        '
        'cmbRX_Tone_CH6
        '
        Me.cmbRX_Tone_CH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbRX_Tone_CH6.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH6.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH6.Location = New System.Drawing.Point(627, 7)
        Me.cmbRX_Tone_CH6.Name = "cmbRX_Tone_CH6"
        Me.cmbRX_Tone_CH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH6.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH6.TabIndex = 198
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH6, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out " &
                "unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cmbTX_Tone_CH6
        '
        Me.cmbTX_Tone_CH6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH6.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH6.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH6.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH6.Name = "cmbTX_Tone_CH6"
        Me.cmbTX_Tone_CH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH6.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH6.TabIndex = 199
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH6, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out " &
                "unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chk300HzHPF_CH6
        '
        Me.chk300HzHPF_CH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH6.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH6.Location = New System.Drawing.Point(428, 9)
        Me.chk300HzHPF_CH6.Name = "chk300HzHPF_CH6"
        Me.chk300HzHPF_CH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH6.Size = New System.Drawing.Size(15, 17)
        Me.chk300HzHPF_CH6.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.chk300HzHPF_CH6, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chk300HzHPF_CH6.UseVisualStyleBackColor = False
        '
        'chkQCDecodePolCH6
        '
        Me.chkQCDecodePolCH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH6.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH6.Location = New System.Drawing.Point(345, 9)
        Me.chkQCDecodePolCH6.Name = "chkQCDecodePolCH6"
        Me.chkQCDecodePolCH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH6.Size = New System.Drawing.Size(16, 17)
        Me.chkQCDecodePolCH6.TabIndex = 182
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH6, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCDecodePolCH6.UseVisualStyleBackColor = False
        '
        'chkQCEncodePolCH6
        '
        Me.chkQCEncodePolCH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH6.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH6.Location = New System.Drawing.Point(65, 9)
        Me.chkQCEncodePolCH6.Name = "chkQCEncodePolCH6"
        Me.chkQCEncodePolCH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH6.Size = New System.Drawing.Size(15, 17)
        Me.chkQCEncodePolCH6.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH6, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCEncodePolCH6.UseVisualStyleBackColor = False
        '
        'chkTxClearToTalkEnaCH6
        '
        Me.chkTxClearToTalkEnaCH6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH6.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH6.Location = New System.Drawing.Point(126, 9)
        Me.chkTxClearToTalkEnaCH6.Name = "chkTxClearToTalkEnaCH6"
        Me.chkTxClearToTalkEnaCH6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH6.Size = New System.Drawing.Size(17, 17)
        Me.chkTxClearToTalkEnaCH6.TabIndex = 164
        Me.ToolTip1.SetToolTip(Me.chkTxClearToTalkEnaCH6, "With this box checked, the radio will emit a beep when the transmitter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is first activa" &
                "ted to indicate that it is ready for broadcast." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkTxClearToTalkEnaCH6.UseVisualStyleBackColor = False
        '
        'cmbTX_Tone_CH8
        '
        Me.cmbTX_Tone_CH8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH8.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH8.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH8.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH8.Name = "cmbTX_Tone_CH8"
        Me.cmbTX_Tone_CH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH8.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH8.TabIndex = 196
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH8, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out " &
                "unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cmbRX_Tone_CH8
        '
        Me.cmbRX_Tone_CH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbRX_Tone_CH8.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH8.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH8.Location = New System.Drawing.Point(627, 7)
        Me.cmbRX_Tone_CH8.Name = "cmbRX_Tone_CH8"
        Me.cmbRX_Tone_CH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH8.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH8.TabIndex = 197
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH8, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out " &
                "unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chk300HzHPF_CH8
        '
        Me.chk300HzHPF_CH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH8.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH8.Location = New System.Drawing.Point(428, 9)
        Me.chk300HzHPF_CH8.Name = "chk300HzHPF_CH8"
        Me.chk300HzHPF_CH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH8.Size = New System.Drawing.Size(15, 17)
        Me.chk300HzHPF_CH8.TabIndex = 190
        Me.ToolTip1.SetToolTip(Me.chk300HzHPF_CH8, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chk300HzHPF_CH8.UseVisualStyleBackColor = False
        '
        'chkQCDecodePolCH8
        '
        Me.chkQCDecodePolCH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH8.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH8.Location = New System.Drawing.Point(345, 9)
        Me.chkQCDecodePolCH8.Name = "chkQCDecodePolCH8"
        Me.chkQCDecodePolCH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH8.Size = New System.Drawing.Size(16, 17)
        Me.chkQCDecodePolCH8.TabIndex = 184
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH8, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCDecodePolCH8.UseVisualStyleBackColor = False
        '
        'chkTxClearToTalkEnaCH8
        '
        Me.chkTxClearToTalkEnaCH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH8.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH8.Location = New System.Drawing.Point(126, 9)
        Me.chkTxClearToTalkEnaCH8.Name = "chkTxClearToTalkEnaCH8"
        Me.chkTxClearToTalkEnaCH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH8.Size = New System.Drawing.Size(17, 17)
        Me.chkTxClearToTalkEnaCH8.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.chkTxClearToTalkEnaCH8, "With this box checked, the radio will emit a beep when the transmitter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is first activa" &
                "ted to indicate that it is ready for broadcast." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkTxClearToTalkEnaCH8.UseVisualStyleBackColor = False
        '
        'chkQCEncodePolCH8
        '
        Me.chkQCEncodePolCH8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH8.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH8.Location = New System.Drawing.Point(65, 9)
        Me.chkQCEncodePolCH8.Name = "chkQCEncodePolCH8"
        Me.chkQCEncodePolCH8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH8.Size = New System.Drawing.Size(15, 17)
        Me.chkQCEncodePolCH8.TabIndex = 160
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH8, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCEncodePolCH8.UseVisualStyleBackColor = False
        '
        'chkQCEncodePolCH7
        '
        Me.chkQCEncodePolCH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH7.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH7.Location = New System.Drawing.Point(65, 9)
        Me.chkQCEncodePolCH7.Name = "chkQCEncodePolCH7"
        Me.chkQCEncodePolCH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH7.Size = New System.Drawing.Size(15, 17)
        Me.chkQCEncodePolCH7.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH7, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly" &
                " decode on some radios.")
        Me.chkQCEncodePolCH7.UseVisualStyleBackColor = False
        '
        'cmbRX_Tone_CH7
        '
        Me.cmbRX_Tone_CH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbRX_Tone_CH7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH7.ForeColor = System.Drawing.SystemColors.WindowText
    End Sub

End Class
