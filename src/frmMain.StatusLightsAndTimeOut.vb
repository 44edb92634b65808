' Event handlers for the tune tab push settings to the radio over the serial link as soon as the
' user changes a control. They cover the LED source choices, monitor input polarity, the transmit
' time-out and the per-channel transmit encryption key. Every handler returns at once while
' Reading is set, so controls being filled by code do not echo commands back. The LED and time-out
' handlers record what changed by OR-ing 2 or 4 into ChangesMade. The encryption handler stamps
' each command with a 10-digit date/time string from UpdateDLP and mirrors the choice into
' RadioData.NXDNPrefs.stchCypherPtr.
Imports System.Threading.Thread
Imports System.IO.Ports
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "TAB TUNE"

#Region "Misc"
    ''' <summary>
    ''' Green LED choices map GreenLedCntl 0 to 4 onto commands "*420" to "*424". CheckedChanged
    ''' fires both for the button losing the check and the one gaining it, so the Checked test lets
    ''' only the newly selected button send. Choosing off re-enables the red LED group that the
    ''' power-on choice disables.
    ''' </summary>
    Private Sub rbGrOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrOFF.CheckedChanged
        If Reading Then Exit Sub
        If rbGrOFF.Checked = True Then
            GreenLedCntl = 0
            gbRedLed.Enabled = True
            ' A False result from SendCmd only shows a message; GreenLedCntl is already set and
            ' ChangesMade is still flagged.
            If SendCmd("*420" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rbPowerOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPowerOn.CheckedChanged
        If Reading Then Exit Sub
        If rbPowerOn.Checked = True Then

            ' Checking rbRdOff here runs its own handler, which sets RedLedCntl to 0 and sends
            ' "*410" before "*421" goes out. The red group then stays disabled until another green
            ' source is chosen.
            GreenLedCntl = 1
            rbRdOff.Checked = True
            gbRedLed.Enabled = False
            If SendCmd("*421" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rbCarDet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCarDet.CheckedChanged
        If Reading Then Exit Sub
        If rbCarDet.Checked = True Then
            GreenLedCntl = 2
            gbRedLed.Enabled = True
            If SendCmd("*422" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rbRXSynthLock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRXSynthLock.CheckedChanged
        If Reading Then Exit Sub
        If rbRXSynthLock.Checked = True Then
            GreenLedCntl = 3
            gbRedLed.Enabled = True
            If SendCmd("*423" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rbRXData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRXData.CheckedChanged
        If Reading Then Exit Sub
        If rbRXData.Checked = True Then
            GreenLedCntl = 4
            gbRedLed.Enabled = True
            If SendCmd("*424" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Red LED choices map RedLedCntl 0 and 1 onto "*410" and "*411".
    ''' </summary>
    Private Sub rbRdOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRdOff.CheckedChanged
        If Reading Then Exit Sub
        If rbRdOff.Checked = True Then
            RedLedCntl = 0
            If SendCmd("*410" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rbTX_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTX.CheckedChanged
        If Reading Then Exit Sub
        If rbTX.Checked = True Then
            RedLedCntl = 1
            If SendCmd("*411" & vbCr, 1, 1) = False Then
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            ChangesMade = ChangesMade Or 2
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' High polarity is stored as MonInputPol = False and low as True. Neither polarity handler
    ''' sends a command itself; that is left to ProgEEFLAG.
    ''' </summary>
    Private Sub rbMonInputPolHi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMonInputPolHi.CheckedChanged
        If Reading Then Exit Sub
        If rbMonInputPolHi.Checked = True Then
            MonInputPol = False
            ProgEEFLAG()
        End If
    End Sub

    Private Sub rbMonInputPolLo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMonInputPolLo.CheckedChanged
        If Reading Then Exit Sub
        If rbMonInputPolLo.Checked = True Then
            MonInputPol = True
            ProgEEFLAG()
        End If
    End Sub
#End Region

#Region "Time-Outs"
    ''' <summary>
    ''' Turning the timer off clears and disables the box, zeroes TX_TimeOut and writes "0000" after
    ''' the 7402 address field. As a result, a later switch back on starts from the 255 default.
    ''' </summary>
    Private Sub rbTXTimerOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTXTimerOff.CheckedChanged
        If Reading Then Exit Sub
        If rbTXTimerOff.Checked = True Then
            rtbTXTimeOut.Text = ""
            TX_TimeOut = 0
            rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
            rtbTXTimeOut.Enabled = False
            ' Repaints the emptied box before the blocking send.
            Refresh()
            Cursor = Cursors.WaitCursor
            SendCmd("*02" & formattedHexint(7402, 4) & "0000" & vbCr, 1, 1)
            Cursor = Cursors.Default
            ChangesMade = ChangesMade Or 4
        End If
    End Sub
    Private Sub rbTXTimerOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTXTimerOn.CheckedChanged
        If Reading Then Exit Sub
        If rbTXTimerOn.Checked = True Then
            ' A stored time-out of 0 becomes 255, while any other stored value is shown again. The
            ' value goes out as formattedHex of its byte with 2 digits, followed by "00".
            If TX_TimeOut = 0 Then
                rtbTXTimeOut.Text = "255"
                TX_TimeOut = 255
            Else
                rtbTXTimeOut.Text = CStr(TX_TimeOut)
            End If
            rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
            rtbTXTimeOut.Enabled = True
            Cursor = Cursors.WaitCursor
            SendCmd("*02" & formattedHexint(7402, 4) & formattedHex(CByte(rtbTXTimeOut.Text), 2) & "00" & vbCr, 1, 1)
            Cursor = Cursors.Default
            ChangesMade = ChangesMade Or 4
        End If
    End Sub

    ''' <summary>
    ''' Saves the text that Escape and failed validation restore, and the MaxLength that Enter puts
    ''' back.
    ''' </summary>
    Private Sub rtbTXTimeOut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXTimeOut.Enter
        OldValue = sender.Text
        MyLength = sender.MaxLength
        OldValue = sender.Text
    End Sub
    Private Sub rtbTXTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXTimeOut.KeyPress
        ' Spaces are swallowed.
        If e.KeyChar = Chr(32) Then
            e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.KeyChar = ChrW(0)    'cancel the input to the textbox
            rtbTXTimeOut.Text = OldValue  'restore the old value
        ElseIf e.KeyChar = vbBack Then
            Exit Sub
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength    'Restore the original maxlength
            e.Handled = True

            ' An empty or zero entry means the timer is off. Checking rbTXTimerOff runs its
            ' handler, which clears the box and sends the off command.
            If Val(rtbTXTimeOut.Text) = 0 Or rtbTXTimeOut.Text = "" Then
                rbTXTimerOff.Checked = True
                rtbTXTimeOut.Text = ""
            ElseIf Not CompareMinMaxRTB(rtbTXTimeOut) Then
                rtbTXTimeOut.Text = OldValue
                rtbTXTimeOut.Focus()
                rtbTXTimeOut.Select(0, rtbTXTimeOut.Text.Length)
                rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center

            Else
                ' The accepted value becomes the new OldValue, so a later Escape restores this
                ' value rather than the one from before.
                TX_TimeOut = rtbTXTimeOut.Text
                OldValue = TX_TimeOut
                Cursor = Cursors.WaitCursor
                SendCmd("*02" & formattedHexint(7402, 4) & formattedHex(CByte(rtbTXTimeOut.Text), 2) & "00" & vbCr, 1, 1)
                Cursor = Cursors.Default
                ChangesMade = ChangesMade Or 4
            End If
        Else
            ' Only digits reach the box; every other key not handled above is discarded.
            If Char.IsDigit(e.KeyChar) Then
                sender.SelectionAlignment = HorizontalAlignment.Center
            Else
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same range check when focus leaves, so an out-of-range value typed without Enter
    ''' is reverted. Leaving the box never sends anything; only Enter does.
    ''' </summary>
    Private Sub rtbTXTimeOut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXTimeOut.Leave
        If Not CompareMinMaxRTB(rtbTXTimeOut) Then
            rtbTXTimeOut.Text = OldValue
            rtbTXTimeOut.Focus()
            rtbTXTimeOut.Select(0, rtbTXTimeOut.Text.Length)
        End If

    End Sub


#End Region

#Region "FW Version"


#End Region

#Region "Functions"
    ''' <summary>
    ''' Packs the current date and time into a 10-digit string laid out as MMDDYYHHMM by weighting
    ''' each field with a power of ten. DateString is read in MM-dd-yyyy form, so characters 9 and
    ''' 10 are the last two digits of the year.
    ''' </summary>
    Public Function UpdateDLP() As String
        Dim t1 As Double
        Dim mydateoftime As String
        Dim i1 As Integer, i As Integer

        mo = Val(Mid(DateString, 1, 2))
        day = Val(Mid(DateString, 4, 2))
        year = Val(Mid(DateString, 9, 2))
        mydateoftime = TimeOfDay

        ' TimeOfDay as text carries AM or PM; PM adds 12 to the hour found before the first colon.
        If InStr(1, mydateoftime, "PM") Then hour = 12 Else hour = 0
        i = InStr(1, mydateoftime, ":")
        i1 = InStr(i + 1, mydateoftime, ":")
        hour = hour + Val(Mid(mydateoftime, 1, i - 1))
        ' Minutes are the two characters just before the second colon. For example, "2:07:00 PM"
        ' gives hour 14 and minute 7, and this works whether the hour has one or two digits.
        minute = Val(Mid(mydateoftime, i1 - 2, 2))

        ' Example: month 3, hour 14 and minute 7 contribute 300000000 + 1400 + 7 to t1.
        t1 = (mo * 100000000)
        t1 = t1 + (day * 1000000)
        t1 = t1 + (year * 10000)
        t1 = t1 + (hour * 100)
        t1 = t1 + (minute)

        ' Str gives positive numbers a leading space, which LTrim removes. The "00" prefix with
        ' Right(…, 10) pads a one-digit month, so a nine-digit total such as 305091407 becomes
        ' "0305091407".
        UpdateDLP = Microsoft.VisualBasic.Right("00" & LTrim(Str(t1)), 10)
    End Function
#End Region

#End Region


    'TabTone
    Private Sub cmbTX_Encrypt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cmbTX_Encrypt_1.SelectedIndexChanged, cmbTX_Encrypt_2.SelectedIndexChanged, cmbTX_Encrypt_3.SelectedIndexChanged,
        cmbTX_Encrypt_4.SelectedIndexChanged, cmbTX_Encrypt_5.SelectedIndexChanged, cmbTX_Encrypt_6.SelectedIndexChanged,
        cmbTX_Encrypt_7.SelectedIndexChanged, cmbTX_Encrypt_8.SelectedIndexChanged

        Dim s As String
        Dim whichch As Object

        ' Each of the eight channel combo boxes sends "*54", the UpdateDLP stamp, "CHnTxk" and a
        ' two-digit key number, then records the selection in stchCypherPtr(n - 1).
        If Reading Then Exit Sub

        s = ""

        ' The key number is the index plus one, so index 4 gives "05". The last entry, index 64,
        ' gives 65, which wraps to 0 and is sent as "00".
        i = sender.SelectedIndex + 1
        If i = 65 Then
            i = 0
        End If
        ' The control's name is read late-bound; a name other than the eight listed leaves s
        ' empty.
        whichch = sender.name
        If whichch = "cmbTX_Encrypt_1" Then
            s = "*54" & UpdateDLP() & "CH1Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            ' stchCypherPtr follows a different mapping from the command number. Index 63 (&H3F)
            ' stores 0 while the command carries 64, and index 64 stores &H40 while the command
            ' carries "00". Every other index stores index + 1.
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(0) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(0) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(0) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_2" Then
            s = "*54" & UpdateDLP() & "CH2Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(1) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(1) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(1) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_3" Then
            s = "*54" & UpdateDLP() & "CH3Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(2) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(2) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(2) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_4" Then
            s = "*54" & UpdateDLP() & "CH4Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(3) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(3) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(3) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_5" Then
            s = "*54" & UpdateDLP() & "CH5Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(4) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(4) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(4) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_6" Then
            s = "*54" & UpdateDLP() & "CH6Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(5) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(5) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(5) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_7" Then
            s = "*54" & UpdateDLP() & "CH7Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(6) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(6) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(6) = sender.SelectedIndex + 1
            End If
        ElseIf whichch = "cmbTX_Encrypt_8" Then
            s = "*54" & UpdateDLP() & "CH8Txk" & Microsoft.VisualBasic.Right("00" & LTrim(Str(i)), 2) & vbCr
            If sender.SelectedIndex = &H3F Then
                RadioData.NXDNPrefs.stchCypherPtr(7) = 0
            ElseIf sender.SelectedIndex = &H40 Then
                RadioData.NXDNPrefs.stchCypherPtr(7) = &H40
            Else
                RadioData.NXDNPrefs.stchCypherPtr(7) = sender.SelectedIndex + 1
            End If
        End If

        ' PingRadio runs before the command is written directly to SerialPort1 rather than through
        ' SendCmd, so no write result is checked on this path.
        PingRadio()
        SerialPort1.Write(s)
        UpdateDLP()

        Cursor = Cursors.Default

    End Sub
End Class
