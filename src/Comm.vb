''' <summary>
''' Moves a radio's settings between a byte image and the program's data, and runs the serial
''' exchanges that fetch and send them. InBuftoRadioData spreads inbuf bytes into RadioData,
''' currAlignmentData and module-level values. RadioDataToOutbuf copies inBuf to outBuf and writes
''' the same offsets back, so bytes it does not edit pass through unchanged. Every exchange uses
''' frmMain.SerialPort1 and leaves its reply in the shared Echo string, which callers slice by
''' position, so a second exchange before parsing would replace it. SendCmd and SendCmd_2 ping
''' first, and ListenForModel calls PingRadio, Read_FWVer and Read_Model in that order.
''' </summary>
Module Comm

    ''' <summary>
    ''' Builds the image to send back. It starts from a full copy of inBuf and then overwrites only
    ''' the fields below, so every byte not named here goes back exactly as it was read. It returns
    ''' True only when no section raised an error. Otherwise it returns False, and the section
    ''' names are collected in SaveDataErrorCheck.
    ''' </summary>
    Function RadioDataToOutbuf(RadioData As types.t_Radio, RadioType As Byte, ModelName As String, fwrev As Single, MemMapId As Integer) As Boolean
        Dim tstr As String    'String used to save module number in EEPROM
        Dim i, stindex As Integer
        Dim x, y As Integer
        Dim tvalue As Byte

        ' Any runtime error jumps to endoferr. The handler records the section named by the
        ' current stindex and resumes at the statement after the failing one. A bad field
        ' therefore leaves its byte as copied from inBuf, and the rest of the image is still
        ' built.
        On Error GoTo endoferr
        ' Stays False unless the final check finds SaveDataErrorCheck still empty.
        RadioDataToOutbuf = CBool(False) 'used to error check with frmactivation save data

        'These are global variables
        SaveDataErrorCheck = ""

        'First load the array with the original contents of the transferred inbuf
        For i = 0 To 9216
            ' 9217 bytes, indexes 0 to 9216, are copied, so both buffers need at least that many
            ' elements; every later write overwrites only its own offsets.
            outBuf(i) = inBuf(i)
        Next

        ' Change the Stored Serial No to what is set in Radio Data Structure
        tstr = Microsoft.VisualBasic.Left(RadioData.ProductID.CustomerIDNum & "                                   ", 35)

        ' modules to EEPROM
        y = 1
        ' The 35 bytes 7476 to 7510 take the character codes of the ID after it is padded with
        ' spaces and cut to 35 characters. "AB12", for example, becomes "AB12" plus 31 spaces, and
        ' a longer ID loses its tail. InBuftoRadioData skips only zero bytes when reading this
        ' range, so the space padding comes back with the ID.
        For i = 7476 To 7510

            outBuf(i) = Asc(Mid(tstr, y, 1))
            y += 1
        Next

        '/////////////////////////////////////////////////////////////////////////////////////////
        'Switch to tuning bytes below.
        '/////////////////////////////////////////////////////////////////////////////////////////
        'Place all the integer variables into the output array and shift as necessary
        stindex = 1
        ' stindex names the section whose label the error handler records if a following line
        ' fails, so it is set before each group of writes. The flag bytes come from
        ' Globals.EEFlag1_0 and Globals.EEFlag1_1, not from the separate flag variables
        ' InBuftoRadioData decodes from these bytes.
        outBuf(7380) = Globals.EEFlag1_0
        outBuf(7381) = Globals.EEFlag1_1
        stindex = 2
        ' Each 16-bit value is stored low byte first: the low byte at the lower offset and bits 8
        ' to 15, shifted down by the integer division, at the next. RedLedCntl = &H1234 gives &H34
        ' at 7384 and &H12 at 7385, and InBuftoRadioData rebuilds it as the byte at 7385 times 256
        ' plus the byte at 7384.
        outBuf(7384) = RedLedCntl And &HFF
        outBuf(7385) = (RedLedCntl And &HFF00) \ 256
        outBuf(7386) = GreenLedCntl And &HFF
        outBuf(7387) = (GreenLedCntl And &HFF00) \ 256

        stindex = 3
        ' The high byte is written first here, but the layout is the same low-byte-first pair at
        ' 7402 and 7403.
        outBuf(7403) = (TX_TimeOut And &HFF00) \ 256
        outBuf(7402) = TX_TimeOut And &HFF

        stindex = 4
        ' The first three characters of CStr(AFreqLow), CStr(AFreqMid) and CStr(AFreqHigh) go to
        ' 7424 to 7432 as character codes, three bytes each. If a text is shorter than three
        ' characters, Mid returns an empty string and Asc raises. The handler then records section
        ' 4, and that byte keeps its copied value.
        outBuf(7424) = Asc(Microsoft.VisualBasic.Left(CStr(AFreqLow), 1))
        outBuf(7425) = Asc(Mid(CStr(AFreqLow), 2, 1))
        outBuf(7426) = Asc(Mid(CStr(AFreqLow), 3, 1))
        outBuf(7427) = Asc(Microsoft.VisualBasic.Left(CStr(AFreqMid), 1))
        outBuf(7428) = Asc(Mid(CStr(AFreqMid), 2, 1))
        outBuf(7429) = Asc(Mid(CStr(AFreqMid), 3, 1))
        outBuf(7430) = Asc(Microsoft.VisualBasic.Left(CStr(AFreqHigh), 1))
        outBuf(7431) = Asc(Mid(CStr(AFreqHigh), 2, 1))
        outBuf(7432) = Asc(Mid(CStr(AFreqHigh), 3, 1))

        ' The eight alignment words sit low byte first in pairs from 7434 to 7449, in the order
        ' ABALL, ABALH, ADEVNL, ADEVNH, ADEVSL, ADEVSH, ADEVAL, ADEVAH, the same offsets
        ' InBuftoRadioData reads.
        outBuf(7435) = ((currAlignmentData.ABALL And &HFF00) \ 256)
        outBuf(7434) = ((currAlignmentData.ABALL And &HFF))
        outBuf(7437) = ((currAlignmentData.ABALH And &HFF00) \ 256)
        outBuf(7436) = (currAlignmentData.ABALH And &HFF)

        outBuf(7447) = ((currAlignmentData.ADEVAL And &HFF00) \ 256)
        outBuf(7446) = ((currAlignmentData.ADEVAL And &HFF))
        outBuf(7449) = ((currAlignmentData.ADEVAH And &HFF00) \ 256)
        outBuf(7448) = (currAlignmentData.ADEVAH And &HFF)

        outBuf(7439) = ((currAlignmentData.ADEVNL And &HFF00) \ 256)
        outBuf(7438) = ((currAlignmentData.ADEVNL And &HFF))
        outBuf(7441) = ((currAlignmentData.ADEVNH And &HFF00) \ 256)
        outBuf(7440) = (currAlignmentData.ADEVNH And &HFF)

        outBuf(7443) = ((currAlignmentData.ADEVSL And &HFF00) \ 256)
        outBuf(7442) = ((currAlignmentData.ADEVSL And &HFF))
        outBuf(7445) = ((currAlignmentData.ADEVSH And &HFF00) \ 256)
        outBuf(7444) = (currAlignmentData.ADEVSH And &HFF)

        stindex = 5
        ' Each of the eight channels owns an 80-byte block starting at 7516 + 80 * i, so channel 3
        ' starts at 7756 and the last block ends at 8155. Bytes 0 to 17 hold the channel structure
        ' and bytes 48 to 79 the alignment pairs. Bytes 18 to 47 are not written, so they keep the
        ' values copied from inBuf.
        For i = 0 To 7
            x = i * 80 + 7516
            For y = 0 To 8
                ' Structure bytes 0 to 8 are the nine characters FreqSetting stores for transmit,
                ' and 9 to 17 those for receive.
                outBuf(x + y) = RadioData.ChanStruct(i, y)
            Next
            For y = 9 To 17
                outBuf(x + y) = RadioData.ChanStruct(i, y)
            Next

            ' Two-element entries are stored in index order, element 0 at the lower offset.
            outBuf(x + 48) = currAlignmentData.TX_FR_REF(i, 0)
            outBuf(x + 48 + 1) = currAlignmentData.TX_FR_REF(i, 1)

            outBuf(x + 50) = currAlignmentData.RX_FR_REF(i, 0)
            outBuf(x + 50 + 1) = currAlignmentData.RX_FR_REF(i, 1)

            outBuf(x + 52) = currAlignmentData.MODBAL(i)
            outBuf(x + 52 + 1) = currAlignmentData.CustMODBAL(i)

            outBuf(x + 54) = currAlignmentData.DEVIATIONA(i)
            outBuf(x + 54 + 1) = currAlignmentData.CustDEVA(i)
            '////////////////////////////////////////////////////////////////////////////////
            outBuf(x + 70) = currAlignmentData.DEVIATIONS(i)
            outBuf(x + 70 + 1) = currAlignmentData.CustDEVS(i)

            outBuf(x + 72) = currAlignmentData.DEVIATIONN(i)
            outBuf(x + 72 + 1) = currAlignmentData.CustDEVN(i)
            '//////////////////////////////////////////////////////////////////////////////////////////////


            outBuf(x + 56) = currAlignmentData.AuxInGNArray(i, 3)
            ' The four aux gain bytes are stored in reverse index order, element 3 at x+56 and
            ' element 0 at x+59, and likewise from x+60 for the output gains. InBuftoRadioData
            ' reverses them again on reading, so the arrays round-trip unchanged.
            outBuf(x + 56 + 1) = currAlignmentData.AuxInGNArray(i, 2)
            outBuf(x + 56 + 2) = currAlignmentData.AuxInGNArray(i, 1)
            outBuf(x + 56 + 3) = currAlignmentData.AuxInGNArray(i, 0)

            outBuf(x + 60) = currAlignmentData.AuxOutGNArray(i, 3)
            outBuf(x + 60 + 1) = currAlignmentData.AuxOutGNArray(i, 2)
            outBuf(x + 60 + 2) = currAlignmentData.AuxOutGNArray(i, 1)
            outBuf(x + 60 + 3) = currAlignmentData.AuxOutGNArray(i, 0)

            outBuf(x + 66) = currAlignmentData.PWRL(i, 0)
            outBuf(x + 66 + 1) = currAlignmentData.PWRL(i, 1)

            outBuf(x + 68) = currAlignmentData.PWRH(i, 0)
            outBuf(x + 68 + 1) = currAlignmentData.PWRH(i, 1)

            outBuf(x + 76) = currAlignmentData.CarDetOffSet(i, 0)
            outBuf(x + 76 + 1) = currAlignmentData.CarDetOffSet(i, 1)
            ' Onset occupies x+74, offset x+76 and bandwidth x+78. The statements are not in
            ' address order, but each pair keeps element 0 at the lower offset.
            outBuf(x + 74) = currAlignmentData.CarDetOnSet(i, 0)
            outBuf(x + 74 + 1) = currAlignmentData.CarDetOnSet(i, 1)
            outBuf(x + 78) = currAlignmentData.ChanBandWidth(i, 0)
            outBuf(x + 78 + 1) = currAlignmentData.ChanBandWidth(i, 1)

        Next i

        stindex = 6
        ' Element 0 of each power pair goes to the higher address (8281, 8283) and element 1 to
        ' the lower. InBuftoRadioData uses the same crossed order, so the pairs round-trip
        ' unchanged.
        outBuf(8281) = currAlignmentData.COMNLOPWR(0)
        outBuf(8280) = currAlignmentData.COMNLOPWR(1)
        outBuf(8283) = currAlignmentData.COMNHIPWR(0)
        outBuf(8282) = currAlignmentData.COMNHIPWR(1)

        stindex = 8
        ' SUID is a low-byte-first word at 8332 and 8333.
        outBuf(8333) = (RadioData.NXDNPrefs.SUID And &HFF00) \ 256
        outBuf(8332) = RadioData.NXDNPrefs.SUID And &HFF
        ' x steps by 8, giving eight 8-byte records from 8334 to 8397. Record y holds RXGroupVoice
        ' low and high at +0 and +1 and DestID at +2 and +3, then TXCallType, SQType, RXRAN and
        ' TXRAN at +4 to +7. Record 2, for example, starts at 8350.
        x = 0
        For y = 0 To 7
            outBuf(8335 + x) = (RadioData.NXDNPrefs.RXGroupVoice(y) And &HFF00) \ 256
            outBuf(8334 + x) = RadioData.NXDNPrefs.RXGroupVoice(y) And &HFF
            outBuf(8337 + x) = (RadioData.NXDNPrefs.DestID(y) And &HFF00) \ 256
            outBuf(8336 + x) = (RadioData.NXDNPrefs.DestID(y) And &HFF)
            outBuf(8338 + x) = RadioData.NXDNPrefs.TXCallType(y)
            outBuf(8339 + x) = RadioData.NXDNPrefs.SQType(y)
            ' The RAN values are written whole here, while InBuftoRadioData keeps only their low
            ' six bits on reading.
            outBuf(8340 + x) = RadioData.NXDNPrefs.RXRAN(y)
            outBuf(8341 + x) = RadioData.NXDNPrefs.TXRAN(y)
            x += 8
        Next

        ' Each channel's analog flags share one byte, eight bytes apart from 8404 to 8460. The
        ' byte is rebuilt from zero, so bits &H01, &H08 and &H80 are always written as 0 whatever
        ' the radio held. A flag counts as set when it is not 0; the read stores a set flag as 255.
        outBuf(8404) = 0
        If RadioData.ANALOGPrefs.btTxCTT(0) <> 0 Then outBuf(8404) = outBuf(8404) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(0) <> 0 Then outBuf(8404) = outBuf(8404) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(0) <> 0 Then outBuf(8404) = outBuf(8404) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(0) <> 0 Then outBuf(8404) = outBuf(8404) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(0) <> 0 Then outBuf(8404) = outBuf(8404) Or &H40

        ' Channel i's flag byte is at 8404 + 8 * i. The tone numbers at 8398 + 8 * i and 8399 + 8
        ' * i in the same record are not written here, so they go back as read.
        outBuf(8412) = 0
        If RadioData.ANALOGPrefs.btTxCTT(1) <> 0 Then outBuf(8412) = outBuf(8412) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(1) <> 0 Then outBuf(8412) = outBuf(8412) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(1) <> 0 Then outBuf(8412) = outBuf(8412) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(1) <> 0 Then outBuf(8412) = outBuf(8412) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(1) <> 0 Then outBuf(8412) = outBuf(8412) Or &H40

        outBuf(8420) = 0
        If RadioData.ANALOGPrefs.btTxCTT(2) <> 0 Then outBuf(8420) = outBuf(8420) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(2) <> 0 Then outBuf(8420) = outBuf(8420) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(2) <> 0 Then outBuf(8420) = outBuf(8420) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(2) <> 0 Then outBuf(8420) = outBuf(8420) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(2) <> 0 Then outBuf(8420) = outBuf(8420) Or &H40

        outBuf(8428) = 0
        If RadioData.ANALOGPrefs.btTxCTT(3) <> 0 Then outBuf(8428) = outBuf(8428) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(3) <> 0 Then outBuf(8428) = outBuf(8428) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(3) <> 0 Then outBuf(8428) = outBuf(8428) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(3) <> 0 Then outBuf(8428) = outBuf(8428) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(3) <> 0 Then outBuf(8428) = outBuf(8428) Or &H40

        outBuf(8436) = 0
        If RadioData.ANALOGPrefs.btTxCTT(4) <> 0 Then outBuf(8436) = outBuf(8436) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(4) <> 0 Then outBuf(8436) = outBuf(8436) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(4) <> 0 Then outBuf(8436) = outBuf(8436) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(4) <> 0 Then outBuf(8436) = outBuf(8436) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(4) <> 0 Then outBuf(8436) = outBuf(8436) Or &H40

        outBuf(8444) = 0
        If RadioData.ANALOGPrefs.btTxCTT(5) <> 0 Then outBuf(8444) = outBuf(8444) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(5) <> 0 Then outBuf(8444) = outBuf(8444) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(5) <> 0 Then outBuf(8444) = outBuf(8444) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(5) <> 0 Then outBuf(8444) = outBuf(8444) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(5) <> 0 Then outBuf(8444) = outBuf(8444) Or &H40

        outBuf(8452) = 0
        If RadioData.ANALOGPrefs.btTxCTT(6) <> 0 Then outBuf(8452) = outBuf(8452) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(6) <> 0 Then outBuf(8452) = outBuf(8452) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(6) <> 0 Then outBuf(8452) = outBuf(8452) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(6) <> 0 Then outBuf(8452) = outBuf(8452) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(6) <> 0 Then outBuf(8452) = outBuf(8452) Or &H40

        outBuf(8460) = 0
        If RadioData.ANALOGPrefs.btTxCTT(7) <> 0 Then outBuf(8460) = outBuf(8460) Or &H2
        If RadioData.ANALOGPrefs.btTxBCL(7) <> 0 Then outBuf(8460) = outBuf(8460) Or &H4
        If RadioData.ANALOGPrefs.bt300HzHPF(7) <> 0 Then outBuf(8460) = outBuf(8460) Or &H10
        If RadioData.ANALOGPrefs.btTx300HzHPF(7) <> 0 Then outBuf(8460) = outBuf(8460) Or &H20
        If RadioData.ANALOGPrefs.btNXDNorANALOG(7) <> 0 Then outBuf(8460) = outBuf(8460) Or &H40

        ' Control character sequence
        x = 7076
        ' The eight cypher pointer bytes are copied unchanged to 7076 to 7083.
        For y = 0 To 7
            outBuf(x + y) = RadioData.NXDNPrefs.stchCypherPtr(y)
        Next

        ' The 64 entries of stRXCypher are packed eight to a byte into 7084 to 7091. For byte y
        ' the loop walks entries 8y+7 down to 8y, adding 1 for a set entry and doubling after
        ' every entry but the last, so entry 8y+7 lands in bit 7 and entry 8y in bit 0. With only
        ' entries 8y+2 and 8y set, the value becomes 1, then 2, 4 and finally 5, which has bits 0
        ' and 2 set. Seven doublings keep tvalue within 255.
        tvalue = 0
        For y = 0 To 7
            For i = 7 To 0 Step -1
                If RadioData.NXDNPrefs.stRXCypher(i + y * 8) Then tvalue += 1
                If i <> 0 Then tvalue *= 2
            Next
            outBuf(7084 + y) = tvalue
            ' Reset so the next byte starts from zero.
            tvalue = 0
        Next

        ' When any section failed, the prompt text is appended for the caller's dialog and the
        ' result stays False.
        If SaveDataErrorCheck = "" Then RadioDataToOutbuf = CBool(True) Else SaveDataErrorCheck += vbCrLf & vbCrLf & "Press ""OK"" to continue or ""Cancel"" to exit."

        Exit Function

endoferr:
        ' The header line is added only on the first error; later errors find the text already
        ' non-empty.
        If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "The following errors occurred while saving the form data:" + vbCrLf
        ' Each case adds its section label only if InStr shows it is not yet in the text, so
        ' several failing lines in one section produce one entry.
        Select Case stindex
            Case 1
                If InStr(SaveDataErrorCheck, "Setting 1") = 0 Then SaveDataErrorCheck += vbCrLf & "Setting 1"
            Case 2
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Led's" Else If InStr(SaveDataErrorCheck, "Led's") = 0 Then SaveDataErrorCheck += vbCrLf & "Led's"
            Case 3
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "TX Timeout Timer" Else If InStr(SaveDataErrorCheck, "TX Timeout Timer") = 0 Then SaveDataErrorCheck += vbCrLf & "TX Timeout Timer"
            Case 4
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Auto Alignment Deviation/Balance Values" Else If InStr(SaveDataErrorCheck, "Auto Alignment Deviation/Balance Values") = 0 Then SaveDataErrorCheck += vbCrLf & "Auto Alignment Deviation/Balance Values"
            Case 5
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Per Channel Values" Else If InStr(SaveDataErrorCheck, "Per Channel Values") = 0 Then SaveDataErrorCheck += vbCrLf & "Per Channel Values"
            Case 6
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "High/Low Power Values" Else If InStr(SaveDataErrorCheck, "High/Low Power Values") = 0 Then SaveDataErrorCheck += vbCrLf & "High/Low Power Values"
            Case 7
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Carrier Detect Calibration" Else If InStr(SaveDataErrorCheck, "Carrier Detect Calibration") = 0 Then SaveDataErrorCheck += vbCrLf & "Carrier Detect Calibration"
            Case 8
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Protocol" Else If InStr(SaveDataErrorCheck, "Protocol") = 0 Then SaveDataErrorCheck += vbCrLf & "Protocol"
            Case 9
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Data RX Gain" Else If InStr(SaveDataErrorCheck, "Data RX Gain") = 0 Then SaveDataErrorCheck += vbCrLf & "Data RX Gain"
            Case 10
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Ralredor Protocol 2.00" Else If InStr(SaveDataErrorCheck, "Ralredor Protocol 2.00") = 0 Then SaveDataErrorCheck += vbCrLf & "Ralredor Protocol 2.00"
            Case Else
                If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "Unknown Error" Else If InStr(SaveDataErrorCheck, "Unknown Error") = 0 Then SaveDataErrorCheck += vbCrLf & "Unknown Error"
        End Select
        ' Resume Next returns to the statement after the one that failed, so the method finishes
        ' the remaining sections and reaches the final check.
        Resume Next

    End Function

    ''' <summary>
    ''' Decodes the image read from the radio into RadioData, currAlignmentData and module-level
    ''' variables, at the offsets RadioDataToOutbuf writes. Fields read here but not written by the
    ''' save reach the radio again only through the copy of inBuf. These include the serial number,
    ''' frequency limits, power tables, calibration words, date of programming and tone numbers. A
    ''' failing statement is skipped by the handlers, and the result is never set to False.
    ''' </summary>
    Function InBuftoRadioData(ByRef RadioData As types.t_Radio, ByRef inbuf As Byte()) As Boolean
        Dim workin As String
        Dim x, i As Integer
        Dim tnum As Double
        Dim y, size As Integer
        Dim bitpos As Integer

        On Error GoTo DataError

        InBuftoRadioData = True      'assume the best

        ' Flag bytes are separated out into individual flags
        EEFlag1_0 = inbuf(7380)
        ' EEFlag1_0 and EEFlag1_1 keep the raw bytes, and the named flags are decoded copies. Each
        ' IIf turns a non-zero masked bit into True, so &H10 set in 7380 makes RXDef_En True.
        RNET_Enabled = IIf(EEFlag1_0 And &H1, True, False)
        NXDN_Mic_PreAmp_Disable = IIf(EEFlag1_0 And &H2, True, False)
        Analog_Mic_PreAmp_Disable = IIf(EEFlag1_0 And &H4, True, False)
        CTSPol = IIf(EEFlag1_0 And &H8, True, False)
        RXDef_En = IIf(EEFlag1_0 And &H10, True, False)

        ' Bit &H04 of this byte is not decoded.
        EEFlag1_1 = inbuf(7381)
        TX_PreEmph_En = IIf(EEFlag1_1 And &H1, True, False)
        RX_SQ_En = IIf(EEFlag1_1 And &H2, True, False)
        CarDetPolOut = IIf(EEFlag1_1 And &H8, True, False)
        PTT_Pol = IIf(EEFlag1_1 And &H10, True, False)
        MonInputPol = IIf(EEFlag1_1 And &H20, True, False)

        ' LED control and TX timeout words
        RedLedCntl = inbuf(7385) * 256 + inbuf(7384)
        ' Low-byte-first words: &H34 in the lower byte and &H12 in the higher give &H1234, which
        ' is 4660.
        GreenLedCntl = inbuf(7387) * 256 + inbuf(7386)
        TX_TimeOut = inbuf(7403) * 256 + inbuf(7402)


        RadioData.ProductID.CustomerIDNum = ""
        ' Zero bytes are skipped wherever they fall rather than ending the text, and the spaces
        ' the save pads with are kept.
        For i = 7476 To 7510
            If inbuf(i) Then RadioData.ProductID.CustomerIDNum += Chr(inbuf(i))
        Next

        ' Until the next On Error, failures go to FreqError, which also resumes at the next
        ' statement.
        On Error GoTo FreqError

        ' Four bytes are combined, lowest address least significant. The ^ operator works in
        ' Double, so a top byte of &H80 or more does not overflow. Bytes 00 E1 F5 05 at 7404 to
        ' 7407 give 100000000.
        RadioData.ReadOnlys.FREQLOWLIM = inbuf(7407) * 256 ^ 3 + inbuf(7406) * 256 ^ 2 + inbuf(7405) * 256 + inbuf(7404)
        RadioData.ReadOnlys.FREQHILIM = inbuf(7411) * 256 ^ 3 + inbuf(7410) * 256 ^ 2 + inbuf(7409) * 256 + inbuf(7408)

        ' build low limit
        AFreqLow = Chr(inbuf(7424)) & Chr(inbuf(7425)) & Chr(inbuf(7426))
        ' With three characters, Mid from position 4 is empty, so the first branch stores the
        ' three characters with no decimal point. RadioDataToOutbuf later writes the first three
        ' characters of the text back to the same bytes.
        If Mid(AFreqLow, 4) = "" Then RadioData.ReadOnlys.RADFRQL = Mid(AFreqLow, 1, 3) Else RadioData.ReadOnlys.RADFRQL = Mid(AFreqLow, 1, 3) & "." & Mid(AFreqLow, 4)
        ' build mid limit
        AFreqMid = Chr(inbuf(7427)) & Chr(inbuf(7428)) & Chr(inbuf(7429))
        If Mid(AFreqMid, 4) = "" Then RadioData.ReadOnlys.RADFRQM = Mid(AFreqMid, 1, 3) Else RadioData.ReadOnlys.RADFRQM = Mid(AFreqMid, 1, 3) & "." & Mid(AFreqMid, 4)
        ' build high limit
        AFreqHigh = Chr(inbuf(7430)) & Chr(inbuf(7431)) & Chr(inbuf(7432))
        If Mid(AFreqHigh, 4) = "" Then RadioData.ReadOnlys.RADFRQH = Mid(AFreqHigh, 1, 3) Else RadioData.ReadOnlys.RADFRQH = Mid(AFreqHigh, 1, 3) & "." & Mid(AFreqHigh, 4)

        ' The year is two ASCII digits at 7472 to 7473 (Plus_s8aManYr) with "/20" in front, and
        ' the week digits come from 7474 to 7475 (Plus_s8aManWk), where btnProgDateOfMan_Click
        ' writes them. The save does not touch 7472 to 7475 or the serial bytes, so they go back
        ' as read.
        RadioData.ReadOnlys.DOMYR = "/20" & Chr(inbuf(7472)) & Chr(inbuf(7473))
        RadioData.ReadOnlys.DOMWK = Chr(inbuf(7474)) & Chr(inbuf(7475))

        On Error GoTo DataError
        ' The same low-byte-first pairs the save writes; ADEVNL, for example, comes from 7438 and
        ' 7439.
        currAlignmentData.ABALL = inbuf(7435) * 256 + inbuf(7434)
        currAlignmentData.ABALH = inbuf(7437) * 256 + inbuf(7436)
        currAlignmentData.ADEVAL = inbuf(7447) * 256 + inbuf(7446)
        currAlignmentData.ADEVAH = inbuf(7449) * 256 + inbuf(7448)
        currAlignmentData.ADEVSL = inbuf(7443) * 256 + inbuf(7442)
        currAlignmentData.ADEVSH = inbuf(7445) * 256 + inbuf(7444)
        currAlignmentData.ADEVNL = inbuf(7439) * 256 + inbuf(7438)
        currAlignmentData.ADEVNH = inbuf(7441) * 256 + inbuf(7440)

        RadioData.ReadOnlys.SERIALN = ""
        ' The ten serial bytes 7390 to 7399 are taken as characters with zero bytes included,
        ' unlike the customer ID.
        For i = 7390 To 7399
            RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & Chr(inbuf(i))
        Next

        ' Radio frequencies and aux in/out gain
        x = 7516
        ' The same 80-byte channel blocks from 7516 as in RadioDataToOutbuf; bytes 18 to 47 of
        ' each block are not read.
        For i = 0 To 7
            y = i * 80 + x
            ' Channel Structure Bytes
            For size = 0 To 8
                RadioData.ChanStruct(i, size) = inbuf(y + size)
            Next
            For size = 9 To 17
                RadioData.ChanStruct(i, size) = inbuf(y + size)
            Next

            currAlignmentData.TX_FR_REF(i, 0) = inbuf(y + 48)
            currAlignmentData.TX_FR_REF(i, 1) = inbuf(y + 48 + 1)

            currAlignmentData.RX_FR_REF(i, 0) = inbuf(y + 50)
            currAlignmentData.RX_FR_REF(i, 1) = inbuf(y + 50 + 1)

            currAlignmentData.MODBAL(i) = inbuf(y + 52)
            currAlignmentData.CustMODBAL(i) = inbuf(y + 52 + 1)
            currAlignmentData.DEVIATIONA(i) = inbuf(y + 54)
            currAlignmentData.CustDEVA(i) = inbuf(y + 54 + 1)

            currAlignmentData.DEVIATIONS(i) = inbuf(y + 70)
            currAlignmentData.CustDEVS(i) = inbuf(y + 70 + 1)

            currAlignmentData.DEVIATIONN(i) = inbuf(y + 72)
            currAlignmentData.CustDEVN(i) = inbuf(y + 72 + 1)


            ' Reading from x+59 down to x+56 into elements 0 to 3 undoes the reversed order the
            ' save writes.
            currAlignmentData.AuxInGNArray(i, 0) = inbuf(y + 56 + 3)
            currAlignmentData.AuxInGNArray(i, 1) = inbuf(y + 56 + 2)
            currAlignmentData.AuxInGNArray(i, 2) = inbuf(y + 56 + 1)
            currAlignmentData.AuxInGNArray(i, 3) = inbuf(y + 56 + 0)

            currAlignmentData.AuxOutGNArray(i, 0) = inbuf(y + 60 + 3)
            currAlignmentData.AuxOutGNArray(i, 1) = inbuf(y + 60 + 2)
            currAlignmentData.AuxOutGNArray(i, 2) = inbuf(y + 60 + 1)
            currAlignmentData.AuxOutGNArray(i, 3) = inbuf(y + 60 + 0)

            currAlignmentData.PWRL(i, 0) = inbuf(y + 66)
            currAlignmentData.PWRL(i, 1) = inbuf(y + 66 + 1)
            currAlignmentData.PWRH(i, 0) = inbuf(y + 68)
            currAlignmentData.PWRH(i, 1) = inbuf(y + 68 + 1)


            currAlignmentData.CarDetOffSet(i, 0) = inbuf(y + 76)
            currAlignmentData.CarDetOffSet(i, 1) = inbuf(y + 76 + 1)
            currAlignmentData.CarDetOnSet(i, 0) = inbuf(y + 74)
            currAlignmentData.CarDetOnSet(i, 1) = inbuf(y + 74 + 1)
            currAlignmentData.ChanBandWidth(i, 0) = inbuf(y + 78)
            currAlignmentData.ChanBandWidth(i, 1) = inbuf(y + 78 + 1)

        Next

        StoredPW = ""
        ' Array.Clear first zeroes the 13 level entries. Entry 0 is then always taken from 8166
        ' and 8167. Entries 1 to 12 come from the word pairs 8168 to 8191, entry x at 8166 + 2x. A
        ' zero word leaves its entry untouched, so that entry keeps the 0 Array.Clear just wrote.
        Array.Clear(PwrTblPwrLvl, 0, 13)
        PwrTblPwrLvl(0) = inbuf(8167) * 256 + inbuf(8166)
        For x = 1 To 12
            i = 8166 + x * 2
            ' A zero value means corrupt data, keep the default
            If inbuf(i + 1) * 256 + inbuf(i) <> 0 Then
                PwrTblPwrLvl(x) = inbuf(i + 1) * 256 + inbuf(i)
            End If
        Next x
        ' Five rows of 13 bytes start at 8192 + 13 * x, so row 4 runs from 8244 to 8256.
        Array.Clear(PwrTblPot, 0, 70)
        For x = 0 To 4
            y = 8192 + x * 13
            For i = 0 To 12
                PwrTblPot(x, i) = inbuf(y + i)
            Next i
        Next x
        Array.Clear(PwrTblFreq, 0, 5)
        ' Five low-byte-first 32-bit words are read from 8260 to 8279. The top byte is not widened
        ' first, so the product is Integer. A top byte of &H80 or more overflows, the handler
        ' skips the assignment, and the entry keeps the 0 from Array.Clear.
        For x = 0 To 4
            y = 8260 + x * 4
            PwrTblFreq(x) = inbuf(y + 3) * &H1000000 + inbuf(y + 2) * &H10000 + inbuf(y + 1) * 256 + inbuf(y)
        Next x


        ' Help tab variables
        currAlignmentData.COMNLOPWR(0) = inbuf(8281)
        ' Element 0 comes from the higher address, as in the save.
        currAlignmentData.COMNLOPWR(1) = inbuf(8280)
        currAlignmentData.COMNHIPWR(0) = inbuf(8283)
        currAlignmentData.COMNHIPWR(1) = inbuf(8282)

        'Carrier Detect Cal
        CD_CAL_LOW = inbuf(8317) * 256 + inbuf(8316)
        ' The calibration words at 8316 and 8320 are read here but not written by
        ' RadioDataToOutbuf.
        CD_CAL_HI = inbuf(8321) * 256 + inbuf(8320)

        'Get date of programming
        tnum = inbuf(8327) * 256 ^ 3 + inbuf(8326) * 256 ^ 2 + inbuf(8325) * 256 + inbuf(8324)
        ' The 32-bit value holds month, day and year as decimal digits: the millions give the
        ' month, the next two digits the day and the last four the year. 1020304 gives month 1,
        ' remainder 20304, day 2 and year 304.
        RadioData.ReadOnlys.DOPMNTH = Int(tnum / 1000000)
        tnum = tnum - RadioData.ReadOnlys.DOPMNTH * 1000000
        RadioData.ReadOnlys.DOPDAY = Int(tnum / 10000)
        RadioData.ReadOnlys.DOPYR = tnum - RadioData.ReadOnlys.DOPDAY * 10000

        ' Preliminary Firm version 1.05 or 1.06
        RadioData.ModemPrefs.Protocol = inbuf(8328)
        ' Protocol, Data_RX_Gain and Data_RX_Offset come from 8328, 8330 and 8331; the save does
        ' not write them back.
        currAlignmentData.Data_RX_Gain = inbuf(8330)
        currAlignmentData.Data_RX_Offset = inbuf(8331)


        'NXDN
        RadioData.NXDNPrefs.SUID = inbuf(8333) * 256 + inbuf(8332)
        ' The same record layout as the save. DestID is masked to 0..65535, and each RAN keeps
        ' only its low six bits, so &H4A read as a RAN gives &H0A.
        x = 0
        For y = 0 To 7
            RadioData.NXDNPrefs.RXGroupVoice(y) = inbuf(8335 + x) * 256 + inbuf(8334 + x)
            RadioData.NXDNPrefs.DestID(y) = CInt(inbuf(8337 + x) * 256 + inbuf(8336 + x)) And &HFFFF
            RadioData.NXDNPrefs.TXCallType(y) = inbuf(8338 + x)
            RadioData.NXDNPrefs.SQType(y) = inbuf(8339 + x)
            RadioData.NXDNPrefs.RXRAN(y) = (inbuf(8340 + x) And &H3F)
            RadioData.NXDNPrefs.TXRAN(y) = (inbuf(8341 + x) And &H3F)
            x += 8
        Next

        ' Record y starts at 8398 + 8 * y, with the tone numbers at +0 and +1. The three flags
        ' taken here from +7 are overwritten below by the bits of +6. That is the byte 8404 + 8 *
        ' y the save writes, so its values are the ones that stay.
        x = 8398
        For y = 0 To 7
            RadioData.ANALOGPrefs.u8TxToneNum(y) = inbuf(x + y * 8)
            RadioData.ANALOGPrefs.u8RxToneNum(y) = inbuf(x + y * 8 + 1)
            RadioData.ANALOGPrefs.bt300HzHPF(y) = IIf(inbuf(x + y * 8 + 7) And &H10, True, False)
            RadioData.ANALOGPrefs.btTx300HzHPF(y) = IIf(inbuf(x + y * 8 + 7) And &H20, True, False)
            RadioData.ANALOGPrefs.btNXDNorANALOG(y) = IIf(inbuf(x + y * 8 + 7) And &H40, True, False)
        Next

        ' Channel y's flag byte is 8404 + 8 * y; a non-zero masked bit makes the flag True.
        RadioData.ANALOGPrefs.btNXDNorANALOG(0) = IIf(inbuf(8404) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(1) = IIf(inbuf(8412) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(2) = IIf(inbuf(8420) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(3) = IIf(inbuf(8428) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(4) = IIf(inbuf(8436) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(5) = IIf(inbuf(8444) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(6) = IIf(inbuf(8452) And &H40, True, False)
        RadioData.ANALOGPrefs.btNXDNorANALOG(7) = IIf(inbuf(8460) And &H40, True, False)

        RadioData.ANALOGPrefs.btTx300HzHPF(0) = IIf(inbuf(8404) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(1) = IIf(inbuf(8412) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(2) = IIf(inbuf(8420) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(3) = IIf(inbuf(8428) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(4) = IIf(inbuf(8436) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(5) = IIf(inbuf(8444) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(6) = IIf(inbuf(8452) And &H20, True, False)
        RadioData.ANALOGPrefs.btTx300HzHPF(7) = IIf(inbuf(8460) And &H20, True, False)

        RadioData.ANALOGPrefs.bt300HzHPF(0) = IIf(inbuf(8404) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(1) = IIf(inbuf(8412) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(2) = IIf(inbuf(8420) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(3) = IIf(inbuf(8428) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(4) = IIf(inbuf(8436) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(5) = IIf(inbuf(8444) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(6) = IIf(inbuf(8452) And &H10, True, False)
        RadioData.ANALOGPrefs.bt300HzHPF(7) = IIf(inbuf(8460) And &H10, True, False)

        RadioData.ANALOGPrefs.btTxBCL(0) = IIf(inbuf(8404) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(1) = IIf(inbuf(8412) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(2) = IIf(inbuf(8420) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(3) = IIf(inbuf(8428) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(4) = IIf(inbuf(8436) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(5) = IIf(inbuf(8444) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(6) = IIf(inbuf(8452) And &H4, True, False)
        RadioData.ANALOGPrefs.btTxBCL(7) = IIf(inbuf(8460) And &H4, True, False)

        RadioData.ANALOGPrefs.btTxCTT(0) = IIf(inbuf(8404) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(1) = IIf(inbuf(8412) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(2) = IIf(inbuf(8420) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(3) = IIf(inbuf(8428) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(4) = IIf(inbuf(8436) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(5) = IIf(inbuf(8444) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(6) = IIf(inbuf(8452) And &H2, True, False)
        RadioData.ANALOGPrefs.btTxCTT(7) = IIf(inbuf(8460) And &H2, True, False)

        ' Control character sequence
        x = 7076
        For y = 0 To 7
            RadioData.NXDNPrefs.stchCypherPtr(y) = inbuf(x + y)
        Next
        x = 7084
        For y = 0 To 7
            ' The cBIN text is read from character 8 down to character 1 into entries 8y to 8y+7,
            ' so character 8 becomes entry 8y and character 1 becomes entry 8y+7.
            workin = cBIN(inbuf(x + y))

            bitpos = 8
            For i = 0 To 7
                ' Each character is converted to Long and only its lowest bit is tested, storing 1
                ' or 0. A character that cannot be converted raises an error, and the handler
                ' skips that entry, leaving its old value.
                RadioData.NXDNPrefs.stRXCypher(i + y * 8) = IIf((CType(Mid(workin, bitpos, 1), Long) And 1) <> 0, 1, 0)
                bitpos -= 1
            Next
        Next

        ' 64 four-byte little-endian words run from 7124 to 7379 and are stored as decimal text.
        ' The top byte is widened to Long, so a top byte of &H80 or more does not overflow.
        x = 7124
        For y = 0 To 63
            i = y * 4 + x
            ' Bytes 10 27 00 00, for example, give the text "10000".
            RadioData.NXDNPrefs.chTXkeyDLP(y) = (CLng(inbuf(i + 3)) * &H1000000 + inbuf(i + 2) * &H10000 + inbuf(i + 1) * 256 + inbuf(i)).ToString
        Next

        InBuftoRadioData = True

        Exit Function

FreqError:
        ' Resume Next continues after the failing statement, so only the field being assigned
        ' keeps its previous value.
        Resume Next
DataError:
        Resume Next

    End Function


    ''' <summary>
    ''' Requests the full data block with "*08" and copies the reply into inBuf from index 7015.
    ''' SendCmd waits up to 8 seconds per try for 1460 bytes, and its result is not checked. It
    ''' always returns True, because On Error Resume Next lets any failure pass and leaves the
    ''' affected inBuf bytes as they were.
    ''' </summary>
    Function ListenForAllData() As Boolean

        Dim firstchar As String


        System.Threading.Thread.Sleep(2)

        On Error Resume Next

        ' Request all data, expect 1460 bytes back
        SendCmd("*08" + vbCr, 1460, 8)

        ' Up to two leading carriage return or line feed characters are removed, one per check.
        firstchar = Left(Echo, 1)
        If firstchar = Chr(13) Or firstchar = Chr(10) Then Echo = Mid(Echo, 2)

        firstchar = Left(Echo, 1)
        If firstchar = Chr(13) Or firstchar = Chr(10) Then Echo = Mid(Echo, 2)

        ' The first eight remaining characters are then dropped.
        Echo = Mid(Echo, 9)
        frmMain.ProgressBar1.Value = 50

        Dim chacha As Short
        chacha = 0

        Do
            ' Echo position chacha goes to inBuf(7015 + chacha). The loop ends when the next
            ' position is empty or chacha passes 1460, so writes reach at most index 8475.
            inBuf(chacha + 7015) = Asc(Mid(Echo, chacha, 1))
            If Mid(Echo, chacha + 1, 1) = "" Then Exit Do
            chacha = chacha + 1
        Loop While chacha <= 1460
        frmMain.ProgressBar1.Value = 75


        Return (True)        ' All data returned as 1 string to save time.

    End Function

    ''' <summary>
    ''' Reads the usage counters with "*89" into module-level strings. Each value is first set to a
    ''' zero default, so a reply shorter than 100 characters leaves the defaults. Fields are eight
    ''' characters long, starting at Echo position 6 and every 13 characters after it, up to 123,
    ''' and each is passed to hex2numDbl. Duration fields are taken as seconds and formatted by
    ''' FormatTimeSpan, so a field worth 3725 gives "1 hours, 2 minutes, 5 seconds".
    ''' </summary>
    Sub getusage()

        RadioOnTime = "0:0:0"
        Total_TX_Time = "0:0"
        NumofPTTs = "0"
        MaxTemp = "0"
        MinTemp = "0"
        TimeOver75 = "0:0"
        TimeOverFBTemp = "0:0"
        TOT_Act = "0"
        RXSynthOOL = "0"    'count of PLL out of lock, updated during rx
        TXSynthOOL = "0"    'count of PLL out of lock, updated during tx
        ' SendCmd waits for 78 bytes, while the check below needs 100 characters in Echo, which
        ' holds everything that had arrived when it was read.
        SendCmd("*89" + vbCr, 78, 1)
        If Len(Echo) < 100 Then Exit Sub
        'first token is radio on time
        RadioOnTime = FormatTimeSpan(TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 6, 8))), True)
        'second token is total tx time
        Total_TX_Time = FormatTimeSpan(TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 19, 8))), True)
        'third token is number of ptts
        NumofPTTs = hex2numDbl(Mid(Echo, 32, 8))
        'fourth token is max temp
        MaxTemp = hex2numDbl(Mid(Echo, 45, 8))
        'fifth token is min temp
        MinTemp = hex2numDbl(Mid(Echo, 58, 8))
        'sixth token is time over 75 deg
        TimeOver75 = FormatTimeSpan(TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 71, 8))), True)
        'seventh token is time over fullbrite temp
        TimeOverFBTemp = FormatTimeSpan(TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 84, 8))), True)
        'eighth token is number of times TOT occurred
        TOT_Act = hex2numDbl(Mid(Echo, 97, 8))
        'ninth token is number of times rx synth is out of lock
        RXSynthOOL = hex2numDbl(Mid(Echo, 110, 8))
        'tenth token is number of times tx synth is out of lock
        TXSynthOOL = hex2numDbl(Mid(Echo, 123, 8))

    End Sub
    ''' <summary>
    ''' Builds text such as "1 days, 1 hours, 1 minutes, 1 seconds" from the non-zero parts only,
    ''' always in the plural. Each part is added with a leading ", ", and Substring(2) strips the
    ''' first one. When nothing was added, for example a zero span with whole_seconds True, it
    ''' returns "0".
    ''' </summary>
    Private Function FormatTimeSpan(ByVal time_span As TimeSpan, Optional ByVal whole_seconds As Boolean = True) As String
        Dim result As String = ""

        If time_span.Days > 0 Then
            result &= ", " & time_span.Days.ToString & " days"
            ' Subtracting each unit leaves the smaller components as they were, so it matters only
            ' to the TotalSeconds branch. With whole_seconds False, 61.5 seconds gives "1 minutes,
            ' 1.5 seconds".
            time_span = time_span.Subtract(New TimeSpan(time_span.Days, 0, 0, 0))
        End If
        If time_span.Hours > 0 Then
            result &= ", " & time_span.Hours.ToString & " hours"
            time_span = time_span.Subtract(New TimeSpan(0, time_span.Hours, 0, 0))
        End If
        If time_span.Minutes > 0 Then
            result &= ", " & time_span.Minutes.ToString & " minutes"
            time_span = time_span.Subtract(New TimeSpan(0, 0, time_span.Minutes, 0))
        End If
        If whole_seconds Then
            If time_span.Seconds > 0 Then
                result &= ", " & time_span.Seconds.ToString & " seconds"
            End If
        Else
            ' TotalSeconds is added even when it is 0, so with whole_seconds False the result is
            ' at least "0 seconds", never "0".
            result &= ", " & time_span.TotalSeconds.ToString & " seconds"
        End If

        If result.Length > 0 Then
            Return result.Substring(2)
        Else
            Return "0"
        End If
    End Function

    ''' <summary>
    ''' Sends "$" and, only if bytes arrive within about 20 ms, shows the status panel, sends "*00"
    ''' and waits seven seconds. With no answer it returns at once and leaves the form controls as
    ''' they were.
    ''' </summary>
    Sub Reset()
        'This reset only occurs if the radio is
        '      in the middle of a tuning session

        frmMain.Cursor = Cursors.WaitCursor

        Echo = ""

        ' Discard any preexisting data in the buffers.
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()

        System.Threading.Thread.Sleep(20)
        frmMain.SerialPort1.Write("$")

        System.Threading.Thread.Sleep(20)
        ' Sees if there are responses back
        Dim respondLength As Byte
        ' Both buffers were cleared before "$", so this count covers only what arrived after it.
        respondLength = CType(frmMain.SerialPort1.BytesToRead, Byte)

        'if there is not a response (not in tuning mode), exit
        If respondLength = 0 Then
            Exit Sub
            ' No serial data found on the port
        End If


        frmMain.gbAALBE.Enabled = False
        frmMain.gbAAUBE.Enabled = False
        frmMain.gbStatus.Visible = True
        frmMain.lblProg.Text = "Resetting Radio"
        frmMain.ProgressBar1.Value = 0 'have to set the value to 0 first so that a non-zero value will give an animation
        frmMain.ProgressBar1.Visible = False
        frmMain.gbStatus.BringToFront()
        frmMain.gbStatus.Refresh()
        frmMain.Refresh()
        ' SendCmd pings again before sending "*00" and waits up to 8 seconds per try for one byte;
        ' its result is not checked.
        SendCmd("*00" + vbCr, 1, 8)

        ' PingRadio sets RadioPresent to True again on its next success.
        RadioPresent = False

        ' Seven one-second sleeps with Application.DoEvents between them keep the window
        ' repainting and taking input during the wait.
        For x As Integer = 1 To 7
            System.Threading.Thread.Sleep(1000)    ' <-- wait one second
            Application.DoEvents()
        Next x

    End Sub

    ''' <summary>
    ''' Checks the radio answers, then reads the firmware revision and the model, retrying each read
    ''' once after 100 ms. Any failure leaves by Exit Function with the result at its default of
    ''' False, and reaching the end returns True. The results land in module-level values set by
    ''' Read_FWVer and FindModel.
    ''' </summary>
    Function ListenForModel(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Integer) As Boolean
        Dim allDataRead As Boolean
        allDataRead = False

        ' Make sure the radio answers first
        If Not PingRadio() Then Exit Function

        ' Discard any preexisting data in the buffers.
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()


        ' Determine Firmware revision
        If Read_FWVer() = False Then
            System.Threading.Thread.Sleep(100)
            If Read_FWVer() = False Then
                Exit Function
            End If
        End If

        'Need this progress bar incremental loop to update the screen while running on this function

        ' Determine Model
        frmMain.ProgressBar1.Value = 0
        ' The bar is set to 0 and advanced by 5 after each successful step, so it shows 10 at the
        ' end.
        frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Value + 5
        If Read_Model() = False Then
            System.Threading.Thread.Sleep(100)
            If Read_Model() = False Then
                Exit Function
            End If
        End If

        frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Value + 5

        allDataRead = True

        Return (allDataRead)

    End Function

    ''' <summary>
    ''' Sends "$" on up to three attempts and returns True as soon as a reply qualifies, setting
    ''' RadioPresent. It does not set RadioPresent to False on failure. x counts failed attempts,
    ''' and the loop stops once it exceeds 2.
    ''' </summary>
    Function PingRadio() As Boolean
        Dim i As Integer = 0
        Dim x As Byte = 0
        Dim returnData1() As Byte = New Byte(2) {}
        Dim returnsucess As Boolean = False

        Do 'Loop until we have success or the loop has executed 3 times.
            Echo = ""
            ' Discard any preexisting data in the buffers.
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            System.Threading.Thread.Sleep(20)
            frmMain.SerialPort1.Write("$")
            System.Threading.Thread.Sleep(20)

            ' Sees if there are responses back
            Dim respondLength As Integer
            respondLength = frmMain.SerialPort1.BytesToRead

            If respondLength > 0 Then
                ' ReDim gives one more element than was read, so the loop also appends that last
                ' unread element as Chr(0); the InStr checks are not affected.
                Dim returnData(respondLength) As Byte
                frmMain.SerialPort1.Read(returnData, 0, respondLength)
                For i = 0 To respondLength
                    Echo = Echo & Chr(returnData(i))
                Next i

                ' A reply that came back at once must hold both the echoed "$" and "OK".
                If InStr(Echo, "OK") <> 0 And InStr(Echo, "$") <> 0 Then
                    returnsucess = True
                    RadioPresent = True
                Else
                    ' Continue Do jumps to the Loop Until test, so raising x here still counts
                    ' this attempt only once.
                    x = x + 1
                    System.Threading.Thread.Sleep(100)
                    If x > 2 Then
                        ' If an echo of "OK" is not seen - return failure
                        Exit Do
                    End If

                    Continue Do
                End If
            Else
                ' With no immediate reply, "$" is sent twice more. The bytes read after the first
                ' are dropped, and only the answer to the second is built into Echo, where "OK"
                ' alone is enough.
                System.Threading.Thread.Sleep(100)

                frmMain.SerialPort1.Write("$")
                Dim respondLength2 As Integer
                respondLength2 = frmMain.SerialPort1.BytesToRead

                'Read the response to the first ping
                ReDim returnData1(respondLength2)
                frmMain.SerialPort1.Read(returnData1, 0, respondLength2)

                System.Threading.Thread.Sleep(100)
                frmMain.SerialPort1.Write("$")

                ' Sees if there are responses back
                System.Threading.Thread.Sleep(100)
                respondLength2 = frmMain.SerialPort1.BytesToRead

                ReDim returnData1(respondLength2)
                frmMain.SerialPort1.Read(returnData1, 0, respondLength2)
                ' With nothing to read, ReDim still gives one element, so Echo becomes Chr(0) and
                ' the check below fails.
                Echo = Chr(returnData1(0)) ' First character of response

                For i = 1 To respondLength2
                    Echo = Echo & Chr(returnData1(i))
                Next i
                System.Threading.Thread.Sleep(2)


                If InStr(Echo, "OK") <> 0 Then
                    returnsucess = True
                    RadioPresent = True
                End If

            End If

            If returnsucess Then Exit Do
            x = x + 1
            System.Threading.Thread.Sleep(100)
        Loop Until x > 2



        Return (returnsucess)

    End Function
    ''' <summary>
    ''' Sends "*06" and takes the firmware revision from the reply. It returns True when the reply
    ''' is longer than six characters, or in the bootloader case when the user accepts programming.
    ''' Any error goes to ErrExit and returns False.
    ''' </summary>
    Function Read_FWVer() As Boolean
        On Error GoTo ErrExit
        Dim wk_ans As String
        Read_FWVer = False
        SendCmd("*06" + vbCr, 14, 1)
        System.Threading.Thread.Sleep(25)
        ' A reply containing "boot" is taken as the bootloader answering, and the user decides
        ' whether to program an application now.
        If InStr(Echo, "boot") > 0 Then
            wk_ans = MsgBox("Running Bootloader. No Application found. Should a new application be programmed?", MsgBoxStyle.YesNo)

            If wk_ans = vbYes Then ' Yes is True, No if False
                ' Launch programming device
                frmMain.UpgradeFirmwareATSAMG55J19("")
                ' After the form's upgrade routine, the port is reopened at ComSpeed and True is
                ' returned without reading a revision.
                Read_FWVer = True

                SetSerialPort(ComSpeed)

            Else
                ' Just take a pass on reading the rest of data
                Exit Function
            End If

        Else ' Read one line of data

            fwrevSTR = ""
            If Len(Echo) > 6 Then                           'fw 8&9
                If debugEn Then
                    ' Both forms start four characters after the start of "REV". With Echo
                    ' "xxREV:1.234yy", InStr gives 3, reading starts at 7, and the five-character
                    ' form is "1.234". debugEn keeps the rest of the reply. Without "REV", InStr
                    ' gives 0 and reading starts at position 4.
                    fwrevSTR = Mid(Echo, InStr(Echo, "REV") + 4)
                Else
                    fwrevSTR = Mid(Echo, InStr(Echo, "REV") + 4, 5)
                End If
                fwrev = Mid(Echo, InStr(Echo, "REV") + 4, 5)               'get the whole number
                Return True
            Else
                fwrev = ""
                Exit Function
            End If

        End If

        Exit Function
ErrExit:
        Exit Function

    End Function
    ''' <summary>
    ''' Reads three model registers with "*05" plus an address, taking two code bytes from each
    ''' reply, and then builds the name with FindModel. SendCmd's results are not checked, so the
    ''' bytes come from whatever Echo holds.
    ''' </summary>
    Function Read_Model() As Boolean

        Dim LENGTH As Byte
        LENGTH = 8
        SendCmd("*05" + Plus_EEModelBand + vbCr, LENGTH, 2)
        ' The character pairs are counted back from the end of Echo. Characters Len-4 and Len-3 go
        ' to the even element and Len-6 and Len-5 to the odd one, so the pair nearer the end is
        ' element 0, 2 or 4.
        EEModelNum(0) = CByte(hex2num(Mid(Echo, Len(Echo) - 4, 2)))
        EEModelNum(1) = CByte(hex2num(Mid(Echo, Len(Echo) - 6, 2)))

        SendCmd("*05" + Plus_EEModelConn + vbCr, LENGTH, 2)
        EEModelNum(2) = CByte(hex2num(Mid(Echo, Len(Echo) - 4, 2)))
        EEModelNum(3) = CByte(hex2num(Mid(Echo, Len(Echo) - 6, 2)))

        SendCmd("*05" + Plus_EEModelMaxPwr_Reg + vbCr, LENGTH, 2)
        EEModelNum(4) = CByte(hex2num(Mid(Echo, Len(Echo) - 4, 2)))
        EEModelNum(5) = CByte(hex2num(Mid(Echo, Len(Echo) - 6, 2)))

        If FindModel() = False Then Return False

        Return True

    End Function
    ''' <summary>
    ''' Turns the six code bytes in EEModelNum into the model name, sets HighPower, VHFmodel and
    ''' FreqToolTipText, and shows the name on frmMain. Bytes outside the listed cases are appended
    ''' as their own character, and the result is True whenever it completes. For example, &amp;H34,
    ''' &amp;H41, &amp;H53, &amp;H4E, &amp;H35, &amp;H44 gives low power, then family &amp;H34's
    ''' low-power prefix followed by "A", "S", "N", "5", "D" and "-NXDN".
    ''' </summary>
    Function FindModel() As Boolean
        Dim wrkSTR, Hp_Value, MDLName As String
        Dim y As Byte

        Hp_Value = ""
        wrkSTR = ""
        y = 0

        Dim tstr(5) As String
        tstr(0) = Chr(EEModelNum(0))
        tstr(1) = Chr(EEModelNum(1))
        tstr(2) = Chr(EEModelNum(2))
        tstr(3) = Chr(EEModelNum(3))
        tstr(4) = Chr(EEModelNum(4))
        tstr(5) = Chr(EEModelNum(5))
        Hp_Value = String.Concat(tstr)

        ' Byte 4 sets the power. 72 means high power with "30". For any other value, subtracting
        ' &H30 gives the number, and a result above 20 means high power. &H35 gives 5 and low
        ' power, while &H45 gives 21 and high power.
        Select Case EEModelNum(4)
            Case 72
                HighPower = True
                wrkSTR = "30"
            Case Else
                y = EEModelNum(4) - &H30
                wrkSTR = y.ToString
                If y > &H14 Then HighPower = True Else HighPower = False
        End Select     'High Power

        ' Byte 0 picks the family prefix and VHFmodel. Any other value uses its own character as
        ' the prefix and leaves VHFmodel unchanged.
        Select Case EEModelNum(0)
            Case &H31
                VHFmodel = True
                If HighPower = True Then MDLName = "DTX-165-" Else MDLName = "DTX-160-"
                ' The named band bytes append the same character the Else branch would; they
                ' differ only in the trailing comma of the tooltip text.
                If EEModelNum(1) = &H30 Then
                    MDLName += "0"
                    If HighPower = True Then
                        FreqToolTipText = "VHF 165 0-Band, "
                    Else
                        FreqToolTipText = "VHF 160 0-Band, "
                    End If
                Else
                    Hp_Value = Chr(EEModelNum(1))
                    MDLName += Hp_Value
                    If HighPower = True Then
                        FreqToolTipText = "VHF 165 " & Hp_Value & "-Band "
                    Else
                        FreqToolTipText = "VHF 160 " & Hp_Value & "-Band "
                    End If
                End If
            Case &H32
                VHFmodel = True
                If HighPower = True Then MDLName = "DTXHPNXDN-265-" Else MDLName = "DTX-NXDN-260-"
                If EEModelNum(1) = &H30 Then
                    MDLName += "0"
                    If HighPower = True Then
                        FreqToolTipText = "VHF 265 0-Band, "
                    Else
                        FreqToolTipText = "VHF 260 0-Band, "
                    End If
                Else
                    Hp_Value = Chr(EEModelNum(1))
                    MDLName += Hp_Value
                    If HighPower = True Then
                        FreqToolTipText = "VHF 265 " & Hp_Value & "-Band "
                    Else
                        FreqToolTipText = "VHF 260 " & Hp_Value & "-Band "
                    End If
                End If
            Case &H33
                VHFmodel = False
                If HighPower = True Then MDLName = "DTXHPNXDN-365-" Else MDLName = "DTX-NXDN-360-"
                If EEModelNum(1) = &H30 Then
                    MDLName += "0"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 0-Band, "
                    Else
                        FreqToolTipText = "UHF 360 0-Band, "
                    End If
                ElseIf EEModelNum(1) = &H47 Then
                    MDLName += "G"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 G-Band, "
                    Else
                        FreqToolTipText = "UHF 360 G-Band, "
                    End If
                ElseIf EEModelNum(1) = &H4D Then
                    MDLName += "M"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 M-Band, "
                    Else
                        FreqToolTipText = "UHF 360 M-Band, "
                    End If
                Else
                    Hp_Value = Chr(EEModelNum(1))
                    MDLName += Hp_Value
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 " & Hp_Value & "-Band "
                    Else
                        FreqToolTipText = "UHF 360 " & Hp_Value & "-Band "
                    End If
                End If
            Case &H34
                VHFmodel = False
                If HighPower = True Then MDLName = "DTX-465-" Else MDLName = "DTX-460-"

                If EEModelNum(1) = &H30 Then
                    MDLName += "0"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 0-Band, "
                    Else
                        FreqToolTipText = "UHF 460 0-Band, "
                    End If
                ElseIf EEModelNum(1) = &H47 Then
                    MDLName += "G"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 G-Band, "
                    Else
                        FreqToolTipText = "UHF 460 G-Band, "
                    End If
                ElseIf EEModelNum(1) = &H41 Then
                    MDLName += "A"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 A-Band, "
                    Else
                        FreqToolTipText = "UHF 460 A-Band, "
                    End If
                ElseIf EEModelNum(1) = &H42 Then
                    MDLName += "B"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 B-Band, "
                    Else
                        FreqToolTipText = "UHF 460 B-Band, "
                    End If
                ElseIf EEModelNum(1) = &H43 Then
                    MDLName += "C"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 C-Band, "
                    Else
                        FreqToolTipText = "UHF 460 C-Band, "
                    End If
                ElseIf EEModelNum(1) = &H54 Then
                    MDLName += "T"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 T-Band, "
                    Else
                        FreqToolTipText = "UHF 460 T-Band, "
                    End If
                Else
                    Hp_Value = Chr(EEModelNum(1))
                    MDLName += Hp_Value
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 " & Hp_Value & "-Band "
                    Else
                        FreqToolTipText = "UHF 460 " & Hp_Value & "-Band "
                    End If
                End If
            Case Else
                MDLName = Chr(EEModelNum(0))
                FreqToolTipText = Chr(EEModelNum(0))

        End Select

        ' Each case appends the same character as Chr of the byte, so byte 2 always adds its own
        ' character.
        Select Case EEModelNum(2)
            Case &H42
                MDLName += "B"
            Case &H53
                MDLName += "S"
            Case &H4D
                MDLName += "M"
            Case Else
                MDLName += Chr(EEModelNum(2))
        End Select

        ' Likewise for byte 3, except that &H57 also sets lblSN2 to "Wide".
        Select Case EEModelNum(3)
            Case &H53
                MDLName += "S"
            Case &H4E
                MDLName += "N"
            Case &H57
                frmMain.lblSN2.Text = "Wide"
                MDLName += "W"
            Case Else
                MDLName += Chr(EEModelNum(3))

        End Select

        ' Both branches append the power text and then byte 5's character. In low power, &H33,
        ' &H36 and &H39 give the same digit wrkSTR already holds.
        If HighPower = False Then
            Select Case EEModelNum(4)
                Case &H33 ' Calgrade
                    MDLName += "3"
                Case &H36 ' Calgrade
                    MDLName += "6"
                Case &H39 ' Calgrade
                    MDLName += "9"
                Case Else
                    MDLName += wrkSTR
            End Select
            Select Case EEModelNum(5)
                Case &H44
                    MDLName += "D"
                Case &H48
                    MDLName += "H"
                Case &H49
                    MDLName += "I"
                Case &H4C
                    MDLName += "L"
                Case Else
                    MDLName += Chr(EEModelNum(5))
            End Select
        Else

            MDLName += wrkSTR
            Select Case EEModelNum(5)
                Case &H44
                    MDLName += "D"
                Case &H48
                    MDLName += "H"
                Case &H49
                    MDLName += "I"
                Case &H4C
                    MDLName += "L"
                Case Else
                    MDLName += Chr(EEModelNum(5))
            End Select
        End If

        FindModel = True

        Model = MDLName & "-NXDN"

        frmMain.lblModel.Text = "Model: " & Model
        frmMain.lblModel2.Text = Model

    End Function
    ''' <summary>
    ''' Stores a frequency given as MHz text for the current channel, ChanIndex - 1, as nine
    ''' characters in RadioData.ChanStruct and FreqCh, then sends it with "*09". A non-zero TxOrRx
    ''' selects transmit (structure bytes 0 to 8) and 0 selects receive (bytes 9 to 17). The local
    ''' copies change before the radio answers, so they keep the new value even when the result is
    ''' False.
    ''' </summary>
    Function FreqSetting(ByVal TxOrRx As Integer, ByVal a As String)
        frmMain.Cursor = Cursors.WaitCursor
        Dim currch As Integer
        currch = ChanIndex - 1
        FreqSetting = False

        ' "146.52" becomes 146520000, which goes back into the String a as "146520000", nine
        ' characters. A zero or non-numeric entry becomes "000000000".
        If Not (Val(a) = 0) Then
            a = CDbl(a) * 1000000
        Else
            a = "000000000"

        End If

        If TxOrRx <> 0 Then
            RadioData.ChanStruct(currch, 0) = Asc(Microsoft.VisualBasic.Left(a, 1))
            RadioData.ChanStruct(currch, 1) = Asc(Mid(a, 2, 1))
            RadioData.ChanStruct(currch, 2) = Asc(Mid(a, 3, 1))
            RadioData.ChanStruct(currch, 3) = Asc(Mid(a, 4, 1))
            RadioData.ChanStruct(currch, 4) = Asc(Mid(a, 5, 1))
            RadioData.ChanStruct(currch, 5) = Asc(Mid(a, 6, 1))
            RadioData.ChanStruct(currch, 6) = Asc(Mid(a, 7, 1))
            RadioData.ChanStruct(currch, 7) = Asc(Mid(a, 8, 1))
            RadioData.ChanStruct(currch, 8) = Asc(Microsoft.VisualBasic.Right(a, 1))
            FreqCh(currch, 0) = a           'save value in new var
            ' The command is "*09", the digits, "t" and the channel index. SendCmd waits up to 2
            ' seconds per try for 15 bytes, and a failure or an "Error" reply returns False.
            If SendCmd(("*09" & a & "t" & CStr(currch) & vbCr), 15, 2) = False Then Exit Function
        Else
            RadioData.ChanStruct(currch, 9) = Asc(Microsoft.VisualBasic.Left(a, 1))
            RadioData.ChanStruct(currch, 10) = Asc(Mid(a, 2, 1))
            RadioData.ChanStruct(currch, 11) = Asc(Mid(a, 3, 1))
            RadioData.ChanStruct(currch, 12) = Asc(Mid(a, 4, 1))
            RadioData.ChanStruct(currch, 13) = Asc(Mid(a, 5, 1))
            RadioData.ChanStruct(currch, 14) = Asc(Mid(a, 6, 1))
            RadioData.ChanStruct(currch, 15) = Asc(Mid(a, 7, 1))
            RadioData.ChanStruct(currch, 16) = Asc(Mid(a, 8, 1))
            RadioData.ChanStruct(currch, 17) = Asc(Microsoft.VisualBasic.Right(a, 1))
            FreqCh(currch, 1) = a           'save value in new var
            If SendCmd("*09" + a + "r" + CStr(currch) + vbCr, 15, 2) = False Then Exit Function

        End If
        If InStr(Echo, "Error") > 0 Then
            Exit Function
        End If

        System.Threading.Thread.Sleep(100) 'give the radio time to program the eeprom with the new frequency
        frmMain.UpdateDOP()                     ' Save the changed freq to file
        FreqSetting = True

        ' Bit 1024 of ChangesMade is set only after the radio accepted the frequency.
        ChangesMade = ChangesMade Or 1024
    End Function

    ''' <summary>
    ''' Sends "*20" with the device type, value and channel index. It returns True when SendCmd gets
    ''' at least one byte within a second and no "Error".
    ''' </summary>
    Public Function SendCmd20(ByVal DevType As String, ByVal DevVal As String, ByVal ChIndex As Byte)
        SendCmd20 = False 'init to false by default

        ' Send Val to Dev.
        If SendCmd("*20" + DevType + DevVal + CStr(ChIndex) + vbCr, 1, 1) = False Then
            Exit Function
        Else
            SendCmd20 = True
        End If

    End Function
    ''' <summary>
    ''' Sends a balance value with "*19", then reads the byte at Address with "*05" and writes it
    ''' back with "*02" with bit 7 set. The read uses SendChar with a 100 ms wait and takes the byte
    ''' from Echo positions 5 and 6, so Datum &amp;H05 is written as &amp;H85.
    ''' </summary>
    Public Function SendCmd19(ByVal Address As String, ByVal BalVal As String, ByVal ChIndex As Byte)
        SendCmd19 = False 'init to false by default
        Dim Datum As Byte
        If SendCmd("*19" + BalVal + CStr(ChIndex) & vbCr, 1, 1) = False Then Exit Function

        SendChar("*05" & Address & vbCr, 100, 1)
        Datum = hex2num(Mid(Echo, 5, 2))
        ' The address and value are formatted by formattedHexint with widths 4 and 2.
        If SendCmd("*02" & formattedHexint(hex2num(Address), 4) & formattedHexint(128 Or Datum, 2) & vbCr, 1, 1) = False Then Exit Function
        SendCmd19 = True
    End Function

    ''' <summary>
    ''' Sends Out and collects the reply in Echo, trying up to three times. Each try writes Out,
    ''' waits 100 ms, polls BytesToRead until Count bytes wait or WaitTime seconds pass, and reads
    ''' what is there. A try with Count bytes gives True. An "Error" reply returns False at once
    ''' without retrying. Three short replies return False with Echo holding the last. With Count 15
    ''' and WaitTime 2, a try holding 10 bytes after 2 seconds writes Out again.
    ''' </summary>
    Function SendCmd(ByVal Out As String, Optional ByVal Count As Integer = 1, Optional ByVal WaitTime As Integer = 1) As Boolean
        'global string Echo:  the returned characters pushed in
        Dim i As Integer
        Dim TimeNow As Double
        Dim GotReply As Boolean             ' True when the expected number of bytes came back
        Dim respondLength As Integer
        Dim WaitStart As Double
        Dim x As Integer
        Dim returnData As Byte()

        'Ping the radio before sending the command
        If PingRadio() = False Then SendCmd = False : Exit Function

        ' Discard any preexisting data in the buffers.
        frmMain.Cursor = Cursors.WaitCursor
        ' Each call first pays for a full PingRadio; SendCmd_NoPing skips it.
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        GotReply = False
        SendCmd = True
        Echo = ""
        i = 0
        Do
            i += 1
            frmMain.SerialPort1.Write(Out)
            System.Threading.Thread.Sleep(100)
            ' Sees if there are responses back
            WaitStart = DateAndTime.Timer

            'Keep looping until we get the data we expect, or we time out, whichever is first.
            Do
                ' DateAndTime.Timer counts seconds, so WaitTime is in seconds, and this poll spins
                ' without sleeping until it ends.
                respondLength = frmMain.SerialPort1.BytesToRead
                TimeNow = DateAndTime.Timer
            Loop Until (respondLength >= Count) Or (TimeNow > WaitStart + WaitTime)

            ' The array has one element more than the count read, so Echo ends with an extra
            ' Chr(0).
            ReDim returnData(respondLength)
            frmMain.SerialPort1.Read(returnData, 0, respondLength)

            Echo = Chr(returnData(0))
            For x = 1 To respondLength
                Echo = Echo & Chr(returnData(x))
            Next

            'an error response is a failure
            If InStr(Echo, "Error") > 0 Then
                SendCmd = False : Exit Function
            End If

            If respondLength >= Count Then
                GotReply = True
            Else
                GotReply = False
            End If
        Loop Until (i >= 3) Or GotReply

        ' Both buffers are cleared on either outcome, so bytes arriving after the read are lost;
        ' Count must cover the whole reply a caller needs.
        If respondLength >= Count Then
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            Exit Function
        End If

        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        SendCmd = False
        Debug.Print("Error Trapping, Probably wrong echo count is selected")
    End Function

    ' Same as SendCmd but without pinging the radio first, for faster responses
    Function SendCmd_NoPing(ByVal Out As String, Optional ByVal Count As Integer = 1, Optional ByVal WaitTime As Integer = 1) As Boolean
        'Put a clear buffer here because it is in PingRadio but not this function
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()

        'global string Echo:  the returned characters pushed in
        Dim i As Integer
        Dim TimeNow As Double
        Dim GotReply As Boolean             ' True when the expected number of bytes came back
        Dim respondLength As Integer
        Dim WaitStart As Double
        Dim x As Integer
        Dim returnData As Byte()


        ' Follows the same retry and timing rules as SendCmd, but with no ping first and an "Error"
        ' reply is not a failure.
        GotReply = False
        SendCmd_NoPing = True
        Echo = ""
        i = 0
        Do
            i += 1
            ' Unlike SendCmd, the cursor is not changed and the buffers are cleared only once,
            ' before the first try.
            frmMain.SerialPort1.Write(Out)
            System.Threading.Thread.Sleep(100)
            ' Sees if there are responses back
            WaitStart = DateAndTime.Timer

            'Keep looping until we get the data we expect, or we time out, whichever is first.
            Do
                respondLength = frmMain.SerialPort1.BytesToRead
                TimeNow = DateAndTime.Timer
            Loop Until (respondLength >= Count) Or (TimeNow > WaitStart + WaitTime)

            ReDim returnData(respondLength)
            frmMain.SerialPort1.Read(returnData, 0, respondLength)
            Echo = Chr(returnData(0))
            For x = 1 To respondLength
                Echo = Echo & Chr(returnData(x))
            Next

            If respondLength >= Count Then
                GotReply = True
            Else
                GotReply = False
            End If
        Loop Until (i >= 3) Or GotReply

        If respondLength >= Count Then
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            Exit Function
        End If

        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        SendCmd_NoPing = False
        Debug.Print("Error Trapping, Probably wrong echo count is selected")
    End Function

    ''' <summary>
    ''' Like SendCmd, but after the ping Out is sent only once. The loop makes up to three passes,
    ''' each waiting 100 ms and then up to WaitTime seconds for the reply.
    ''' </summary>
    Function SendCmd_2(ByVal Out As String, Optional ByVal Count As Integer = 1, Optional ByVal WaitTime As Integer = 1) As Boolean
        'global string Echo:  the returned characters pushed in
        Dim i As Integer
        Dim TimeNow As Double
        Dim GotReply As Boolean             ' True when the expected number of bytes came back
        Dim respondLength As Integer
        Dim WaitStart As Double
        Dim x As Integer
        Dim returnData As Byte()

        'Ping the radio before sending the command
        If PingRadio() = False Then SendCmd_2 = False : Exit Function

        ' Discard any preexisting data in the buffers.
        frmMain.Cursor = Cursors.WaitCursor
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        GotReply = False
        SendCmd_2 = True
        Echo = ""
        i = 0
        ' Written once before the loop, so the passes below only wait and read again. Echo is
        ' rebuilt on each pass and holds only the last pass's bytes.
        frmMain.SerialPort1.Write(Out)
        Do
            i += 1
            System.Threading.Thread.Sleep(100)
            ' Sees if there are responses back
            WaitStart = DateAndTime.Timer

            'Keep looping until we get the data we expect, or we time out, whichever is first.
            Do
                respondLength = frmMain.SerialPort1.BytesToRead
                TimeNow = DateAndTime.Timer
            Loop Until (respondLength >= Count) Or (TimeNow > WaitStart + WaitTime)

            ReDim returnData(respondLength)
            frmMain.SerialPort1.Read(returnData, 0, respondLength)
            Echo = Chr(returnData(0))
            For x = 1 To respondLength
                Echo = Echo & Chr(returnData(x))
            Next

            'an error response is a failure
            If InStr(Echo, "Error") > 0 Then
                SendCmd_2 = False : Exit Function
            End If

            ' Success is judged on the bytes just copied into Echo.
            respondLength = UBound(returnData)
            If respondLength >= Count Then
                GotReply = True
            Else
                GotReply = False
            End If
        Loop Until (i >= 3) Or GotReply

        If respondLength >= Count Then
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            Exit Function
        End If

        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        SendCmd_2 = False
        Debug.Print("Error Trapping, Probably wrong echo count is selected")
    End Function

    ''' <summary>
    ''' Sends cmdstr one character at a time through SendCharReturn, 15 ms apart, each expecting one
    ''' byte within 2 seconds. After a 150 ms pause, the last character is sent expecting NumEcho
    ''' bytes within waittime seconds. A one-character cmdstr skips the loop and sends only that
    ''' character.
    ''' </summary>
    Sub SendCommandToRadio(ByRef cmdstr As String, ByRef NumEcho As Integer, ByRef Echo As String, Optional ByVal waittime As Integer = 6)
        Dim tCH As Short
        For tCH = 1 To Len(cmdstr) - 1
            SendCharReturn(Mid(cmdstr, tCH, 1), 1, 2)
            System.Threading.Thread.Sleep(15)
        Next
        System.Threading.Thread.Sleep(150)
        SendCharReturn(Microsoft.VisualBasic.Right(cmdstr, 1), NumEcho, waittime)
        System.Threading.Thread.Sleep(15)

    End Sub

    ''' <summary>
    ''' Writes Out once, sleeps waittime milliseconds (not seconds, unlike SendCmd), and puts every
    ''' waiting byte into Echo, with no retry and no result. Any exception is caught, and only the
    ''' cursor is reset. Unless BootInProcess is set, a reply without "Error" costs another 50 ms.
    ''' </summary>
    Sub SendChar(ByVal Out As String, ByVal waittime As Integer, Optional ByVal NumEcho As Integer = 1)
        Dim returnData() As Byte
        Dim x As Integer
        Dim respondLength As Integer
        frmMain.Cursor = Cursors.WaitCursor
        Try
            System.Threading.Thread.Sleep(2)

            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            frmMain.SerialPort1.Write(Out)
            If waittime > 0 Then System.Threading.Thread.Sleep(waittime)

            ' Sees if there are responses back
            respondLength = frmMain.SerialPort1.BytesToRead
            ReDim returnData(respondLength)

            frmMain.SerialPort1.Read(returnData, 0, respondLength)
            Echo = Chr(returnData(0))

            For x = 1 To respondLength
                Echo = Echo & Chr(returnData(x))
            Next

            If InStr(Echo, "Error") > 0 Then
                Exit Sub
            End If

            If Not BootInProcess Then System.Threading.Thread.Sleep(50)

        Catch ex As Exception
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Writes Out and waits up to waittime seconds for count bytes. Only when at least count bytes
    ''' arrived do Echo and Rsp receive the first count characters; otherwise Echo stays empty and
    ''' the bytes read are dropped. It returns False only when a closed port cannot be opened. Any
    ''' later error reopens the port through ReopenPort and still returns True. With count 2 and a
    ''' reply of "OK" plus a carriage return, Echo is "OK".
    ''' </summary>
    Public Function SendCharReturn(ByVal Out As String, Optional ByVal count As Integer = 2, Optional ByVal waittime As Integer = 1, Optional ByRef Rsp As String = "") As Boolean
        Dim Start As Double
        Dim TimeNow As Double
        Dim i As Integer
        Dim respondLength As Integer
        Dim returnData() As Byte
        Dim returnData2() As Byte

        Dim tCH As Short = &H1
        SendCharReturn = True

        On Error GoTo ReopenPort
        Echo = ""

        frmMain.Cursor = Cursors.WaitCursor
        If Not frmMain.SerialPort1.IsOpen Then
            If Not SetSerialPort(ComSpeed) Then Return (False)
        End If

        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        frmMain.SerialPort1.Write(Out)
        Start = DateAndTime.Timer
        Do
            respondLength = frmMain.SerialPort1.BytesToRead
            TimeNow = DateAndTime.Timer

        Loop Until respondLength >= count Or TimeNow > Start + waittime

        ' Sees if there are responses back
        respondLength = frmMain.SerialPort1.BytesToRead
        If respondLength = 0 And count <> 0 Then Return True

        ReDim returnData(respondLength)
        ReDim returnData2(respondLength)
        frmMain.SerialPort1.Read(returnData, 0, respondLength)

        returnData2 = returnData

        If respondLength < count Then
            ' default return code is true
            Return True
        End If

        Echo = Chr(returnData(0))

        For i = 1 To count - 1
            Echo = Echo & Chr(returnData(i))
        Next

        Rsp = Echo

        ' default return code is true
        SendCharReturn = True

        Exit Function

ReopenPort:
        If Not SetSerialPort(ComSpeed) Then
            Debug.Print("trys " & tCH)
        End If

        Return True
    End Function
    ''' <summary>
    ''' Closes the port if open, after clearing its buffers and waiting a second. It then sets COM
    ''' plus CurrComPort at BR baud, 8 data bits, no parity, one stop bit, no handshake and DTR on,
    ''' and opens the port. On failure it shows the exception message and returns False. The combo
    ''' box text is set either way, with a space, so CurrComPort 3 gives PortName "COM3" and text
    ''' "COM 3".
    ''' </summary>
    Function SetSerialPort(ByVal BR As Integer) As Boolean
        SetSerialPort = True


        ' is the comms port open, if yes close it
        If frmMain.SerialPort1.IsOpen Then
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            System.Threading.Thread.Sleep(1000)
            frmMain.SerialPort1.Close()
        End If

        SetSerialPort = False   'we make the assumption the serial port didn't configure nor set itself to the correct com port

        frmMain.SerialPort1.PortName = "COM" & CurrComPort

        frmMain.SerialPort1.BaudRate = BR
        frmMain.SerialPort1.DtrEnable = True
        frmMain.SerialPort1.Parity = IO.Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.StopBits = IO.Ports.StopBits.One
        frmMain.SerialPort1.Handshake = IO.Ports.Handshake.None

        Try
            frmMain.SerialPort1.Open()
            SetSerialPort = True
        Catch ex As Exception
            frmMain.SerialPort1.Close()
            MessageBox.Show(ex.Message)
            SetSerialPort = False
        Finally

        End Try

        diaProgCfg.cbComPorts.Text = "COM " & CurrComPort

    End Function

    ''' <summary>
    ''' Searches for a working speed. It opens the port, asks the user to power-cycle the radio and
    ''' tries Read_FWVer, halving the speed after each failure. It tries 38400, 19200, 9600, 4800
    ''' and 2400; after the 2400 failure the speed becomes 1200, the loop ends and the result is
    ''' False with the port closed. On success the speed is kept in ComSpeed and the port stays
    ''' open.
    ''' </summary>
    Function TestSerialPort() As Boolean

        Dim baudspeed As Integer = 38400
        TestSerialPort = False

        If frmMain.SerialPort1.IsOpen Then frmMain.SerialPort1.Close()

        frmMain.SerialPort1.PortName = "COM" & CurrComPort
        frmMain.SerialPort1.DtrEnable = True
        frmMain.SerialPort1.Parity = IO.Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.StopBits = IO.Ports.StopBits.One
        frmMain.SerialPort1.Handshake = IO.Ports.Handshake.None

        ' Setting a starting speed to avoid collisions with any other applications using the port to
        ' program the radios before testing the port and changing the speed.
        frmMain.SerialPort1.BaudRate = baudspeed

        Do
            diaProgCfg.cmdTest.Text = "Testing at " & baudspeed
            diaProgCfg.Refresh()
            frmMain.SerialPort1.Open()
            MsgBox("Please cycle the power on the radio.", vbOKOnly, "Programming Problem!")
            ' The ping's result is ignored; Read_FWVer's SendCmd pings again and decides the
            ' outcome.
            PingRadio()
            If Read_FWVer() = False Then
                frmMain.SerialPort1.Close()
                baudspeed = baudspeed / 2
                frmMain.SerialPort1.BaudRate = baudspeed
            Else
                ComSpeed = baudspeed
                Return True
            End If

            'break an endless loop if there is no communication to the radio
        Loop While baudspeed >= 2400

    End Function

    ''' <summary>
    ''' Sends "*96" and returns the current channel and protocol through its ByRef arguments. If the
    ''' character 7 after the first "*" is above "9", the protocol is 4 after "*" and the channel 8
    ''' after. Otherwise they are 3 and 7 after. The channel character goes through hex2num, and 1
    ''' is subtracted, so a channel read as 1 gives index 0.
    ''' </summary>
    Sub ReadRadioStatus(ByRef ChIndex As Byte, ByRef Protocol As String)

        Dim i As Integer

        Echo = ""
        SendCmd("*96" + vbCr, 8, 1)

        'Read the radio status
        'outputted as
        'Slot is in Hex
        'Protocol is a character with these like PaR  PRb ****OK
        'First token is slot 1 - 8 (Channel Number)
        'Second token is Protocol
        '   R - Radio
        '   P - PACTOR
        Dim y As String
        ' y holds InStr's position as text, and y + 7 adds numerically. Without a "*", y is 0 and
        ' positions count from the start of Echo.
        y = InStr(Echo, "*") '*OK01RPA
        i = Nothing

        Try
            ' When Echo is too short, Mid returns an empty string and Asc raises. The message box
            ' then shows the reply, and i stays 0, which selects the second layout.
            i = Asc(Mid(Echo, y + 7, 1))
        Catch ex As Exception
            MsgBox("#1 " + Echo + "  " + Mid(Echo, y + 7, 1))
        End Try
        If i > &H39 Then '39 is hex 9
            Protocol = (Mid(Echo, y + 4, 1))

            'ChIndex should return 0-7 not 1-8
            Try
                ChIndex = hex2num(Mid(Echo, y + 8, 1)) - 1
                'The ChIndex in the above token is the channel which is currently selected but we don't use that here

            Catch ex As Exception
            End Try
        Else

            'ChIndex should return 0-7 not 1-8
            Try
                ChIndex = hex2num(Mid(Echo, y + 7, 1)) - 1
            Catch ex As Exception
                MsgBox("#2" + Echo + "  " + Mid(Echo, y + 7, 1))

            End Try
            Protocol = (Mid(Echo, y + 3, 1))
        End If


    End Sub


End Module
