Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmbTX_Tone_CH2.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH2.TabIndex = 191
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH2, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. Th" & _
                "ey help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkQCDecodePolCH2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH2.AutoSize = True
        Me.chkQCDecodePolCH2.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH2.Location = New System.Drawing.Point(345, 11)
        Me.chkQCDecodePolCH2.Name = "chkQCDecodePolCH2"
        Me.chkQCDecodePolCH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH2.Size = New System.Drawing.Size(15, 14)
        Me.chkQCDecodePolCH2.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH2, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode on s" & _
                "ome radios.")
        Me.chkQCDecodePolCH2.UseVisualStyleBackColor = False
        Me.chkQCEncodePolCH2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH2.AutoSize = True
        Me.chkQCEncodePolCH2.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH2.Location = New System.Drawing.Point(65, 11)
        Me.chkQCEncodePolCH2.Name = "chkQCEncodePolCH2"
        Me.chkQCEncodePolCH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH2.Size = New System.Drawing.Size(15, 14)
        Me.chkQCEncodePolCH2.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH2, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode on s" & _
                "ome radios.")
        Me.chkQCEncodePolCH2.UseVisualStyleBackColor = False
        Me.cmbRX_Tone_CH1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbRX_Tone_CH1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRX_Tone_CH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRX_Tone_CH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_Tone_CH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRX_Tone_CH1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRX_Tone_CH1.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRX_Tone_CH1.Location = New System.Drawing.Point(669, 7)
        Me.cmbRX_Tone_CH1.Name = "cmbRX_Tone_CH1"
        Me.cmbRX_Tone_CH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRX_Tone_CH1.Size = New System.Drawing.Size(88, 21)
        Me.cmbRX_Tone_CH1.TabIndex = 191
        Me.ToolTip1.SetToolTip(Me.cmbRX_Tone_CH1, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. Th" & _
                "ey help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cmbTX_Tone_CH1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTX_Tone_CH1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTX_Tone_CH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTX_Tone_CH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_Tone_CH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTX_Tone_CH1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTX_Tone_CH1.Items.AddRange(New Object() {"00/44 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44/00 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTX_Tone_CH1.Location = New System.Drawing.Point(526, 7)
        Me.cmbTX_Tone_CH1.Name = "cmbTX_Tone_CH1"
        Me.cmbTX_Tone_CH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTX_Tone_CH1.Size = New System.Drawing.Size(88, 21)
        Me.cmbTX_Tone_CH1.TabIndex = 190
        Me.ToolTip1.SetToolTip(Me.cmbTX_Tone_CH1, "Select the CTCSS tone or DQC code for transmit. These are privacy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "codes. Th" & _
                "ey help screen out unwanted channel chatter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkQCEncodePolCH1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCEncodePolCH1.AutoSize = True
        Me.chkQCEncodePolCH1.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePolCH1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkQCEncodePolCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePolCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCEncodePolCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePolCH1.Location = New System.Drawing.Point(65, 11)
        Me.chkQCEncodePolCH1.Name = "chkQCEncodePolCH1"
        Me.chkQCEncodePolCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePolCH1.Size = New System.Drawing.Size(15, 14)
        Me.chkQCEncodePolCH1.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.chkQCEncodePolCH1, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode on s" & _
                "ome radios.")
        Me.chkQCEncodePolCH1.UseVisualStyleBackColor = False
        Me.chkQCDecodePolCH1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkQCDecodePolCH1.AutoSize = True
        Me.chkQCDecodePolCH1.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePolCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePolCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQCDecodePolCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePolCH1.Location = New System.Drawing.Point(345, 11)
        Me.chkQCDecodePolCH1.Name = "chkQCDecodePolCH1"
        Me.chkQCDecodePolCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePolCH1.Size = New System.Drawing.Size(15, 14)
        Me.chkQCDecodePolCH1.TabIndex = 116
        Me.ToolTip1.SetToolTip(Me.chkQCDecodePolCH1, "Polarity inversion may be needed for transmitted signal to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "properly decode on s" & _
                "ome radios.")
        Me.chkQCDecodePolCH1.UseVisualStyleBackColor = False
        'MenuStrip1
        Me.MenuStrip1.AllowDrop = True
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.RadioToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(782, 24)
        Me.MenuStrip1.TabIndex = 70
        Me.MenuStrip1.Text = "MenuStrip1"
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFile, Me.Open4Disp, Me.SaveFile, Me.divider, Me.PageSetup, Me.PrintPreview, Me.Print, Me.divider1, Me.Quit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        Me.FileToolStripMenuItem.ToolTipText = "To test CTS line radio must be on NXDN channel."
        'OpenFile
        Me.OpenFile.Name = "OpenFile"
        Me.OpenFile.Size = New System.Drawing.Size(173, 22)
        Me.OpenFile.Text = "&Restore EE from File"
        'Open4Disp
        Me.Open4Disp.Name = "Open4Disp"
        Me.Open4Disp.Size = New System.Drawing.Size(173, 22)
        Me.Open4Disp.Text = "&Open for Display File"
        Me.Open4Disp.Visible = False
        'SaveFile
        Me.SaveFile.Name = "SaveFile"
        Me.SaveFile.Size = New System.Drawing.Size(173, 22)
        Me.SaveFile.Text = "&Save EE to File"
        'divider
        Me.divider.Name = "divider"
        Me.divider.Size = New System.Drawing.Size(170, 6)
        'PageSetup
        Me.PageSetup.Name = "PageSetup"
        Me.PageSetup.Size = New System.Drawing.Size(173, 22)
        Me.PageSetup.Text = "P&age Setup"
        Me.PageSetup.Visible = False
        'PrintPreview
        Me.PrintPreview.Name = "PrintPreview"
        Me.PrintPreview.Size = New System.Drawing.Size(173, 22)
        Me.PrintPreview.Text = "Pr&int Preview"
        'Print
        Me.Print.Name = "Print"
        Me.Print.Size = New System.Drawing.Size(173, 22)
        Me.Print.Text = "&Print"
        'divider1
        Me.divider1.Name = "divider1"
        Me.divider1.Size = New System.Drawing.Size(170, 6)
        'Quit
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(173, 22)
        Me.Quit.Text = "&Quit"
        'RadioToolStripMenuItem
        Me.RadioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadRadioToolStripMenuItem, Me.ProgramRadioToolStripMenuItem, Me.ChangePassword, Me.ToolStripMenuItem3, Me.TerminalModeToolStripMenuItem, Me.UpgradeFirmwareToolStripMenuItem, Me.ToolStripSeparator2})
        Me.RadioToolStripMenuItem.Name = "RadioToolStripMenuItem"
        Me.RadioToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.RadioToolStripMenuItem.Text = "&Radio"
        'ReadRadioToolStripMenuItem
        Me.ReadRadioToolStripMenuItem.Name = "ReadRadioToolStripMenuItem"
        Me.ReadRadioToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ReadRadioToolStripMenuItem.Text = "&Read Radio"
        'ProgramRadioToolStripMenuItem
        Me.ProgramRadioToolStripMenuItem.Enabled = False
        Me.ProgramRadioToolStripMenuItem.Name = "ProgramRadioToolStripMenuItem"
        Me.ProgramRadioToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ProgramRadioToolStripMenuItem.Text = "&Program Radio"
        Me.ProgramRadioToolStripMenuItem.Visible = False
        'ChangePassword
        Me.ChangePassword.Enabled = False
        Me.ChangePassword.Name = "ChangePassword"
        Me.ChangePassword.Size = New System.Drawing.Size(162, 22)
        Me.ChangePassword.Text = "Change Password"
        Me.ChangePassword.Visible = False
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 6)
        'TerminalModeToolStripMenuItem
        Me.TerminalModeToolStripMenuItem.Name = "TerminalModeToolStripMenuItem"
        Me.TerminalModeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TerminalModeToolStripMenuItem.Text = "&Terminal Mode"
        'UpgradeFirmwareToolStripMenuItem
        Me.UpgradeFirmwareToolStripMenuItem.Name = "UpgradeFirmwareToolStripMenuItem"
        Me.UpgradeFirmwareToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UpgradeFirmwareToolStripMenuItem.Text = "&Upgrade Firmware"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(159, 6)
        Me.ToolStripSeparator2.Visible = False
        'EditToolStripMenuItem
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadioPersonalityToolStripMenuItem, Me.ProgramIDToolStripMenuItem, Me.SelcallMenuItem, Me.ToolStripMenuItem4, Me.PTuneRadioToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        Me.EditToolStripMenuItem.Visible = False
        'RadioPersonalityToolStripMenuItem
        Me.RadioPersonalityToolStripMenuItem.Enabled = False
        Me.RadioPersonalityToolStripMenuItem.Name = "RadioPersonalityToolStripMenuItem"
        Me.RadioPersonalityToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RadioPersonalityToolStripMenuItem.Text = "&Radio Personality"
        Me.RadioPersonalityToolStripMenuItem.Visible = False
        'ProgramIDToolStripMenuItem
        Me.ProgramIDToolStripMenuItem.Enabled = False
        Me.ProgramIDToolStripMenuItem.Name = "ProgramIDToolStripMenuItem"
        Me.ProgramIDToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ProgramIDToolStripMenuItem.Text = "&Program ID"
        'SelcallMenuItem
        Me.SelcallMenuItem.Enabled = False
        Me.SelcallMenuItem.Name = "SelcallMenuItem"
        Me.SelcallMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelcallMenuItem.Text = "&Selcall  Frequency Table"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(186, 6)
        'PTuneRadioToolStripMenuItem
        Me.PTuneRadioToolStripMenuItem.Enabled = False
        Me.PTuneRadioToolStripMenuItem.Name = "PTuneRadioToolStripMenuItem"
        Me.PTuneRadioToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PTuneRadioToolStripMenuItem.Text = "&Tune Radio"
        'HelpToolStripMenuItem
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.ToolStripSeparator1, Me.ViewAboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.HelpToolStripMenuItem.Visible = False
        'ViewHelpToolStripMenuItem
        Me.ViewHelpToolStripMenuItem.Enabled = False
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ViewHelpToolStripMenuItem.Text = "&View Help"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(117, 6)
        'ViewAboutToolStripMenuItem
        Me.ViewAboutToolStripMenuItem.Name = "ViewAboutToolStripMenuItem"
        Me.ViewAboutToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ViewAboutToolStripMenuItem.Text = "&About"
        'SerialPort2
        Me.SerialPort2.BaudRate = 38400
        Me.SerialPort2.DtrEnable = True
        Me.SerialPort2.PortName = "COM3"
        'PrintDialog1
        Me.PrintDialog1.UseEXDialog = True
        'PrintPreviewDialog1
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        'pnlMain
        Me.pnlMain.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlMain.Controls.Add(Me.lblSN)
        Me.pnlMain.Controls.Add(Me.lblModel)
        Me.pnlMain.Controls.Add(Me.tcMain)
        Me.pnlMain.Location = New System.Drawing.Point(3, 3)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(772, 490)
        Me.pnlMain.TabIndex = 71
        'TableLayoutPanel1
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.cmdMonitor, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdCommitROM, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdReadRadio, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdTX_RX, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(347, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(419, 23)
        Me.TableLayoutPanel1.TabIndex = 102
        'cmdMonitor
        Me.cmdMonitor.AutoSize = True
        Me.cmdMonitor.Location = New System.Drawing.Point(86, 0)
        Me.cmdMonitor.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdMonitor.Name = "cmdMonitor"
        Me.cmdMonitor.Size = New System.Drawing.Size(84, 23)
        Me.cmdMonitor.TabIndex = 37
        Me.cmdMonitor.Text = "Monitor"
        Me.cmdMonitor.UseVisualStyleBackColor = True
        'cmdCommitROM
        Me.cmdCommitROM.AutoSize = True
        Me.cmdCommitROM.Location = New System.Drawing.Point(170, 0)
        Me.cmdCommitROM.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdCommitROM.Name = "cmdCommitROM"
        Me.cmdCommitROM.Size = New System.Drawing.Size(105, 23)
        Me.cmdCommitROM.TabIndex = 40
        Me.cmdCommitROM.Text = "Update Radio"
        Me.cmdCommitROM.UseVisualStyleBackColor = True
        'cmdReadRadio
        Me.cmdReadRadio.AutoSize = True
        Me.cmdReadRadio.Location = New System.Drawing.Point(275, 0)
        Me.cmdReadRadio.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdReadRadio.Name = "cmdReadRadio"
        Me.cmdReadRadio.Size = New System.Drawing.Size(144, 23)
        Me.cmdReadRadio.TabIndex = 38
        Me.cmdReadRadio.Text = "Read Radio"
        Me.cmdReadRadio.UseVisualStyleBackColor = True
        'cmdTX_RX
        Me.cmdTX_RX.AutoSize = True
        Me.cmdTX_RX.Location = New System.Drawing.Point(0, 0)
        Me.cmdTX_RX.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdTX_RX.Name = "cmdTX_RX"
        Me.cmdTX_RX.Size = New System.Drawing.Size(86, 23)
        Me.cmdTX_RX.TabIndex = 36
        Me.cmdTX_RX.Text = "Receiving"
        Me.cmdTX_RX.UseVisualStyleBackColor = True
        'lblSN
        Me.lblSN.AutoSize = True
        Me.lblSN.Location = New System.Drawing.Point(197, 19)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(82, 13)
        Me.lblSN.TabIndex = 72
        Me.lblSN.Text = "SN: 000000000"
        'lblModel
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(4, 19)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 71
        Me.lblModel.Text = "Model:"
        'tcMain
        Me.tcMain.Controls.Add(Me.tpFrequency)
        Me.tcMain.Controls.Add(Me.tpGeneral)
        Me.tcMain.Controls.Add(Me.tpNXDN)
        Me.tcMain.Controls.Add(Me.tpEncryption)
        Me.tcMain.Controls.Add(Me.tpAnalogOpt)
        Me.tcMain.Controls.Add(Me.tpAudio)
        Me.tcMain.Controls.Add(Me.tpAlignment)
        Me.tcMain.Controls.Add(Me.tpRadioUsg)
        Me.tcMain.Controls.Add(Me.tpSummary)
        Me.tcMain.Controls.Add(Me.tpDebug)
        Me.tcMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcMain.Location = New System.Drawing.Point(3, 34)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(767, 453)
        Me.tcMain.TabIndex = 69
        'tpFrequency
        Me.tpFrequency.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tpFrequency.Controls.Add(Me.tlpFrequency_1)
        Me.tpFrequency.Controls.Add(Me.tlpFrequency_2)
        Me.tpFrequency.Location = New System.Drawing.Point(4, 24)
        Me.tpFrequency.Name = "tpFrequency"
        Me.tpFrequency.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFrequency.Size = New System.Drawing.Size(759, 425)
        Me.tpFrequency.TabIndex = 10
        Me.tpFrequency.Text = "Frequency"
        'tlpFrequency_1
        Me.tlpFrequency_1.AutoSize = True
        Me.tlpFrequency_1.BackColor = System.Drawing.Color.Transparent
        Me.tlpFrequency_1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpFrequency_1.ColumnCount = 4
        Me.tlpFrequency_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_1.Controls.Add(Me.flpBandwidthCH1, 1, 1)
        Me.tlpFrequency_1.Controls.Add(Me.flpBandwidthCH2, 1, 2)
        Me.tlpFrequency_1.Controls.Add(Me.lblBandwidth, 1, 0)
        Me.tlpFrequency_1.Controls.Add(Me.lblFreqChan, 0, 0)
        Me.tlpFrequency_1.Controls.Add(Me.lblFreqChanNumb_1, 0, 1)
        Me.tlpFrequency_1.Controls.Add(Me.lblFreqChanNumb_2, 0, 2)
        Me.tlpFrequency_1.Controls.Add(Me.lblRX_Freq, 3, 0)
        Me.tlpFrequency_1.Controls.Add(Me.rtbRXFreq_1, 3, 1)
        Me.tlpFrequency_1.Controls.Add(Me.rtbRXFreq_2, 3, 2)
        Me.tlpFrequency_1.Controls.Add(Me.lblTX_Freq, 2, 0)
        Me.tlpFrequency_1.Controls.Add(Me.rtbTXFreq_1, 2, 1)
        Me.tlpFrequency_1.Controls.Add(Me.rtbTXFreq_2, 2, 2)
        Me.tlpFrequency_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpFrequency_1.Location = New System.Drawing.Point(5, 6)
        Me.tlpFrequency_1.Name = "tlpFrequency_1"
        Me.tlpFrequency_1.RowCount = 3
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpFrequency_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpFrequency_1.Size = New System.Drawing.Size(549, 105)
        Me.tlpFrequency_1.TabIndex = 144
        'flpBandwidthCH1
        Me.flpBandwidthCH1.AutoSize = True
        Me.flpBandwidthCH1.WrapContents = False
        Me.flpBandwidthCH1.Controls.Add(Me.rbNXDNbwSCH1)
        Me.flpBandwidthCH1.Controls.Add(Me.rbNXDNbwNCH1)
        Me.flpBandwidthCH1.Controls.Add(Me.rbANALOGCH1)
        Me.flpBandwidthCH1.Location = New System.Drawing.Point(60, 33)
        Me.flpBandwidthCH1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH1.Name = "flpBandwidthCH1"
        Me.flpBandwidthCH1.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH1.TabIndex = 148
        'rbNXDNbwSCH1
        Me.rbNXDNbwSCH1.AutoSize = True
        Me.rbNXDNbwSCH1.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH1.Name = "rbNXDNbwSCH1"
        Me.rbNXDNbwSCH1.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH1.TabIndex = 147
        Me.rbNXDNbwSCH1.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH1.UseVisualStyleBackColor = True
        'rbNXDNbwNCH1
        Me.rbNXDNbwNCH1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNXDNbwNCH1.AutoSize = True
        Me.rbNXDNbwNCH1.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH1.Name = "rbNXDNbwNCH1"
        Me.rbNXDNbwNCH1.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH1.TabIndex = 3
        Me.rbNXDNbwNCH1.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH1.UseVisualStyleBackColor = True
        'rbANALOGCH1
        Me.rbANALOGCH1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbANALOGCH1.AutoSize = True
        Me.rbANALOGCH1.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH1.Name = "rbANALOGCH1"
        Me.rbANALOGCH1.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH1.TabIndex = 147
        Me.rbANALOGCH1.Text = "Analog"
        Me.rbANALOGCH1.UseVisualStyleBackColor = True
        'flpBandwidthCH2
        Me.flpBandwidthCH2.AutoSize = True
        Me.flpBandwidthCH2.WrapContents = False
        Me.flpBandwidthCH2.Controls.Add(Me.rbNXDNbwSCH2)
        Me.flpBandwidthCH2.Controls.Add(Me.rbNXDNbwNCH2)
        Me.flpBandwidthCH2.Controls.Add(Me.rbANALOGCH2)
        Me.flpBandwidthCH2.Location = New System.Drawing.Point(60, 73)
        Me.flpBandwidthCH2.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH2.Name = "flpBandwidthCH2"
        Me.flpBandwidthCH2.Size = New System.Drawing.Size(293, 23)
        Me.flpBandwidthCH2.TabIndex = 145
        'rbNXDNbwSCH2
        Me.rbNXDNbwSCH2.AutoSize = True
        Me.rbNXDNbwSCH2.Location = New System.Drawing.Point(3, 3)
        Me.rbNXDNbwSCH2.Name = "rbNXDNbwSCH2"
        Me.rbNXDNbwSCH2.Size = New System.Drawing.Size(124, 17)
        Me.rbNXDNbwSCH2.TabIndex = 148
        Me.rbNXDNbwSCH2.Text = "NXDN Super Narrow"
        Me.rbNXDNbwSCH2.UseVisualStyleBackColor = True
        'rbNXDNbwNCH2
        Me.rbNXDNbwNCH2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbNXDNbwNCH2.AutoSize = True
        Me.rbNXDNbwNCH2.Location = New System.Drawing.Point(133, 3)
        Me.rbNXDNbwNCH2.Name = "rbNXDNbwNCH2"
        Me.rbNXDNbwNCH2.Size = New System.Drawing.Size(93, 17)
        Me.rbNXDNbwNCH2.TabIndex = 3
        Me.rbNXDNbwNCH2.Text = "NXDN Narrow"
        Me.rbNXDNbwNCH2.UseVisualStyleBackColor = True
        'rbANALOGCH2
        Me.rbANALOGCH2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbANALOGCH2.AutoSize = True
        Me.rbANALOGCH2.Location = New System.Drawing.Point(232, 3)
        Me.rbANALOGCH2.Name = "rbANALOGCH2"
        Me.rbANALOGCH2.Size = New System.Drawing.Size(58, 17)
        Me.rbANALOGCH2.TabIndex = 147
        Me.rbANALOGCH2.Text = "Analog"
        Me.rbANALOGCH2.UseVisualStyleBackColor = True
        'lblBandwidth
        Me.lblBandwidth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBandwidth.AutoSize = True
        Me.lblBandwidth.Location = New System.Drawing.Point(60, 6)
        Me.lblBandwidth.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblBandwidth.Name = "lblBandwidth"
        Me.lblBandwidth.Size = New System.Drawing.Size(86, 13)
        Me.lblBandwidth.TabIndex = 148
        Me.lblBandwidth.Text = "NXDN or Analog"
        'lblFreqChan
        Me.lblFreqChan.AutoSize = True
        Me.lblFreqChan.Location = New System.Drawing.Point(4, 3)
        Me.lblFreqChan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 5)
        Me.lblFreqChan.Name = "lblFreqChan"
        Me.lblFreqChan.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblFreqChan.Size = New System.Drawing.Size(49, 15)
        Me.lblFreqChan.TabIndex = 0
        Me.lblFreqChan.Text = " Channel"
        Me.lblFreqChan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblFreqChanNumb_1
        Me.lblFreqChanNumb_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_1.AutoSize = True
        Me.lblFreqChanNumb_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_1.Location = New System.Drawing.Point(4, 38)
        Me.lblFreqChanNumb_1.Name = "lblFreqChanNumb_1"
        Me.lblFreqChanNumb_1.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_1.TabIndex = 140
        Me.lblFreqChanNumb_1.Text = "1"
        Me.lblFreqChanNumb_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblFreqChanNumb_2
        Me.lblFreqChanNumb_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFreqChanNumb_2.AutoEllipsis = True
        Me.lblFreqChanNumb_2.AutoSize = True
        Me.lblFreqChanNumb_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqChanNumb_2.Location = New System.Drawing.Point(4, 78)
        Me.lblFreqChanNumb_2.Name = "lblFreqChanNumb_2"
        Me.lblFreqChanNumb_2.Size = New System.Drawing.Size(49, 13)
        Me.lblFreqChanNumb_2.TabIndex = 139
        Me.lblFreqChanNumb_2.Text = "2"
        Me.lblFreqChanNumb_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblRX_Freq
        Me.lblRX_Freq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRX_Freq.AutoSize = True
        Me.lblRX_Freq.Location = New System.Drawing.Point(452, 6)
        Me.lblRX_Freq.Name = "lblRX_Freq"
        Me.lblRX_Freq.Size = New System.Drawing.Size(75, 13)
        Me.lblRX_Freq.TabIndex = 102
        Me.lblRX_Freq.Text = "RX Frequency"
        'rtbRXFreq_1
        Me.rtbRXFreq_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_1.Location = New System.Drawing.Point(456, 35)
        Me.rtbRXFreq_1.MaxLength = 10
        Me.rtbRXFreq_1.Name = "rtbRXFreq_1"
        Me.rtbRXFreq_1.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_1.TabIndex = 146
        Me.rtbRXFreq_1.Text = ""
        'rtbRXFreq_2
        Me.rtbRXFreq_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_2.Location = New System.Drawing.Point(456, 75)
        Me.rtbRXFreq_2.MaxLength = 10
        Me.rtbRXFreq_2.Name = "rtbRXFreq_2"
        Me.rtbRXFreq_2.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_2.TabIndex = 156
        Me.rtbRXFreq_2.Text = ""
        'lblTX_Freq
        Me.lblTX_Freq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTX_Freq.AutoSize = True
        Me.lblTX_Freq.Location = New System.Drawing.Point(360, 6)
        Me.lblTX_Freq.Name = "lblTX_Freq"
        Me.lblTX_Freq.Size = New System.Drawing.Size(74, 13)
        Me.lblTX_Freq.TabIndex = 101
        Me.lblTX_Freq.Text = "TX Frequency"
        Me.lblTX_Freq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rtbTXFreq_1
        Me.rtbTXFreq_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_1.Location = New System.Drawing.Point(360, 35)
        Me.rtbTXFreq_1.MaxLength = 10
        Me.rtbTXFreq_1.Name = "rtbTXFreq_1"
        Me.rtbTXFreq_1.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_1.TabIndex = 145
        Me.rtbTXFreq_1.Tag = ""
        Me.rtbTXFreq_1.Text = ""
        'rtbTXFreq_2
        Me.rtbTXFreq_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXFreq_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_2.Location = New System.Drawing.Point(360, 75)
        Me.rtbTXFreq_2.MaxLength = 10
        Me.rtbTXFreq_2.Name = "rtbTXFreq_2"
        Me.rtbTXFreq_2.Size = New System.Drawing.Size(85, 19)
        Me.rtbTXFreq_2.TabIndex = 149
        Me.rtbTXFreq_2.Tag = ""
        Me.rtbTXFreq_2.Text = ""
        'tlpFrequency_2
        Me.tlpFrequency_2.AutoSize = True
        Me.tlpFrequency_2.BackColor = System.Drawing.Color.Transparent
        Me.tlpFrequency_2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpFrequency_2.ColumnCount = 4
        Me.tlpFrequency_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpFrequency_2.Controls.Add(Me.rtbRXFreq_8, 3, 6)
        Me.tlpFrequency_2.Controls.Add(Me.flpBandwidthCH8, 1, 6)
        Me.tlpFrequency_2.Controls.Add(Me.lblFreqChanNumb_7, 0, 5)
        Me.tlpFrequency_2.Controls.Add(Me.rtbRXFreq_7, 3, 5)
        Me.tlpFrequency_2.Controls.Add(Me.rtbTXFreq_8, 2, 6)
        Me.tlpFrequency_2.Controls.Add(Me.rtbRXFreq_6, 3, 4)
        Me.tlpFrequency_2.Controls.Add(Me.flpBandwidthCH7, 1, 5)
        Me.tlpFrequency_2.Controls.Add(Me.rtbRXFreq_5, 3, 3)
        Me.tlpFrequency_2.Controls.Add(Me.rtbTXFreq_7, 2, 5)
        Me.tlpFrequency_2.Controls.Add(Me.flpBandwidthCH6, 1, 4)
        Me.tlpFrequency_2.Controls.Add(Me.flpBandwidthCH5, 1, 3)
        Me.tlpFrequency_2.Controls.Add(Me.rtbTXFreq_6, 2, 4)
        Me.tlpFrequency_2.Controls.Add(Me.rtbTXFreq_5, 2, 3)
        Me.tlpFrequency_2.Controls.Add(Me.lblFreqChanNumb_8, 0, 6)
        Me.tlpFrequency_2.Controls.Add(Me.Label7, 1, 0)
        Me.tlpFrequency_2.Controls.Add(Me.flpBandwidthCH4, 1, 2)
        Me.tlpFrequency_2.Controls.Add(Me.lblFreqChanNumb_6, 0, 4)
        Me.tlpFrequency_2.Controls.Add(Me.rtbRXFreq_3, 3, 1)
        Me.tlpFrequency_2.Controls.Add(Me.rtbRXFreq_4, 3, 2)
        Me.tlpFrequency_2.Controls.Add(Me.Label8, 0, 0)
        Me.tlpFrequency_2.Controls.Add(Me.flpBandwidthCH3, 1, 1)
        Me.tlpFrequency_2.Controls.Add(Me.Label14, 3, 0)
        Me.tlpFrequency_2.Controls.Add(Me.Label15, 2, 0)
        Me.tlpFrequency_2.Controls.Add(Me.rtbTXFreq_3, 2, 1)
        Me.tlpFrequency_2.Controls.Add(Me.rtbTXFreq_4, 2, 2)
        Me.tlpFrequency_2.Controls.Add(Me.lblFreqChanNumb_3, 0, 1)
        Me.tlpFrequency_2.Controls.Add(Me.lblFreqChanNumb_4, 0, 2)
        Me.tlpFrequency_2.Controls.Add(Me.lblFreqChanNumb_5, 0, 3)
        Me.tlpFrequency_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpFrequency_2.Location = New System.Drawing.Point(5, 117)
        Me.tlpFrequency_2.Name = "tlpFrequency_2"
        Me.tlpFrequency_2.RowCount = 7
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFrequency_2.Size = New System.Drawing.Size(549, 265)
        Me.tlpFrequency_2.TabIndex = 145
        'rtbRXFreq_8
        Me.rtbRXFreq_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbRXFreq_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_8.Location = New System.Drawing.Point(456, 235)
        Me.rtbRXFreq_8.MaxLength = 10
        Me.rtbRXFreq_8.Name = "rtbRXFreq_8"
        Me.rtbRXFreq_8.Size = New System.Drawing.Size(85, 19)
        Me.rtbRXFreq_8.TabIndex = 162
        Me.rtbRXFreq_8.Text = ""
        'flpBandwidthCH8
        Me.flpBandwidthCH8.AutoSize = True
        Me.flpBandwidthCH8.WrapContents = False
        Me.flpBandwidthCH8.Controls.Add(Me.rbNXDNbwSCH8)
        Me.flpBandwidthCH8.Controls.Add(Me.rbNXDNbwNCH8)
        Me.flpBandwidthCH8.Controls.Add(Me.rbANALOGCH8)
        Me.flpBandwidthCH8.Location = New System.Drawing.Point(60, 233)
        Me.flpBandwidthCH8.Margin = New System.Windows.Forms.Padding(3, 8, 3, 8)
        Me.flpBandwidthCH8.Name = "flpBandwidthCH8"
        Me.flpBandwidthCH8.Size = New System.Drawing.Size(293, 23)
    End Sub

End Class
