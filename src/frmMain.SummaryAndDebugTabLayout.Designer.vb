Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        '
        'lblTimeOver752
        '
        Me.lblTimeOver752.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimeOver752.AutoSize = True
        Me.lblTimeOver752.Location = New System.Drawing.Point(4, 147)
        Me.lblTimeOver752.Name = "lblTimeOver752"
        Me.lblTimeOver752.Size = New System.Drawing.Size(96, 15)
        Me.lblTimeOver752.TabIndex = 10
        Me.lblTimeOver752.Text = "Time Over 75° C"
        '
        'lblMaxTemp
        '
        Me.lblMaxTemp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblMaxTemp.AutoSize = True
        Me.lblMaxTemp.Location = New System.Drawing.Point(328, 91)
        Me.lblMaxTemp.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMaxTemp.Name = "lblMaxTemp"
        Me.lblMaxTemp.Size = New System.Drawing.Size(76, 15)
        Me.lblMaxTemp.TabIndex = 7
        Me.lblMaxTemp.Text = "lblMaxTemp"
        '
        'lblMinTemp2
        '
        Me.lblMinTemp2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMinTemp2.AutoSize = True
        Me.lblMinTemp2.Location = New System.Drawing.Point(4, 119)
        Me.lblMinTemp2.Name = "lblMinTemp2"
        Me.lblMinTemp2.Size = New System.Drawing.Size(134, 15)
        Me.lblMinTemp2.TabIndex = 8
        Me.lblMinTemp2.Text = "Minimum Temperature"
        '
        'lblRXSynthOOL
        '
        Me.lblRXSynthOOL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRXSynthOOL.AutoSize = True
        Me.lblRXSynthOOL.Location = New System.Drawing.Point(314, 231)
        Me.lblRXSynthOOL.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblRXSynthOOL.Name = "lblRXSynthOOL"
        Me.lblRXSynthOOL.Size = New System.Drawing.Size(90, 15)
        Me.lblRXSynthOOL.TabIndex = 17
        Me.lblRXSynthOOL.Text = "lvlRXSynthOOL"
        '
        'lblMaxTemp2
        '
        Me.lblMaxTemp2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaxTemp2.AutoSize = True
        Me.lblMaxTemp2.Location = New System.Drawing.Point(4, 91)
        Me.lblMaxTemp2.Name = "lblMaxTemp2"
        Me.lblMaxTemp2.Size = New System.Drawing.Size(137, 15)
        Me.lblMaxTemp2.TabIndex = 6
        Me.lblMaxTemp2.Text = "Maximum Temperature"
        '
        'lblMinTemp
        '
        Me.lblMinTemp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblMinTemp.AutoSize = True
        Me.lblMinTemp.Location = New System.Drawing.Point(331, 119)
        Me.lblMinTemp.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMinTemp.Name = "lblMinTemp"
        Me.lblMinTemp.Size = New System.Drawing.Size(73, 15)
        Me.lblMinTemp.TabIndex = 9
        Me.lblMinTemp.Text = "lblMinTemp"
        '
        'lblNumofPTTs2
        '
        Me.lblNumofPTTs2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNumofPTTs2.AutoSize = True
        Me.lblNumofPTTs2.Location = New System.Drawing.Point(4, 63)
        Me.lblNumofPTTs2.Name = "lblNumofPTTs2"
        Me.lblNumofPTTs2.Size = New System.Drawing.Size(98, 15)
        Me.lblNumofPTTs2.TabIndex = 4
        Me.lblNumofPTTs2.Text = "Number Of PTTs"
        '
        'lblTimeOver75
        '
        Me.lblTimeOver75.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimeOver75.AutoSize = True
        Me.lblTimeOver75.Location = New System.Drawing.Point(317, 147)
        Me.lblTimeOver75.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimeOver75.Name = "lblTimeOver75"
        Me.lblTimeOver75.Size = New System.Drawing.Size(87, 15)
        Me.lblTimeOver75.TabIndex = 11
        Me.lblTimeOver75.Text = "lblTimeOver75"
        '
        'lblTotal_TX_Time2
        '
        Me.lblTotal_TX_Time2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal_TX_Time2.AutoSize = True
        Me.lblTotal_TX_Time2.Location = New System.Drawing.Point(4, 35)
        Me.lblTotal_TX_Time2.Name = "lblTotal_TX_Time2"
        Me.lblTotal_TX_Time2.Size = New System.Drawing.Size(83, 15)
        Me.lblTotal_TX_Time2.TabIndex = 2
        Me.lblTotal_TX_Time2.Text = "Total TX Time"
        '
        'lblTOT_Act
        '
        Me.lblTOT_Act.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTOT_Act.AutoSize = True
        Me.lblTOT_Act.Location = New System.Drawing.Point(338, 203)
        Me.lblTOT_Act.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTOT_Act.Name = "lblTOT_Act"
        Me.lblTOT_Act.Size = New System.Drawing.Size(66, 15)
        Me.lblTOT_Act.TabIndex = 15
        Me.lblTOT_Act.Text = "lblTOT_Act"
        '
        'lblTimeOverFBTemp
        '
        Me.lblTimeOverFBTemp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimeOverFBTemp.AutoSize = True
        Me.lblTimeOverFBTemp.Location = New System.Drawing.Point(284, 175)
        Me.lblTimeOverFBTemp.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimeOverFBTemp.Name = "lblTimeOverFBTemp"
        Me.lblTimeOverFBTemp.Size = New System.Drawing.Size(120, 15)
        Me.lblTimeOverFBTemp.TabIndex = 13
        Me.lblTimeOverFBTemp.Text = "lblTimeOverFBTemp"
        '
        'lblTimesTurnOn2
        '
        Me.lblTimesTurnOn2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimesTurnOn2.AutoSize = True
        Me.lblTimesTurnOn2.Location = New System.Drawing.Point(11, 323)
        Me.lblTimesTurnOn2.Name = "lblTimesTurnOn2"
        Me.lblTimesTurnOn2.Size = New System.Drawing.Size(130, 15)
        Me.lblTimesTurnOn2.TabIndex = 20
        Me.lblTimesTurnOn2.Text = "Times Radio Turns On"
        Me.lblTimesTurnOn2.Visible = False
        '
        'lblTimesTurnOff
        '
        Me.lblTimesTurnOff.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimesTurnOff.AutoSize = True
        Me.lblTimesTurnOff.Location = New System.Drawing.Point(254, 350)
        Me.lblTimesTurnOff.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimesTurnOff.Name = "lblTimesTurnOff"
        Me.lblTimesTurnOff.Size = New System.Drawing.Size(94, 15)
        Me.lblTimesTurnOff.TabIndex = 23
        Me.lblTimesTurnOff.Text = "lblTimesTurnOff"
        Me.lblTimesTurnOff.Visible = False
        '
        'lblTimesTurnOn
        '
        Me.lblTimesTurnOn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimesTurnOn.AutoSize = True
        Me.lblTimesTurnOn.Location = New System.Drawing.Point(253, 323)
        Me.lblTimesTurnOn.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimesTurnOn.Name = "lblTimesTurnOn"
        Me.lblTimesTurnOn.Size = New System.Drawing.Size(95, 15)
        Me.lblTimesTurnOn.TabIndex = 21
        Me.lblTimesTurnOn.Text = "lblTimesTurnOn"
        Me.lblTimesTurnOn.Visible = False
        '
        'tpSummary
        '
        Me.tpSummary.BackColor = System.Drawing.SystemColors.Control
        Me.tpSummary.Controls.Add(Me.pnllSumBandFrerq)
        Me.tpSummary.Controls.Add(Me.gbSumRadioID)
        Me.tpSummary.Location = New System.Drawing.Point(4, 24)
        Me.tpSummary.Name = "tpSummary"
        Me.tpSummary.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.tpSummary.Size = New System.Drawing.Size(759, 425)
        Me.tpSummary.TabIndex = 3
        Me.tpSummary.Text = "Summary"
        '
        'pnllSumBandFrerq
        '
        Me.pnllSumBandFrerq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.pnllSumBandFrerq.Controls.Add(Me.TableLayoutPanel2)
        Me.pnllSumBandFrerq.Controls.Add(Me.lblSumBandFrerq)
        Me.pnllSumBandFrerq.Location = New System.Drawing.Point(7, 197)
        Me.pnllSumBandFrerq.Name = "pnllSumBandFrerq"
        Me.pnllSumBandFrerq.Size = New System.Drawing.Size(426, 217)
        Me.pnllSumBandFrerq.TabIndex = 191
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumLowBandEdge, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumUpperBandEdge, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFreqProgLim, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumLowBandEdge2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumUpperBandEdge2, 0, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(-2, 28)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(423, 65)
        Me.TableLayoutPanel2.TabIndex = 190
        '
        'lblSumLowBandEdge
        '
        Me.lblSumLowBandEdge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSumLowBandEdge.AutoSize = True
        Me.lblSumLowBandEdge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumLowBandEdge.Location = New System.Drawing.Point(192, 23)
        Me.lblSumLowBandEdge.Name = "lblSumLowBandEdge"
        Me.lblSumLowBandEdge.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumLowBandEdge.Size = New System.Drawing.Size(132, 19)
        Me.lblSumLowBandEdge.TabIndex = 195
        Me.lblSumLowBandEdge.Text = "lblSumLowBandEdge"
        '
        'lblSumUpperBandEdge
        '
        Me.lblSumUpperBandEdge.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumUpperBandEdge.AutoSize = True
        Me.lblSumUpperBandEdge.Location = New System.Drawing.Point(192, 46)
        Me.lblSumUpperBandEdge.Name = "lblSumUpperBandEdge"
        Me.lblSumUpperBandEdge.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumUpperBandEdge.Size = New System.Drawing.Size(143, 15)
        Me.lblSumUpperBandEdge.TabIndex = 194
        Me.lblSumUpperBandEdge.Text = "lblSumUpperBandEdge"
        '
        'lblFreqProgLim
        '
        Me.lblFreqProgLim.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFreqProgLim.AutoSize = True
        Me.lblFreqProgLim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqProgLim.Location = New System.Drawing.Point(5, 4)
        Me.lblFreqProgLim.Name = "lblFreqProgLim"
        Me.lblFreqProgLim.Size = New System.Drawing.Size(179, 15)
        Me.lblFreqProgLim.TabIndex = 50
        Me.lblFreqProgLim.Text = "Frequency Programming Limits"
        '
        'lblSumLowBandEdge2
        '
        Me.lblSumLowBandEdge2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumLowBandEdge2.AutoSize = True
        Me.lblSumLowBandEdge2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumLowBandEdge2.Location = New System.Drawing.Point(5, 25)
        Me.lblSumLowBandEdge2.Name = "lblSumLowBandEdge2"
        Me.lblSumLowBandEdge2.Size = New System.Drawing.Size(104, 15)
        Me.lblSumLowBandEdge2.TabIndex = 154
        Me.lblSumLowBandEdge2.Text = "Lower Band edge"
        '
        'lblSumUpperBandEdge2
        '
        Me.lblSumUpperBandEdge2.AutoSize = True
        Me.lblSumUpperBandEdge2.Location = New System.Drawing.Point(5, 44)
        Me.lblSumUpperBandEdge2.Name = "lblSumUpperBandEdge2"
        Me.lblSumUpperBandEdge2.Size = New System.Drawing.Size(104, 15)
        Me.lblSumUpperBandEdge2.TabIndex = 194
        Me.lblSumUpperBandEdge2.Text = "Upper Band edge"
        '
        'lblSumBandFrerq
        '
        Me.lblSumBandFrerq.AutoSize = True
        Me.lblSumBandFrerq.Location = New System.Drawing.Point(3, 10)
        Me.lblSumBandFrerq.Name = "lblSumBandFrerq"
        Me.lblSumBandFrerq.Size = New System.Drawing.Size(139, 15)
        Me.lblSumBandFrerq.TabIndex = 0
        Me.lblSumBandFrerq.Text = "Band Edge Frequencies"
        '
        'gbSumRadioID
        '
        Me.gbSumRadioID.Controls.Add(Me.TableLayoutPanel8)
        Me.gbSumRadioID.Location = New System.Drawing.Point(7, 6)
        Me.gbSumRadioID.Name = "gbSumRadioID"
        Me.gbSumRadioID.Size = New System.Drawing.Size(426, 181)
        Me.gbSumRadioID.TabIndex = 190
        Me.gbSumRadioID.TabStop = False
        Me.gbSumRadioID.Text = "Radio ID:"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lblSUM_DateLastProgrammed, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.lblDateLastProg1, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.lblFirmware, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblSUM_CustomerIDNum, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.lblSUM_DOM, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.lblSN2, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.lblModel2, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label57, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label85, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblDOM1, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label11, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.lblICID, 1, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.lblFCCID, 1, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.lblICID1, 0, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.lblFCCID1, 0, 6)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 16)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 8
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(423, 159)
        Me.TableLayoutPanel8.TabIndex = 189
        '
        'lblSUM_DateLastProgrammed
        '
        Me.lblSUM_DateLastProgrammed.AutoSize = True
        Me.lblSUM_DateLastProgrammed.Location = New System.Drawing.Point(160, 97)
        Me.lblSUM_DateLastProgrammed.Name = "lblSUM_DateLastProgrammed"
        Me.lblSUM_DateLastProgrammed.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_DateLastProgrammed.Size = New System.Drawing.Size(65, 15)
        Me.lblSUM_DateLastProgrammed.TabIndex = 192
        Me.lblSUM_DateLastProgrammed.Text = " XX/YY/ZZ"
        '
        'lblDateLastProg1
        '
        Me.lblDateLastProg1.AutoSize = True
        Me.lblDateLastProg1.Location = New System.Drawing.Point(5, 97)
        Me.lblDateLastProg1.Name = "lblDateLastProg1"
        Me.lblDateLastProg1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateLastProg1.Size = New System.Drawing.Size(141, 15)
        Me.lblDateLastProg1.TabIndex = 191
        Me.lblDateLastProg1.Text = "Last update (Mo/Day/Yr) "
        '
        'lblFirmware
        '
        Me.lblFirmware.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirmware.AutoSize = True
        Me.lblFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmware.Location = New System.Drawing.Point(160, 22)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblFirmware.Size = New System.Drawing.Size(108, 15)
        Me.lblFirmware.TabIndex = 195
        Me.lblFirmware.Text = "Firmware Version"
        '
        'lblSUM_CustomerIDNum
        '
        Me.lblSUM_CustomerIDNum.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSUM_CustomerIDNum.AutoSize = True
        Me.lblSUM_CustomerIDNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUM_CustomerIDNum.Location = New System.Drawing.Point(160, 60)
        Me.lblSUM_CustomerIDNum.Name = "lblSUM_CustomerIDNum"
        Me.lblSUM_CustomerIDNum.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_CustomerIDNum.Size = New System.Drawing.Size(80, 15)
        Me.lblSUM_CustomerIDNum.TabIndex = 194
        Me.lblSUM_CustomerIDNum.Text = "Customer ID"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 194
        Me.Label3.Text = "Customer ID"
        '
        'lblSUM_DOM
        '
        Me.lblSUM_DOM.AutoSize = True
        Me.lblSUM_DOM.Location = New System.Drawing.Point(160, 40)
        Me.lblSUM_DOM.Name = "lblSUM_DOM"
        Me.lblSUM_DOM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSUM_DOM.Size = New System.Drawing.Size(123, 15)
        Me.lblSUM_DOM.TabIndex = 194
        Me.lblSUM_DOM.Text = "Date of Manufacture"
        '
        'lblSN2
        '
        Me.lblSN2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSN2.AutoSize = True
        Me.lblSN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN2.Location = New System.Drawing.Point(160, 79)
        Me.lblSN2.Name = "lblSN2"
        Me.lblSN2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSN2.Size = New System.Drawing.Size(32, 15)
        Me.lblSN2.TabIndex = 75
        Me.lblSN2.Text = "S/N"
        '
        'lblModel2
        '
        Me.lblModel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblModel2.AutoSize = True
        Me.lblModel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel2.Location = New System.Drawing.Point(160, 3)
        Me.lblModel2.Name = "lblModel2"
        Me.lblModel2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblModel2.Size = New System.Drawing.Size(258, 15)
        Me.lblModel2.TabIndex = 49
        Me.lblModel2.Text = "Model:"
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(5, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(42, 15)
        Me.Label57.TabIndex = 50
        Me.Label57.Text = "Model"
        '
        'Label85
        '
        Me.Label85.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(5, 22)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(103, 15)
        Me.Label85.TabIndex = 154
        Me.Label85.Text = "Firmware Version"
        '
        'lblDOM1
        '
        Me.lblDOM1.AutoSize = True
        Me.lblDOM1.Location = New System.Drawing.Point(5, 40)
        Me.lblDOM1.Name = "lblDOM1"
        Me.lblDOM1.Size = New System.Drawing.Size(145, 15)
        Me.lblDOM1.TabIndex = 194
        Me.lblDOM1.Text = "Manufacture date (Wk/Yr)"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 15)
        Me.Label11.TabIndex = 194
        Me.Label11.Text = "Serial Number"
        '
        'lblICID
        '
        Me.lblICID.AutoSize = True
        Me.lblICID.Location = New System.Drawing.Point(160, 135)
        Me.lblICID.Name = "lblICID"
        Me.lblICID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblICID.Size = New System.Drawing.Size(38, 15)
        Me.lblICID.TabIndex = 196
        Me.lblICID.Text = "IC ID"
        '
        'lblFCCID
        '
        Me.lblFCCID.AutoSize = True
        Me.lblFCCID.Location = New System.Drawing.Point(160, 116)
        Me.lblFCCID.Name = "lblFCCID"
        Me.lblFCCID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblFCCID.Size = New System.Drawing.Size(50, 15)
        Me.lblFCCID.TabIndex = 195
        Me.lblFCCID.Text = " FCCID"
        '
        'lblICID1
        '
        Me.lblICID1.AutoSize = True
        Me.lblICID1.Location = New System.Drawing.Point(5, 135)
        Me.lblICID1.Name = "lblICID1"
        Me.lblICID1.Size = New System.Drawing.Size(33, 15)
        Me.lblICID1.TabIndex = 197
        Me.lblICID1.Text = "IC ID"
        '
        'lblFCCID1
        '
        Me.lblFCCID1.AutoSize = True
        Me.lblFCCID1.Location = New System.Drawing.Point(5, 116)
        Me.lblFCCID1.Name = "lblFCCID1"
        Me.lblFCCID1.Size = New System.Drawing.Size(45, 15)
        Me.lblFCCID1.TabIndex = 194
        Me.lblFCCID1.Text = "FCC ID"
        '
        'tpDebug
        '
        Me.tpDebug.BackColor = System.Drawing.SystemColors.Control
        Me.tpDebug.Controls.Add(Me.btnZeroIzeAll)
        Me.tpDebug.Controls.Add(Me.cmdTestCTS)
        Me.tpDebug.Controls.Add(Me.pnlProgAll)
        Me.tpDebug.Controls.Add(Me.gbDOM)
        Me.tpDebug.Controls.Add(Me.btnRecallBackUp)
        Me.tpDebug.Controls.Add(Me.btnSaveBackUp)
        Me.tpDebug.Controls.Add(Me.gbDOP)
        Me.tpDebug.Controls.Add(Me.cbCCmode)
        Me.tpDebug.Controls.Add(Me.btnTestS19)
        Me.tpDebug.Controls.Add(Me.GroupBox32)
        Me.tpDebug.Controls.Add(Me.GroupBox28)
        Me.tpDebug.Controls.Add(Me.GroupBox3)
        Me.tpDebug.Location = New System.Drawing.Point(4, 24)
        Me.tpDebug.Name = "tpDebug"
        Me.tpDebug.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDebug.Size = New System.Drawing.Size(759, 425)
        Me.tpDebug.TabIndex = 9
        Me.tpDebug.Text = "Debug"
        '
        'btnZeroIzeAll
        '
        Me.btnZeroIzeAll.Location = New System.Drawing.Point(343, 201)
        Me.btnZeroIzeAll.Name = "btnZeroIzeAll"
        Me.btnZeroIzeAll.Size = New System.Drawing.Size(144, 23)
        Me.btnZeroIzeAll.TabIndex = 161
        Me.btnZeroIzeAll.Text = "Zeroize All Keys"
        Me.btnZeroIzeAll.UseVisualStyleBackColor = True
        Me.btnZeroIzeAll.Visible = False
        '
        'cmdTestCTS
        '
        Me.cmdTestCTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTestCTS.Location = New System.Drawing.Point(562, 385)
        Me.cmdTestCTS.Name = "cmdTestCTS"
        Me.cmdTestCTS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdTestCTS.Size = New System.Drawing.Size(116, 32)
        Me.cmdTestCTS.TabIndex = 160
        Me.cmdTestCTS.Text = "Test CTS"
        Me.cmdTestCTS.UseVisualStyleBackColor = True
        '
        'pnlProgAll
        '
        Me.pnlProgAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProgAll.Controls.Add(Me.cmdProgAll)
        Me.pnlProgAll.Controls.Add(Me.Label20)
        Me.pnlProgAll.Location = New System.Drawing.Point(606, 125)
        Me.pnlProgAll.Name = "pnlProgAll"
        Me.pnlProgAll.Size = New System.Drawing.Size(140, 88)
        Me.pnlProgAll.TabIndex = 159
        '
        'cmdProgAll
        '
        Me.cmdProgAll.Location = New System.Drawing.Point(7, 15)
        Me.cmdProgAll.Name = "cmdProgAll"
        Me.cmdProgAll.Size = New System.Drawing.Size(99, 23)
        Me.cmdProgAll.TabIndex = 108
        Me.cmdProgAll.Text = "Program All"
        Me.cmdProgAll.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 15)
        Me.Label20.TabIndex = 107
        Me.Label20.Text = "Label20"
        '
        'gbDOM
        '
        Me.gbDOM.Controls.Add(Me.btnProgDateOfMan)
        Me.gbDOM.Controls.Add(Me.rtbWeek)
        Me.gbDOM.Controls.Add(Me.lblWeek)
        Me.gbDOM.Controls.Add(Me.lblYear)
        Me.gbDOM.Controls.Add(Me.rtbYear)
        Me.gbDOM.Location = New System.Drawing.Point(584, 13)
        Me.gbDOM.Name = "gbDOM"
        Me.gbDOM.Size = New System.Drawing.Size(169, 89)
        Me.gbDOM.TabIndex = 158
        Me.gbDOM.TabStop = False
        Me.gbDOM.Text = "Date of Manufacture"
        '
        'btnProgDateOfMan
        '
        Me.btnProgDateOfMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgDateOfMan.Location = New System.Drawing.Point(12, 55)
        Me.btnProgDateOfMan.Name = "btnProgDateOfMan"
        Me.btnProgDateOfMan.Size = New System.Drawing.Size(149, 27)
        Me.btnProgDateOfMan.TabIndex = 4
        Me.btnProgDateOfMan.Text = "Set Date of Manu."
        Me.btnProgDateOfMan.UseVisualStyleBackColor = True
        '
        'rtbWeek
        '
        Me.rtbWeek.Location = New System.Drawing.Point(125, 30)
        Me.rtbWeek.Name = "rtbWeek"
        Me.rtbWeek.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbWeek.Size = New System.Drawing.Size(34, 20)
        Me.rtbWeek.TabIndex = 3
        Me.rtbWeek.Text = ""
        '
        'lblWeek
        '
        Me.lblWeek.AutoSize = True
        Me.lblWeek.Location = New System.Drawing.Point(83, 32)
        Me.lblWeek.Name = "lblWeek"
        Me.lblWeek.Size = New System.Drawing.Size(38, 15)
        Me.lblWeek.TabIndex = 2
        Me.lblWeek.Text = "Week"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(4, 32)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(21, 15)
        Me.lblYear.TabIndex = 1
        Me.lblYear.Text = "Yr."
        '
        'rtbYear
        '
        Me.rtbYear.Location = New System.Drawing.Point(29, 30)
        Me.rtbYear.Name = "rtbYear"
        Me.rtbYear.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbYear.Size = New System.Drawing.Size(48, 20)
        Me.rtbYear.TabIndex = 0
        Me.rtbYear.Text = ""
        '
        'btnRecallBackUp
        '
        Me.btnRecallBackUp.Location = New System.Drawing.Point(437, 374)
        Me.btnRecallBackUp.Name = "btnRecallBackUp"
        Me.btnRecallBackUp.Size = New System.Drawing.Size(101, 26)
        Me.btnRecallBackUp.TabIndex = 157
        Me.btnRecallBackUp.Text = "Recall Backup"
        Me.btnRecallBackUp.UseVisualStyleBackColor = True
        '
        'btnSaveBackUp
        '
        Me.btnSaveBackUp.Location = New System.Drawing.Point(326, 373)
        Me.btnSaveBackUp.Name = "btnSaveBackUp"
        Me.btnSaveBackUp.Size = New System.Drawing.Size(97, 29)
        Me.btnSaveBackUp.TabIndex = 156
        Me.btnSaveBackUp.Text = "Save Backup"
        Me.btnSaveBackUp.UseVisualStyleBackColor = True
        '
        'gbDOP
        '
        Me.gbDOP.Controls.Add(Me.rtbDOPyear)
        Me.gbDOP.Controls.Add(Me.lblyear1)
        Me.gbDOP.Controls.Add(Me.rtbDOPday)
        Me.gbDOP.Controls.Add(Me.lblDay1)
        Me.gbDOP.Controls.Add(Me.rtbDOPmo)
        Me.gbDOP.Controls.Add(Me.lblMo1)
        Me.gbDOP.Controls.Add(Me.btnSetDOP)
        Me.gbDOP.Location = New System.Drawing.Point(324, 273)
        Me.gbDOP.Name = "gbDOP"
        Me.gbDOP.Size = New System.Drawing.Size(196, 89)
        Me.gbDOP.TabIndex = 155
        Me.gbDOP.TabStop = False
        Me.gbDOP.Text = "Date of Last programming"
        '
        'rtbDOPyear
        '
        Me.rtbDOPyear.Location = New System.Drawing.Point(145, 27)
        Me.rtbDOPyear.Name = "rtbDOPyear"
        Me.rtbDOPyear.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDOPyear.Size = New System.Drawing.Size(43, 18)
        Me.rtbDOPyear.TabIndex = 6
        Me.rtbDOPyear.Text = ""
        '
        'lblyear1
        '
        Me.lblyear1.AutoSize = True
        Me.lblyear1.Location = New System.Drawing.Point(123, 28)
        Me.lblyear1.Name = "lblyear1"
        Me.lblyear1.Size = New System.Drawing.Size(18, 15)
        Me.lblyear1.TabIndex = 5
        Me.lblyear1.Text = "Yr"
        '
        'rtbDOPday
        '
        Me.rtbDOPday.Location = New System.Drawing.Point(103, 25)
        Me.rtbDOPday.Name = "rtbDOPday"
        Me.rtbDOPday.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDOPday.Size = New System.Drawing.Size(21, 20)
        Me.rtbDOPday.TabIndex = 4
        Me.rtbDOPday.Text = ""
        '
        'lblDay1
        '
        Me.lblDay1.AutoSize = True
        Me.lblDay1.Location = New System.Drawing.Point(71, 28)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(28, 15)
        Me.lblDay1.TabIndex = 3
        Me.lblDay1.Text = "Day"
        '
        'rtbDOPmo
        '
        Me.rtbDOPmo.Location = New System.Drawing.Point(48, 26)
        Me.rtbDOPmo.Name = "rtbDOPmo"
        Me.rtbDOPmo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDOPmo.Size = New System.Drawing.Size(21, 20)
        Me.rtbDOPmo.TabIndex = 2
        Me.rtbDOPmo.Text = ""
        '
        'lblMo1
        '
        Me.lblMo1.AutoSize = True
        Me.lblMo1.Location = New System.Drawing.Point(7, 28)
        Me.lblMo1.Name = "lblMo1"
        Me.lblMo1.Size = New System.Drawing.Size(42, 15)
        Me.lblMo1.TabIndex = 1
        Me.lblMo1.Text = "Month"
        '
        'btnSetDOP
        '
        Me.btnSetDOP.Location = New System.Drawing.Point(18, 56)
        Me.btnSetDOP.Name = "btnSetDOP"
        Me.btnSetDOP.Size = New System.Drawing.Size(161, 27)
        Me.btnSetDOP.TabIndex = 0
        Me.btnSetDOP.Text = "Set Date of last Prog."
        Me.btnSetDOP.UseVisualStyleBackColor = True
        '
        'cbCCmode
        '
        Me.cbCCmode.AutoSize = True
        Me.cbCCmode.Location = New System.Drawing.Point(323, 243)
        Me.cbCCmode.Name = "cbCCmode"
        Me.cbCCmode.Size = New System.Drawing.Size(184, 19)
        Me.cbCCmode.TabIndex = 146
        Me.cbCCmode.Text = "Carbon Copy File && Repeater"
        Me.cbCCmode.UseVisualStyleBackColor = True
        Me.cbCCmode.Visible = False
        '
        'btnTestS19
        '
        Me.btnTestS19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestS19.Location = New System.Drawing.Point(562, 347)
        Me.btnTestS19.Name = "btnTestS19"
        Me.btnTestS19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnTestS19.Size = New System.Drawing.Size(116, 32)
        Me.btnTestS19.TabIndex = 137
        Me.btnTestS19.Text = "Debug S19 App files"
        Me.btnTestS19.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.GroupBox27)
        Me.GroupBox32.Controls.Add(Me.GroupBox29)
        Me.GroupBox32.Location = New System.Drawing.Point(13, 209)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(292, 202)
        Me.GroupBox32.TabIndex = 7
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Band Edge Frequencies"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.txtAFreqMid)
        Me.GroupBox27.Controls.Add(Me.lblAFreqMid)
        Me.GroupBox27.Controls.Add(Me.txtAFreqHigh)
        Me.GroupBox27.Controls.Add(Me.txtAFreqLow)
        Me.GroupBox27.Controls.Add(Me.lblAFreqHigh)
        Me.GroupBox27.Controls.Add(Me.lblAFreqLow)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 83)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(281, 104)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Auto-Align Frequencies"
        '
        'txtAFreqMid
        '
        Me.txtAFreqMid.Location = New System.Drawing.Point(192, 45)
        Me.txtAFreqMid.MaxLength = 3
        Me.txtAFreqMid.Multiline = True
        Me.txtAFreqMid.Name = "txtAFreqMid"
        Me.txtAFreqMid.Size = New System.Drawing.Size(83, 21)
        Me.txtAFreqMid.TabIndex = 9
        Me.txtAFreqMid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAFreqMid
        '
        Me.lblAFreqMid.AutoSize = True
        Me.lblAFreqMid.Location = New System.Drawing.Point(8, 48)
        Me.lblAFreqMid.Name = "lblAFreqMid"
        Me.lblAFreqMid.Size = New System.Drawing.Size(92, 15)
        Me.lblAFreqMid.TabIndex = 8
        Me.lblAFreqMid.Text = "Mid Band (460)"
        '
        'txtAFreqHigh
        '
        Me.txtAFreqHigh.Location = New System.Drawing.Point(192, 72)
        Me.txtAFreqHigh.MaxLength = 3
        Me.txtAFreqHigh.Multiline = True
        Me.txtAFreqHigh.Name = "txtAFreqHigh"
        Me.txtAFreqHigh.Size = New System.Drawing.Size(83, 21)
        Me.txtAFreqHigh.TabIndex = 7
        Me.txtAFreqHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAFreqLow
        '
        Me.txtAFreqLow.Location = New System.Drawing.Point(192, 17)
        Me.txtAFreqLow.MaxLength = 3
        Me.txtAFreqLow.Multiline = True
        Me.txtAFreqLow.Name = "txtAFreqLow"
        Me.txtAFreqLow.Size = New System.Drawing.Size(83, 21)
        Me.txtAFreqLow.TabIndex = 6
        Me.txtAFreqLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAFreqHigh
        '
        Me.lblAFreqHigh.AutoSize = True
        Me.lblAFreqHigh.Location = New System.Drawing.Point(8, 75)
        Me.lblAFreqHigh.Name = "lblAFreqHigh"
        Me.lblAFreqHigh.Size = New System.Drawing.Size(136, 15)
        Me.lblAFreqHigh.TabIndex = 2
        Me.lblAFreqHigh.Text = "Upper Band edge (470)"
        '
        'lblAFreqLow
        '
        Me.lblAFreqLow.AutoSize = True
        Me.lblAFreqLow.Location = New System.Drawing.Point(8, 20)
        Me.lblAFreqLow.Name = "lblAFreqLow"
        Me.lblAFreqLow.Size = New System.Drawing.Size(136, 15)
        Me.lblAFreqLow.TabIndex = 1
        Me.lblAFreqLow.Text = "Lower Band edge (450)"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.txtFREQHILIM)
        Me.GroupBox29.Controls.Add(Me.Label36)
        Me.GroupBox29.Controls.Add(Me.Label37)
        Me.GroupBox29.Controls.Add(Me.txtFREQLOWLIM)
        Me.GroupBox29.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(281, 67)
        Me.GroupBox29.TabIndex = 3
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Frequency Programming Limits"
        '
        'txtFREQHILIM
        '
        Me.txtFREQHILIM.Location = New System.Drawing.Point(192, 45)
        Me.txtFREQHILIM.MaxLength = 9
        Me.txtFREQHILIM.Multiline = True
        Me.txtFREQHILIM.Name = "txtFREQHILIM"
        Me.txtFREQHILIM.Size = New System.Drawing.Size(83, 21)
        Me.txtFREQHILIM.TabIndex = 6
        Me.txtFREQHILIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(178, 15)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Upper Band edge (470000000)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(178, 15)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "Lower Band edge (450000000)"
        '
        'txtFREQLOWLIM
        '
        Me.txtFREQLOWLIM.Location = New System.Drawing.Point(192, 18)
        Me.txtFREQLOWLIM.MaxLength = 9
        Me.txtFREQLOWLIM.Multiline = True
        Me.txtFREQLOWLIM.Name = "txtFREQLOWLIM"
        Me.txtFREQLOWLIM.Size = New System.Drawing.Size(83, 21)
        Me.txtFREQLOWLIM.TabIndex = 5
        Me.txtFREQLOWLIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.rtbSerNumb)
        Me.GroupBox28.Controls.Add(Me.cmdProgSerNumb)
        Me.GroupBox28.Location = New System.Drawing.Point(562, 228)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(156, 110)
        Me.GroupBox28.TabIndex = 3
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Serial Number"
        '
        'rtbSerNumb
        '
        Me.rtbSerNumb.Location = New System.Drawing.Point(6, 20)
        Me.rtbSerNumb.Multiline = False
        Me.rtbSerNumb.Name = "rtbSerNumb"
        Me.rtbSerNumb.Size = New System.Drawing.Size(141, 21)
        Me.rtbSerNumb.TabIndex = 9
        Me.rtbSerNumb.Text = ""
        '
        'cmdProgSerNumb
        '
        Me.cmdProgSerNumb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProgSerNumb.Location = New System.Drawing.Point(8, 49)
        Me.cmdProgSerNumb.Name = "cmdProgSerNumb"
        Me.cmdProgSerNumb.Size = New System.Drawing.Size(141, 51)
        Me.cmdProgSerNumb.TabIndex = 7
        Me.cmdProgSerNumb.Text = "Program Serial Number"
        Me.cmdProgSerNumb.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox26)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox24)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox25)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(566, 203)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Model Information"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.rtbRegulator)
        Me.GroupBox26.Controls.Add(Me.lbl_Regulator)
        Me.GroupBox26.Controls.Add(Me.rbReg_Other)
        Me.GroupBox26.Controls.Add(Me.rbReg_H)
        Me.GroupBox26.Controls.Add(Me.rbReg_L)
        Me.GroupBox26.Controls.Add(Me.rbReg_I)
        Me.GroupBox26.Controls.Add(Me.rbReg_D)
        Me.GroupBox26.Location = New System.Drawing.Point(465, 16)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(84, 167)
        Me.GroupBox26.TabIndex = 2
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Regulator"
        '
        'rtbRegulator
        '
        Me.rtbRegulator.Location = New System.Drawing.Point(14, 135)
        Me.rtbRegulator.MaxLength = 2
        Me.rtbRegulator.Name = "rtbRegulator"
        Me.rtbRegulator.Size = New System.Drawing.Size(36, 21)
        Me.rtbRegulator.TabIndex = 13
        Me.rtbRegulator.Text = ""
        '
        'lbl_Regulator
        '
        Me.lbl_Regulator.AutoSize = True
        Me.lbl_Regulator.Location = New System.Drawing.Point(57, 138)
        Me.lbl_Regulator.Name = "lbl_Regulator"
        Me.lbl_Regulator.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Regulator.TabIndex = 55
        Me.lbl_Regulator.Text = "?"
        '
        'rbReg_Other
        '
        Me.rbReg_Other.AutoSize = True
        Me.rbReg_Other.Location = New System.Drawing.Point(14, 109)
        Me.rbReg_Other.Name = "rbReg_Other"
        Me.rbReg_Other.Size = New System.Drawing.Size(55, 19)
        Me.rbReg_Other.TabIndex = 16
        Me.rbReg_Other.TabStop = True
        Me.rbReg_Other.Text = "Other"
        Me.rbReg_Other.UseVisualStyleBackColor = True
        '
        'rbReg_H
        '
        Me.rbReg_H.AutoSize = True
        Me.rbReg_H.Location = New System.Drawing.Point(14, 86)
        Me.rbReg_H.Name = "rbReg_H"
        Me.rbReg_H.Size = New System.Drawing.Size(34, 19)
        Me.rbReg_H.TabIndex = 14
        Me.rbReg_H.TabStop = True
        Me.rbReg_H.Text = "H"
        Me.rbReg_H.UseVisualStyleBackColor = True
        '
        'rbReg_L
        '
        Me.rbReg_L.AutoSize = True
        Me.rbReg_L.Location = New System.Drawing.Point(14, 61)
        Me.rbReg_L.Name = "rbReg_L"
        Me.rbReg_L.Size = New System.Drawing.Size(32, 19)
        Me.rbReg_L.TabIndex = 13
        Me.rbReg_L.TabStop = True
        Me.rbReg_L.Text = "L"
        Me.rbReg_L.UseVisualStyleBackColor = True
        '
        'rbReg_I
        '
        Me.rbReg_I.AutoSize = True
        Me.rbReg_I.Location = New System.Drawing.Point(14, 38)
        Me.rbReg_I.Name = "rbReg_I"
        Me.rbReg_I.Size = New System.Drawing.Size(28, 19)
        Me.rbReg_I.TabIndex = 12
        Me.rbReg_I.TabStop = True
        Me.rbReg_I.Text = "I"
        Me.rbReg_I.UseVisualStyleBackColor = True
        '
        'rbReg_D
        '
        Me.rbReg_D.AutoSize = True
        Me.rbReg_D.Location = New System.Drawing.Point(14, 16)
        Me.rbReg_D.Name = "rbReg_D"
        Me.rbReg_D.Size = New System.Drawing.Size(34, 19)
        Me.rbReg_D.TabIndex = 11
        Me.rbReg_D.TabStop = True
        Me.rbReg_D.Text = "D"
        Me.rbReg_D.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbPwr_H)
        Me.GroupBox4.Controls.Add(Me.lbl_Power)
        Me.GroupBox4.Controls.Add(Me.rtbPower)
        Me.GroupBox4.Controls.Add(Me.rbPwr_Other)
        Me.GroupBox4.Controls.Add(Me.rbPwr_9)
        Me.GroupBox4.Controls.Add(Me.rbPwr_6)
        Me.GroupBox4.Controls.Add(Me.rbPwr_3)
        Me.GroupBox4.Location = New System.Drawing.Point(375, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(84, 172)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Power"
        '
        'rbPwr_H
        '
        Me.rbPwr_H.AutoSize = True
        Me.rbPwr_H.Location = New System.Drawing.Point(16, 87)
        Me.rbPwr_H.Name = "rbPwr_H"
    End Sub

End Class
