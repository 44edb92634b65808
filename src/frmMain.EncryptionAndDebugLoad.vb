' Fills form controls from loaded radio data: the eight transmit-encryption combo boxes and the
' 64-row key grid, then a diagnostics panel built from read-only fields and the model-number bytes
' in EEModelNum. Load_EncryptData maps each stored cipher pointer to a combo index and then calls
' loadKeyData(0), which rebuilds the grid and runs the grid click handler for the chosen row.
' Load_Debug copies the serial number, production date and frequency limits, computes the current
' week and year, and checks one radio button for each model-code character. When a character is
' not recognised, Load_Debug shows its label and makes its hex box editable.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Text.Encoding
Imports System.IO.Ports
Imports System.Security.AccessControl
Imports System.util

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub Load_EncryptData()
        ' An exception in any statement is skipped and execution continues with the next one, so
        ' one bad pointer does not stop the remaining combos or the grid from loading.
        On Error Resume Next
        ' Reading is set before any SelectedIndex change and is not cleared in this method, so it
        ' is still True on return.
        Reading = True
        ' Pointers 1 to 63 go to index pointer minus 1 (pointer 5 gives index 4), pointer 0 takes
        ' index 63, and pointer 64 keeps index 64. The same rule repeats for all eight combos.
        If RadioData.NXDNPrefs.stchCypherPtr(0) = 0 Then
            cmbTX_Encrypt_1.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(0) = 64 Then
            cmbTX_Encrypt_1.SelectedIndex = 64
        Else
            cmbTX_Encrypt_1.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(0) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(1) = 0 Then
            cmbTX_Encrypt_2.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(1) = 64 Then
            cmbTX_Encrypt_2.SelectedIndex = 64
        Else
            cmbTX_Encrypt_2.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(1) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(2) = 0 Then
            cmbTX_Encrypt_3.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(2) = 64 Then
            cmbTX_Encrypt_3.SelectedIndex = 64
        Else
            cmbTX_Encrypt_3.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(2) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(3) = 0 Then
            cmbTX_Encrypt_4.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(3) = 64 Then
            cmbTX_Encrypt_4.SelectedIndex = 64
        Else
            cmbTX_Encrypt_4.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(3) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(4) = 0 Then
            cmbTX_Encrypt_5.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(4) = 64 Then
            cmbTX_Encrypt_5.SelectedIndex = 64
        Else
            cmbTX_Encrypt_5.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(4) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(5) = 0 Then
            cmbTX_Encrypt_6.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(5) = 64 Then
            cmbTX_Encrypt_6.SelectedIndex = 64
        Else
            cmbTX_Encrypt_6.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(5) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(6) = 0 Then
            cmbTX_Encrypt_7.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(6) = 64 Then
            cmbTX_Encrypt_7.SelectedIndex = 64
        Else
            cmbTX_Encrypt_7.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(6) - 1
        End If

        If RadioData.NXDNPrefs.stchCypherPtr(7) = 0 Then
            cmbTX_Encrypt_8.SelectedIndex = 63
        ElseIf RadioData.NXDNPrefs.stchCypherPtr(7) = 64 Then
            cmbTX_Encrypt_8.SelectedIndex = 64
        Else
            cmbTX_Encrypt_8.SelectedIndex = RadioData.NXDNPrefs.stchCypherPtr(7) - 1
        End If

        ' Row 0 becomes the current grid row once the grid has been rebuilt.
        loadKeyData(0)

    End Sub

    ''' <summary>
    ''' Key slot i from 1 to 63 goes to row i-1 and is labelled i, while slot 0 goes to the last row
    ''' and is labelled 64. Slot 0 therefore appears in the same position as combo index 63. KeyRow
    ''' must be a row index from 0 to 63.
    ''' </summary>
    Sub loadKeyData(ByVal KeyRow As Short)
        Dim i As Short
        ' The count is set before any cell is written so that Rows(63) exists when slot 0 fills it
        ' on the first pass.
        dgvKeyData.RowCount = 64
        For i = 0 To 63
            If (i = 0) Then
                dgvKeyData.Rows(63).Cells(0).Value = (64).ToString
                If (RadioData.NXDNPrefs.stRXCypher(i)) Then
                    dgvKeyData.Rows(63).Cells(1).Value = "Active"
                Else
                    dgvKeyData.Rows(63).Cells(1).Value = "Inactive"
                End If
                ' The key column always shows a fixed mask, never the stored key.
                dgvKeyData.Rows(63).Cells(3).Value = "**** **** **** ****"
                dgvKeyData.Rows(63).Cells(2).Value = RadioData.NXDNPrefs.chTXkeyDLP(i)


            Else
                dgvKeyData.Rows(i - 1).Cells(0).Value = i.ToString
                If (RadioData.NXDNPrefs.stRXCypher(i)) Then
                    dgvKeyData.Rows(i - 1).Cells(1).Value = "Active"
                Else
                    dgvKeyData.Rows(i - 1).Cells(1).Value = "Inactive"
                End If
                dgvKeyData.Rows(i - 1).Cells(3).Value = "**** **** **** ****"
                dgvKeyData.Rows(i - 1).Cells(2).Value = RadioData.NXDNPrefs.chTXkeyDLP(i)

            End If
        Next
        dgvKeyData.CurrentCell = Me.dgvKeyData.Rows(KeyRow).Cells(0)
        ' The click handler is called directly so that its work for the selected row runs without
        ' a user click.
        Me.dgvKeyData_Click(Me.dgvKeyData, New System.EventArgs)
    End Sub

    Private Sub Load_Debug()
        ' All five explanation labels start hidden, and only the Case Else branches below show
        ' them.
        lbl_SubBand.Visible = False
        lbl_Bandwidth.Visible = False
        lbl_Regulator.Visible = False
        lbl_Connector.Visible = False
        lbl_Power.Visible = False

        rtbSerNumb.Text = RadioData.ReadOnlys.SERIALN

        rtbSerNumb.SelectionAlignment = HorizontalAlignment.Center

        rtbDOPmo.Text = RadioData.ReadOnlys.DOPMNTH
        rtbDOPday.Text = RadioData.ReadOnlys.DOPDAY
        rtbDOPyear.Text = RadioData.ReadOnlys.DOPYR

        ' Monday-start weeks with the first-four-days rule give week numbers like ISO weeks. An
        ' early-January day can still belong to week 52 or 53 of the previous year, so the year is
        ' reduced by one in that case.
        Dim ws As Integer = DatePart(DateInterval.WeekOfYear, DateTime.Today, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
        Dim yr As Integer = DatePart(DateInterval.Year, DateTime.Today, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
        If ws > 50 AndAlso DateTime.Today.Month = 1 Then yr -= 1

        rtbYear.Text = yr.ToString
        ' The "0#" format pads the week to two digits, so week 7 shows as "07".
        rtbWeek.Text = Format(ws, "0#")

        ' A VHF model enables only rbVHF1, and any other model enables only the two UHF buttons.
        If VHFmodel = True Then
            rbVHF1.Enabled = True
        Else
            rbUHF3.Enabled = True
            rbUHF4.Enabled = True

        End If
        ' The model bytes are ASCII character codes, so 49 to 52 are the characters "1" to "4". An
        ' unmatched value leaves every model button as it was.
        Select Case EEModelNum(0)
            Case 49
                rbVHF1.Checked = True
            Case 50
                rbVHF2.Checked = True
            Case 51
                rbUHF3.Checked = True
            Case 52
                rbUHF4.Checked = True
        End Select

        rtbSubBand.Enabled = False
        ' The codes 48, 71, 65, 66 and 77 are "0", "G", "A", "B" and "M". Any other byte has its
        ' character shown in the label, and its hex box is enabled for editing.
        Select Case EEModelNum(1)
            Case 48
                rbSB_0.Checked = True
            Case 71
                rbSB_G.Checked = True
            Case 65
                rbSB_A.Checked = True
            Case 66
                rbSB_B.Checked = True
            Case 77
                rbSB_M.Checked = True
            Case Else
                rbSBOther.Checked = True
                rtbSubBand.Enabled = True
                lbl_SubBand.Visible = True
                lbl_SubBand.Text = Chr(EEModelNum(1))
        End Select
        ' The hex text is filled in every case, but the box can only be edited when the code was
        ' unrecognised.
        rtbSubBand.Text = TuningComm.formattedHex(EEModelNum(1), 2)
        rtbSubBand.SelectionAlignment = HorizontalAlignment.Center

        rtbBandwidth.Enabled = False
        ' Bandwidth is read from byte 3 and connector from byte 2, so this order does not follow
        ' the byte order. Here 83, 78 and 87 are "S", "N" and "W".
        Select Case EEModelNum(3)
            Case 83
                rbBW_S.Checked = True
            Case 78
                rbBW_N.Checked = True
            Case 87
                rbBW_W.Checked = True
            Case Else
                rbBW_Other.Checked = True
                rtbBandwidth.Enabled = True
                lbl_Bandwidth.Visible = True
                lbl_Bandwidth.Text = Chr(EEModelNum(3))
        End Select
        rtbBandwidth.Text = TuningComm.formattedHex(EEModelNum(3), 2)
        rtbBandwidth.SelectionAlignment = HorizontalAlignment.Center

        rtbConnector.Enabled = False
        Select Case EEModelNum(2)
            Case 66
                rbCon_B.Checked = True
            Case 77
                rbCon_M.Checked = True
            Case 83
                rbCon_S.Checked = True
            Case Else
                rbCon_Other.Checked = True
                rtbConnector.Enabled = True
                lbl_Connector.Visible = True
                lbl_Connector.Text = Chr(EEModelNum(2))
        End Select
        rtbConnector.Text = TuningComm.formattedHex(EEModelNum(2), 2)
        rtbConnector.SelectionAlignment = HorizontalAlignment.Center

        rtbPower.Enabled = False
        Select Case EEModelNum(4)
            Case 51
                rbPwr_3.Checked = True
            Case 54
                rbPwr_6.Checked = True
            Case 57
                rbPwr_9.Checked = True
            Case 78
                rbPwr_H.Checked = True
            Case Else
                rbPwr_Other.Checked = True
                rtbPower.Enabled = True
                lbl_Power.Visible = True
                ' The power label shows the byte minus 48 instead of its character, which is the
                ' digit value for an ASCII digit: byte 55 shows 7.
                lbl_Power.Text = EEModelNum(4) - 48
        End Select
        rtbPower.Text = TuningComm.formattedHex(EEModelNum(4), 2)
        rtbPower.SelectionAlignment = HorizontalAlignment.Center

        rtbRegulator.Enabled = False
        ' Byte 5 accepts "D", "I", "L" and "H" (68, 73, 76 and 72).
        Select Case EEModelNum(5)
            Case 68
                rbReg_D.Checked = True
            Case 73
                rbReg_I.Checked = True
            Case 76
                rbReg_L.Checked = True
            Case 72
                rbReg_H.Checked = True
            Case Else
                rbReg_Other.Checked = True
                rtbRegulator.Enabled = True
                lbl_Regulator.Visible = True
                lbl_Regulator.Text = Chr(EEModelNum(5))
        End Select
        rtbRegulator.Text = TuningComm.formattedHex(EEModelNum(5), 2)
        rtbRegulator.SelectionAlignment = HorizontalAlignment.Center

        txtFREQLOWLIM.Text = RadioData.ReadOnlys.FREQLOWLIM
        txtFREQHILIM.Text = RadioData.ReadOnlys.FREQHILIM

        ' These three values are copied from form-level fields, not from RadioData.
        txtAFreqLow.Text = AFreqLow
        txtAFreqMid.Text = AFreqMid
        txtAFreqHigh.Text = AFreqHigh

    End Sub

End Class
