Partial Class frmMain
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.cmbRX_Tone_CH7.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH7.Location = New System.Drawing.Point(627, 7)
        Me.cmbRX_Tone_CH7.Name = "cmbRX_Tone_CH7"
        Me.cmbRX_Tone_CH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH7.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH7.TabIndex = 204
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH7, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chk300HzHPF_CH7
        '
        Me.chk300HzHPF_CH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chk300HzHPF_CH7.BackColor = System.Drawing.SystemColors.Control
        Me.chk300HzHPF_CH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk300HzHPF_CH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk300HzHPF_CH7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk300HzHPF_CH7.Location = New System.Drawing.Point(428, 9)
        Me.chk300HzHPF_CH7.Name = "chk300HzHPF_CH7"
        Me.chk300HzHPF_CH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk300HzHPF_CH7.Size = New System.Drawing.Size(15, 17)
        Me.chk300HzHPF_CH7.TabIndex = 189
        Me.ToolTip1.SetToolTip(Me.chk300HzHPF_CH7, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode " & _
        "on some radios.")
        Me.chk300HzHPF_CH7.UseVisualStyleBackColor = False
        '
        'cmbTX_Tone_CH7
        '
        Me.cmbTX_Tone_CH7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH7.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH7.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH7.Name = "cmbTX_Tone_CH7"
        Me.cmbTX_Tone_CH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH7.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH7.TabIndex = 205
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH7, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkTxClearToTalkEnaCH7
        '
        Me.chkTxClearToTalkEnaCH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkTxClearToTalkEnaCH7.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEnaCH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEnaCH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxClearToTalkEnaCH7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEnaCH7.Location = New System.Drawing.Point(126, 9)
        Me.chkTxClearToTalkEnaCH7.Name = "chkTxClearToTalkEnaCH7"
        Me.chkTxClearToTalkEnaCH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEnaCH7.Size = New System.Drawing.Size(17, 17)
        Me.chkTxClearToTalkEnaCH7.TabIndex = 165
        Me.ToolTip1.SetToolTip(Me.chkTxClearToTalkEnaCH7, "With this box checked, the radio will emit a beep when the transmitter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is first activated" & _
        " to indicate that it is ready for broadcast." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkTxClearToTalkEnaCH7.UseVisualStyleBackColor = False
        '
        'chkQCDecodePolCH7
        '
        Me.chkQCDecodePolCH7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH7.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH7.Location = New System.Drawing.Point(345, 9)
        Me.chkQCDecodePolCH7.Name = "chkQCDecodePolCH7"
        Me.chkQCDecodePolCH7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH7.Size = New System.Drawing.Size(16, 17)
        Me.chkQCDecodePolCH7.TabIndex = 183
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH7, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode " & _
        "on some radios.")
        Me.chkQCDecodePolCH7.UseVisualStyleBackColor = False
        '
        'cmbTX_Tone_CH3
        '
        Me.cmbTX_Tone_CH3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH3.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH3.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH3.Name = "cmbTX_Tone_CH3"
        Me.cmbTX_Tone_CH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH3.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH3.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH3, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cmbRX_Tone_CH3
        '
        Me.cmbRX_Tone_CH3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbRX_Tone_CH3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH3.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH3.Location = New System.Drawing.Point(669, 7)
        Me.cmbRX_Tone_CH3.Name = "cmbRX_Tone_CH3"
        Me.cmbRX_Tone_CH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH3.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH3.TabIndex = 193
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH3, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkQCDecodePolCH3
        '
        Me.chkQCDecodePolCH3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH3.AutoSize = True
        Me.chkQCDecodePolCH3.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH3.Location = New System.Drawing.Point(345, 11)
        Me.chkQCDecodePolCH3.Name = "chkQCDecodePolCH3"
        Me.chkQCDecodePolCH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH3.Size = New System.Drawing.Size(15, 14)
        Me.chkQCDecodePolCH3.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH3, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode " & _
        "on some radios.")
        Me.chkQCDecodePolCH3.UseVisualStyleBackColor = False
        '
        'chkQCEncodePolCH3
        '
        Me.chkQCEncodePolCH3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH3.AutoSize = True
        Me.chkQCEncodePolCH3.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH3.Location = New System.Drawing.Point(65, 11)
        Me.chkQCEncodePolCH3.Name = "chkQCEncodePolCH3"
        Me.chkQCEncodePolCH3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH3.Size = New System.Drawing.Size(15, 14)
        Me.chkQCEncodePolCH3.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH3, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode " & _
        "on some radios.")
        Me.chkQCEncodePolCH3.UseVisualStyleBackColor = False
        '
        'cmbTX_Tone_CH4
        '
        Me.cmbTX_Tone_CH4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH4.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH4.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH4.Name = "cmbTX_Tone_CH4"
        Me.cmbTX_Tone_CH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH4.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH4.TabIndex = 194
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH4, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkQCDecodePolCH4
        '
        Me.chkQCDecodePolCH4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH4.AutoSize = True
        Me.chkQCDecodePolCH4.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH4.Location = New System.Drawing.Point(345, 11)
        Me.chkQCDecodePolCH4.Name = "chkQCDecodePolCH4"
        Me.chkQCDecodePolCH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH4.Size = New System.Drawing.Size(15, 14)
        Me.chkQCDecodePolCH4.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH4, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode " & _
        "on some radios.")
        Me.chkQCDecodePolCH4.UseVisualStyleBackColor = False
        '
        'cmbRX_Tone_CH4
        '
        Me.cmbRX_Tone_CH4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbRX_Tone_CH4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH4.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH4.Location = New System.Drawing.Point(669, 7)
        Me.cmbRX_Tone_CH4.Name = "cmbRX_Tone_CH4"
        Me.cmbRX_Tone_CH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH4.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH4.TabIndex = 195
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH4, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkQCEncodePolCH4
        '
        Me.chkQCEncodePolCH4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH4.AutoSize = True
        Me.chkQCEncodePolCH4.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH4.Location = New System.Drawing.Point(65, 11)
        Me.chkQCEncodePolCH4.Name = "chkQCEncodePolCH4"
        Me.chkQCEncodePolCH4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH4.Size = New System.Drawing.Size(15, 14)
        Me.chkQCEncodePolCH4.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH4, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode " & _
        "on some radios.")
        Me.chkQCEncodePolCH4.UseVisualStyleBackColor = False
        '
        'cmbRX_Tone_CH2
        '
        Me.cmbRX_Tone_CH2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbRX_Tone_CH2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH2.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH2.Location = New System.Drawing.Point(669, 7)
        Me.cmbRX_Tone_CH2.Name = "cmbRX_Tone_CH2"
        Me.cmbRX_Tone_CH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH2.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH2.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH2, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. They help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cmbTX_Tone_CH2
        '
        Me.cmbTX_Tone_CH2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH2.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH2.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH2.Name = "cmbTX_Tone_CH2"
        Me.cmbTX_Tone_CH2.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub
End Class
