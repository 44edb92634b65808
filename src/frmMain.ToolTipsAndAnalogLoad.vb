' Sets up the hover help for the main form's radio settings and copies stored analog settings into
' the form's check boxes. Load_Tool_Tips gives each control its help text. Most controls get fixed
' text, but the alignment fields build their text from their own Tag through
' Range.ParseFieldMinMax2, so those Tags must hold their values before it runs. LoadANALOG_Data
' reads four per-channel byte arrays from the shared types.RadioData.ANALOGPrefs and shows each
' array in eight check boxes, with index 0 going to channel 1 up to index 7 going to channel 8.
' Neither method writes anything back to the radio data.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only ToolTip1 is changed here, so calling this again just replaces each control's text with
    ''' the same string. A control left out of this list gets no help text from this method.
    ''' </summary>
    Private Sub Load_Tool_Tips()
        ' One buffer is reused for every block: each block assigns a new string and then hands it
        ' to the SetToolTip calls that follow. Strings are immutable, so assigning the next
        ' block's text later does not change tooltips that were already set.
        Dim strheading As String = ""
        'put all tool tips here

        'Channels tab
        strheading = "Allows customer name, ID number or unit ID number to be stored in radio memory."
        ' This is the only tooltip set on the customer ID box. That box is not per channel, so
        ' unlike the blocks below it has no eight-way fan-out.
        ToolTip1.SetToolTip(Me.rtbCustID, strheading)

        ' The 0 to 63 range and the "0 is any RAN" note are only help text. Nothing here limits
        ' what the user types into the RAN boxes.
        strheading = "RX RAN (Radio Access Number)- The Channel can be programmed for a unique RX RAN code that will be used" & vbCrLf & _
            "to mute unwanted communications, and provide the user smoother communications, (0 to 63, 0 is any RAN)." & vbCrLf & _
            "Other manufacturers refer to RAN codes differently e.g." & vbCrLf & _
            """0"" is same as ""None"" or ""1"" is same as ""01""."
        ' The same string goes to all eight RX RAN boxes, one for each channel numbered 1 to 8. A
        ' new channel box needs its own line here, or it will show no help.
        ToolTip1.SetToolTip(Me.rtbRX_RAN_1, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_2, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_3, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_4, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_5, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_6, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_7, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_RAN_8, strheading)

        ' The 1-65,519 limit appears only in the help text and is not checked here. The string is
        ' shared by the eight RX group boxes.
        strheading = "The Channel can be programmed for a unique RX Group that will let the radio receive" & vbCrLf & _
            "Group calls. It can be set from 1-65,519."
        ToolTip1.SetToolTip(Me.rtbRX_Group_1, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_2, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_3, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_4, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_5, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_6, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_7, strheading)
        ToolTip1.SetToolTip(Me.rtbRX_Group_8, strheading)

        ' The multi-line text describes each squelch choice, but the combo boxes' item lists are
        ' set up elsewhere. Changing those items without changing this text would leave the help
        ' out of step.
        strheading = "Squelch Type:" & vbCrLf & _
            "OFF- receives all on channel communication." & vbCrLf & _
            "RAN- receives only communications with defined RX RAN code." & vbCrLf & _
            "ID- receives only communications addressed to this radio's Unit ID, group call address if enabled or all call ID (65535) if enabled (RX RAN set to 0)." & vbCrLf & _
            "RAN & ID - receives only communications with both defined RX RAN code and valid Unit ID code."
        ToolTip1.SetToolTip(Me.cmbSQType_1, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_2, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_3, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_4, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_5, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_6, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_7, strheading)
        ToolTip1.SetToolTip(Me.cmbSQType_8, strheading)

        ' The TX RAN text matches the RX text except that it leaves out "0 is any RAN". Keep that
        ' difference if the two strings are edited together.
        strheading = "TX RAN (Radio Access Number)- The Channel can be programmed for a unique TX RAN code that will be used" & vbCrLf & _
            "to mute unwanted communications, and provide the user smoother communications, (0 to 63)." & vbCrLf & _
            "Other manufacturers refer to RAN codes differently e.g." & vbCrLf & _
        """0"" is same as ""None"" or ""1"" is same as ""01""."
        ToolTip1.SetToolTip(Me.rtbTX_RAN_1, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_2, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_3, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_4, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_5, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_6, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_7, strheading)
        ToolTip1.SetToolTip(Me.rtbTX_RAN_8, strheading)

        ' The destination ID help allows three cases: blank, 1-65,519, or 65,535 for All Call. Any
        ' check of those values happens elsewhere.
        strheading = "The Channel can be programmed for a unique Destination ID that will let the radio make" & vbCrLf & _
        "a call to a specified destination. It can be left blank, be set from 1-65,519, or set to" & vbCrLf & _
        "65,535 for All Call."
        ' This block and the call-type block below follow the same pattern: one string for the
        ' eight channel controls, in order from channel 1 to channel 8.
        ToolTip1.SetToolTip(Me.rtbDestID_1, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_2, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_3, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_4, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_5, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_6, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_7, strheading)
        ToolTip1.SetToolTip(Me.rtbDestID_8, strheading)

        strheading = "The Channel can be programmed for a unique Call Type that will let the radio make" & vbCrLf & _
        "an individual call or group call."
        ToolTip1.SetToolTip(Me.cmbTXCallType_1, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_2, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_3, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_4, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_5, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_6, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_7, strheading)
        ToolTip1.SetToolTip(Me.cmbTXCallType_8, strheading)


        ' These lines join with a trailing & and no underscore, using the language's implicit line
        ' continuation. The underscore form used in the other blocks is optional.
        strheading = "Unit ID (this unit)- can be used to identify the Callbox in an NXDN System, and" & vbCrLf &
            "also as the caller's ID for receiving an Individual Call or making a Voice Call." & vbCrLf &
            "It can be set from 1 to 65,519."
        ToolTip1.SetToolTip(Me.rtbGenUnitID, strheading)


        ' Each channel has three bandwidth radio buttons: super narrow (SCH), narrow (NCH) and
        ' analog (ANALOGCH). Each of the three sets of eight gets its own string, so each choice
        ' explains itself.
        strheading = "When selected, the modem will opperate on NXDN Super Narrow bandwidth."
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH1, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH2, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH3, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH4, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH5, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH6, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH7, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwSCH8, strheading)

        strheading = "When selected, the modem will opperate on NXDN Narrow bandwidth."
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH1, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH2, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH3, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH4, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH5, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH6, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH7, strheading)
        ToolTip1.SetToolTip(Me.rbNXDNbwNCH8, strheading)

        strheading = "When selected, the modem will opperate on Analog Narrow bandwidth."
        ToolTip1.SetToolTip(Me.rbANALOGCH1, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH2, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH3, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH4, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH5, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH6, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH7, strheading)
        ToolTip1.SetToolTip(Me.rbANALOGCH8, strheading)

        ' All four green LED choices share one general string, and so do the two red LED choices
        ' below. The text does not tell the choices apart.
        strheading = "Select to determine the Green LED’s operation."
        ToolTip1.SetToolTip(Me.rbGrOFF, strheading)
        ToolTip1.SetToolTip(Me.rbPowerOn, strheading)
        ToolTip1.SetToolTip(Me.rbCarDet, strheading)
        ToolTip1.SetToolTip(Me.rbRXSynthLock, strheading)

        strheading = "Select to determine the Red LED’s operation."
        ToolTip1.SetToolTip(Me.rbRdOff, strheading)
        ToolTip1.SetToolTip(Me.rbTX, strheading)

        'freq alignment
        ToolTip1.SetToolTip(Me.rtbRXGN, Range.ParseFieldMinMax2(rtbRXGN.Tag))
        ' From here on, each alignment field's tooltip is built by Range.ParseFieldMinMax2 from
        ' that control's Tag, not from fixed text. If a field's Tag changes, its help changes with
        ' it, but only when this method runs again.
        ToolTip1.SetToolTip(Me.rtbHiSq, Range.ParseFieldMinMax2(rtbHiSq.Tag))
        ToolTip1.SetToolTip(Me.rtbLoSqSet, Range.ParseFieldMinMax2(rtbLoSqSet.Tag))
        ToolTip1.SetToolTip(Me.rtbTXFreq, Range.ParseFieldMinMax2(rtbTXFreq.Tag))
        ToolTip1.SetToolTip(Me.rtbRXFreq, Range.ParseFieldMinMax2(rtbRXFreq.Tag))
        ToolTip1.SetToolTip(Me.rtbRX_Offset, Range.ParseFieldMinMax2(rtbRX_Offset.Tag))

        ' These deviation and balance fields use the same Tag-driven text. Each field reads its
        ' own Tag, so fields can show different ranges.
        ToolTip1.SetToolTip(Me.rtbADEVH, Range.ParseFieldMinMax2(rtbADEVH.Tag))
        ToolTip1.SetToolTip(Me.rtbADEVL, Range.ParseFieldMinMax2(rtbADEVL.Tag))
        ToolTip1.SetToolTip(Me.rtbABALH, Range.ParseFieldMinMax2(rtbABALH.Tag))
        ToolTip1.SetToolTip(Me.rtbABALL, Range.ParseFieldMinMax2(rtbABALL.Tag))
        ToolTip1.SetToolTip(Me.rtbCOMNLOPWR, Range.ParseFieldMinMax2(rtbCOMNLOPWR.Tag))
        ToolTip1.SetToolTip(Me.rtbCOMNHIPWR, Range.ParseFieldMinMax2(rtbCOMNHIPWR.Tag))
        ' The per-channel counts differ by group. DevA, DevN and MODBAL have four boxes each,
        ' while DevS, PWRL and PWRH have eight. A box added to any of these groups needs a line
        ' here.
        ToolTip1.SetToolTip(Me.rtbDevACh1, Range.ParseFieldMinMax2(rtbDevACh1.Tag))
        ToolTip1.SetToolTip(Me.rtbDevACh2, Range.ParseFieldMinMax2(rtbDevACh2.Tag))
        ToolTip1.SetToolTip(Me.rtbDevACh3, Range.ParseFieldMinMax2(rtbDevACh3.Tag))
        ToolTip1.SetToolTip(Me.rtbDevACh4, Range.ParseFieldMinMax2(rtbDevACh4.Tag))
        ToolTip1.SetToolTip(Me.rtbDevNCh1, Range.ParseFieldMinMax2(rtbDevNCh1.Tag))
        ToolTip1.SetToolTip(Me.rtbDevNCh2, Range.ParseFieldMinMax2(rtbDevNCh2.Tag))
        ToolTip1.SetToolTip(Me.rtbDevNCh3, Range.ParseFieldMinMax2(rtbDevNCh3.Tag))
        ToolTip1.SetToolTip(Me.rtbDevNCh4, Range.ParseFieldMinMax2(rtbDevNCh4.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh1, Range.ParseFieldMinMax2(rtbDevSCh1.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh2, Range.ParseFieldMinMax2(rtbDevSCh2.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh3, Range.ParseFieldMinMax2(rtbDevSCh3.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh4, Range.ParseFieldMinMax2(rtbDevSCh4.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh5, Range.ParseFieldMinMax2(rtbDevSCh5.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh6, Range.ParseFieldMinMax2(rtbDevSCh6.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh7, Range.ParseFieldMinMax2(rtbDevSCh7.Tag))
        ToolTip1.SetToolTip(Me.rtbDevSCh8, Range.ParseFieldMinMax2(rtbDevSCh8.Tag))

        ToolTip1.SetToolTip(Me.rtbMODBALCh1, Range.ParseFieldMinMax2(rtbMODBALCh1.Tag))
        ToolTip1.SetToolTip(Me.rtbMODBALCh2, Range.ParseFieldMinMax2(rtbMODBALCh2.Tag))
        ToolTip1.SetToolTip(Me.rtbMODBALCh3, Range.ParseFieldMinMax2(rtbMODBALCh3.Tag))
        ToolTip1.SetToolTip(Me.rtbMODBALCh4, Range.ParseFieldMinMax2(rtbMODBALCh4.Tag))

        ' Low and high power fields each take their help from their own Tag, for channels 1
        ' through 8.
        ToolTip1.SetToolTip(Me.rtbPWRLCh1, Range.ParseFieldMinMax2(rtbPWRLCh1.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh2, Range.ParseFieldMinMax2(rtbPWRLCh2.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh3, Range.ParseFieldMinMax2(rtbPWRLCh3.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh4, Range.ParseFieldMinMax2(rtbPWRLCh4.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh5, Range.ParseFieldMinMax2(rtbPWRLCh5.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh6, Range.ParseFieldMinMax2(rtbPWRLCh6.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh7, Range.ParseFieldMinMax2(rtbPWRLCh7.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRLCh8, Range.ParseFieldMinMax2(rtbPWRLCh8.Tag))

        ToolTip1.SetToolTip(Me.rtbPWRHCh1, Range.ParseFieldMinMax2(rtbPWRHCh1.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh2, Range.ParseFieldMinMax2(rtbPWRHCh2.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh3, Range.ParseFieldMinMax2(rtbPWRHCh3.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh4, Range.ParseFieldMinMax2(rtbPWRHCh4.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh5, Range.ParseFieldMinMax2(rtbPWRHCh5.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh6, Range.ParseFieldMinMax2(rtbPWRHCh6.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh7, Range.ParseFieldMinMax2(rtbPWRHCh7.Tag))
        ToolTip1.SetToolTip(Me.rtbPWRHCh8, Range.ParseFieldMinMax2(rtbPWRHCh8.Tag))

        ' The pre-emphasis and de-emphasis pairs pass their text directly. Both buttons in a pair
        ' show the same sentence, so the user sees the same help whichever button they hover over.
        ToolTip1.SetToolTip(Me.rbTXPre, "TX Pre-Emphasis will select between having the TX audio input frequency response Pre-Emphasized or Flat.")
        ToolTip1.SetToolTip(Me.rbTXFlat, "TX Pre-Emphasis will select between having the TX audio input frequency response Pre-Emphasized or Flat.")
        ToolTip1.SetToolTip(Me.rbRXDE, "RX De-Emphasis will select between having the RX audio output frequency response DE-Emphasized or Flat.")
        ToolTip1.SetToolTip(Me.rbRXFlat, "RX De-Emphasis will select between having the RX audio output frequency response DE-Emphasized or Flat.")
        ToolTip1.SetToolTip(Me.rbTXTimerOn, "When ON, the TX Timeout Timer will limit the length of the transmissions to the time programmed in the Time Out Time.")
        ' The Off button shares the On button's "When ON" sentence, so both timer buttons explain
        ' the timer the same way.
        ToolTip1.SetToolTip(Me.rbTXTimerOff, "When ON, the TX Timeout Timer will limit the length of the transmissions to the time programmed in the Time Out Time.")
        ' The 1 - 255 second range is only help text. This method does not check the timeout
        ' value.
        ToolTip1.SetToolTip(Me.rtbTXTimeOut, "The amount of time the radio will continuously transmit. (1 - 255 seconds)")
        ' Both PTT polarity buttons get the same Test Pin sentence.
        ToolTip1.SetToolTip(Me.rbPTT_Pol_Hi, "The Test Pin Input Logic Level selects between a high or low input level to cause the radio to transmit.")
        ToolTip1.SetToolTip(Me.rbPTT_Pol_Lo, "The Test Pin Input Logic Level selects between a high or low input level to cause the radio to transmit.")
        ' This RX gain field is set last and separately from the alignment block, but it uses the
        ' same Tag-driven text.
        ToolTip1.SetToolTip(Me.rtbRX_Gain, Range.ParseFieldMinMax2(rtbRX_Gain.Tag))
    End Sub
    ''' <summary>
    ''' Declared without an access modifier, so it is Public. It expects types.RadioData.ANALOGPrefs
    ''' to be filled in first, and each of its four arrays needs at least eight elements. Reading
    ''' index 7 of a shorter array throws IndexOutOfRangeException. A nonzero byte counts as on, so
    ''' both 1 and 255 check the box. Boxes are only ever set to Checked or Unchecked, never
    ''' Indeterminate.
    ''' </summary>
    Sub LoadANALOG_Data()
        ' Example: if bt300HzHPF(0) is 0, the channel 1 box is cleared, and if it is 2, the box is
        ' checked. Each line maps one array index to the box one number higher.
        If types.RadioData.ANALOGPrefs.bt300HzHPF(0) = 0 Then chk300HzHPF_CH1.CheckState = CheckState.Unchecked Else chk300HzHPF_CH1.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(1) = 0 Then chk300HzHPF_CH2.CheckState = CheckState.Unchecked Else chk300HzHPF_CH2.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(2) = 0 Then chk300HzHPF_CH3.CheckState = CheckState.Unchecked Else chk300HzHPF_CH3.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(3) = 0 Then chk300HzHPF_CH4.CheckState = CheckState.Unchecked Else chk300HzHPF_CH4.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(4) = 0 Then chk300HzHPF_CH5.CheckState = CheckState.Unchecked Else chk300HzHPF_CH5.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(5) = 0 Then chk300HzHPF_CH6.CheckState = CheckState.Unchecked Else chk300HzHPF_CH6.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(6) = 0 Then chk300HzHPF_CH7.CheckState = CheckState.Unchecked Else chk300HzHPF_CH7.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.bt300HzHPF(7) = 0 Then chk300HzHPF_CH8.CheckState = CheckState.Unchecked Else chk300HzHPF_CH8.CheckState = CheckState.Checked

        ' The same zero or nonzero test is applied to the TX high-pass array, again with index n
        ' going to channel n+1.
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(0) = 0 Then chkTx300HzHPF_CH1.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH1.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(1) = 0 Then chkTx300HzHPF_CH2.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH2.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(2) = 0 Then chkTx300HzHPF_CH3.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH3.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(3) = 0 Then chkTx300HzHPF_CH4.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH4.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(4) = 0 Then chkTx300HzHPF_CH5.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH5.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(5) = 0 Then chkTx300HzHPF_CH6.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH6.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(6) = 0 Then chkTx300HzHPF_CH7.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH7.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTx300HzHPF(7) = 0 Then chkTx300HzHPF_CH8.CheckState = CheckState.Unchecked Else chkTx300HzHPF_CH8.CheckState = CheckState.Checked

        ' The btTxCTT bytes drive the clear-to-talk enable boxes for channels 1 to 8.
        If types.RadioData.ANALOGPrefs.btTxCTT(0) = 0 Then chkTxClearToTalkEnaCH1.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH1.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(1) = 0 Then chkTxClearToTalkEnaCH2.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH2.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(2) = 0 Then chkTxClearToTalkEnaCH3.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH3.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(3) = 0 Then chkTxClearToTalkEnaCH4.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH4.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(4) = 0 Then chkTxClearToTalkEnaCH5.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH5.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(5) = 0 Then chkTxClearToTalkEnaCH6.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH6.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(6) = 0 Then chkTxClearToTalkEnaCH7.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH7.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxCTT(7) = 0 Then chkTxClearToTalkEnaCH8.CheckState = CheckState.Unchecked Else chkTxClearToTalkEnaCH8.CheckState = CheckState.Checked

        ' The btTxBCL bytes drive the inhibit boxes for channels 1 to 8. Setting CheckState raises
        ' each box's CheckStateChanged event when the state actually changes, so any handler
        ' attached to these boxes runs during this load.
        If types.RadioData.ANALOGPrefs.btTxBCL(0) = 0 Then chkBCLTxInhibitCH1.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH1.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(1) = 0 Then chkBCLTxInhibitCH2.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH2.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(2) = 0 Then chkBCLTxInhibitCH3.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH3.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(3) = 0 Then chkBCLTxInhibitCH4.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH4.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(4) = 0 Then chkBCLTxInhibitCH5.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH5.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(5) = 0 Then chkBCLTxInhibitCH6.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH6.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(6) = 0 Then chkBCLTxInhibitCH7.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH7.CheckState = CheckState.Checked
        If types.RadioData.ANALOGPrefs.btTxBCL(7) = 0 Then chkBCLTxInhibitCH8.CheckState = CheckState.Unchecked Else chkBCLTxInhibitCH8.CheckState = CheckState.Checked


    End Sub
End Class
