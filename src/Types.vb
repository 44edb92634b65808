Imports System.Int32
Module types
    ''' <summary>
    ''' RADFRQL and RADFRQH are kept as text and read with Val by FreqRangeCheck as the lower and
    ''' upper limits in MHz.
    ''' </summary>
    Structure t_ReadOnlys
        Dim ALGNFREQ As Long
        Dim RMODEL As Long
        Dim SERIALN As String
        Dim DOMYR As String
        Dim DOMWK As String
        Dim DOPYR As Short
        Dim DOPMNTH As Short
        Dim DOPDAY As Short
        Dim EERADMOD As Byte
        Dim RADFRQL As String
        Dim RADFRQM As String
        Dim RADFRQH As String
        Dim FREQLOWLIM As String     'Upper frequency limit of an individual radio'
        Dim FREQHILIM As String     'Lower frequency limit of an individual radio'
    End Structure

    Structure t_Hidden
        Dim FINGER As String
        Dim EEDLFW As Long
        Dim Password As String
    End Structure
    Structure t_ModemPrefs
        Dim Protocol As Byte
        Dim ModemBaudRate As Byte
        Dim ProgBaudRate As Byte
        Dim OTABaudRate As Byte
    End Structure
    Structure t_NXDNPrefs
        Dim TXCallType() As Byte
        Dim SQType() As Byte
        Dim SUID As Integer ' ideally byte
        Dim RXRAN() As Long      ' PR FREQ CURRENTLY STORAES THE RandomAccess number
        Dim TXRAN() As Long
        Dim RXGroupVoice() As Long
        Dim DestID() As Integer
        Dim stchCypherPtr() As Byte
        Dim stRXCypher() As Boolean
        Dim chTXkeyDLP() As String
        Dim stCypher() As String
        Dim stCypher_2() As String
        Dim stFullrate() As String
    End Structure
    Structure t_ANALOGPrefs
        Dim u8RxToneNum() As Byte
        Dim u8TxToneNum() As Byte
        Dim u16CustomRxDCS() As Integer
        Dim u16CustomTxDCS() As Integer
        Dim btDQCEncodeInvert() As Byte
        Dim bt300HzHPF() As Byte
        Dim btTx300HzHPF() As Byte 'Low pass filter
        Dim btTxCTT() As Byte ' Compression/Expansion on tx/rx
        Dim btTxBCL() As Byte    '    Bandpass filter
        Dim btDQCDecodeInvert() As Byte
        Dim btNXDNorANALOG() As Byte
    End Structure

    ''' <summary>
    ''' Arrays here stay Nothing until Initialize allocates them. VB bounds are inclusive, so New
    ''' Byte(8) holds 9 entries, indexes 0 to 8.
    ''' </summary>
    Structure t_Radio
        Dim ReadOnlys As t_ReadOnlys        ' contains read only values needed to be kept on a per radio basis
        Dim Hidden As t_Hidden             'Contains Hidden prefs
        Dim ModemPrefs As t_ModemPrefs      'Contains all necessary modem preference fields
        Dim NXDNPrefs As t_NXDNPrefs
        Dim ANALOGPrefs As t_ANALOGPrefs
        Dim FreqTable() As Single        '---- FREQ TABLE DIM
        Dim QCTable() As String
        Dim BWTable() As Byte   '0 = Wide Channel, 1 = Narrow Channel
        Dim Hysteresis() As Byte
        Dim ChanStruct(,) As Byte
        Structure t_ProductID
            Dim FirmwareVersion As String
            Dim RadioSerialNum As String
            Dim CustomerIDNum As String
        End Structure

        Dim ANIList() As t_ANIEntry
        Dim EncodeTableNumber() As Byte

        Dim ProductID As t_ProductID

        ''' <summary>
        ''' Fields written through types.RadioData are allocated on the module-level RadioData, not
        ''' on this instance; only the unprefixed NXDNPrefs arrays go to the instance it is called
        ''' on. Called on RadioData itself, both sets land on the same value. FreqTable, QCTable,
        ''' BWTable, ANIList, EncodeTableNumber and the two DQC invert arrays are not allocated
        ''' here.
        ''' </summary>
        Public Sub Initialize()
            ' ChanStruct is 10 by 19, and TableFreqStr reads column 1 as the BCD frequency-table
            ' entry.
            types.RadioData.ChanStruct = New Byte(9, 18) {}
            types.RadioData.Hysteresis = New Byte(8) {}
            NXDNPrefs.TXCallType = New Byte(8) {}
            NXDNPrefs.SQType = New Byte(8) {}
            NXDNPrefs.RXRAN = New Long(8) {}
            NXDNPrefs.TXRAN = New Long(8) {}
            NXDNPrefs.RXGroupVoice = New Long(8) {}
            ' DestID gets 11 entries, while the other per-channel arrays get 9.
            NXDNPrefs.DestID = New Integer(10) {}
            types.RadioData.ANALOGPrefs.u8RxToneNum = New Byte(8) {}
            types.RadioData.ANALOGPrefs.u8TxToneNum = New Byte(8) {}
            types.RadioData.ANALOGPrefs.u16CustomRxDCS = New Integer(8) {}
            types.RadioData.ANALOGPrefs.u16CustomTxDCS = New Integer(8) {}
            types.RadioData.ANALOGPrefs.bt300HzHPF = New Byte(8) {}
            types.RadioData.ANALOGPrefs.btTx300HzHPF = New Byte(8) {}
            types.RadioData.ANALOGPrefs.btTxCTT = New Byte(8) {}
            types.RadioData.ANALOGPrefs.btTxBCL = New Byte(8) {}
            types.RadioData.ANALOGPrefs.btNXDNorANALOG = New Byte(8) {}
            types.RadioData.NXDNPrefs.stchCypherPtr = New Byte(7) {}
            types.RadioData.NXDNPrefs.chTXkeyDLP = New String(64) {}
            types.RadioData.NXDNPrefs.stRXCypher = New Boolean(64) {}
            types.RadioData.NXDNPrefs.stCypher = New String(64) {}
            types.RadioData.NXDNPrefs.stCypher_2 = New String(64) {}
            types.RadioData.NXDNPrefs.stFullrate = New String(16) {}

        End Sub
    End Structure

    'Changed the Index of NXDN pages to begin with zero
    Structure t_ConvChnl
        Dim TxEnableBeep As Boolean  ' 1- Beeps when TX_PTT
        Dim TXPwr As Boolean    'Transmit Power - 1=High Power; 0=Low Power
        Dim TXCompanding As Boolean  '1  0=No Companding; 1=Companding On
        Dim QCEncodePol As Boolean   ' Inverted Tone - 0=Non-Inverted; 1=Inverted
        Dim TwoTone As Boolean       ' 2=Two Tone - 1=Two Tone Group; 0=Single Tone Group
        Dim TwoToneEnc As Boolean    ' Two Tone ENC - 0=Digital Encode; 1=Two Tone Encode
        Dim TxFreq As Long  ' Frequency Index Value
        Dim TxSCC As Long   ' Software Channel Scrambler/ Descrambler Value
        Dim TableFreq As Byte   ' QC Table Index

    End Structure

    Structure Radio2DataStructure
        Dim FileID As String
        Dim RadioType As Byte
        Dim ModelName As String
        Dim fwrev As Single '  eventually radio should have its own firmware revision
        Dim Future() As Byte
        Dim BufLen As Integer
        Dim Buf() As Byte
        Public Sub Initialize()
            ' This allocates on Globals.DestRadio, not on this instance. Buf holds 2049 bytes and
            ' Future holds 13.
            Globals.DestRadio.Buf = New Byte(2048) {}
            Globals.DestRadio.Future = New Byte(12) {}
        End Sub
    End Structure

    Structure KeyDataStructure
        Dim stCypher() As String
        Public Sub Initialize()
            ' This holds 64 key strings, one fewer than NXDNPrefs.stCypher gets in
            ' t_Radio.Initialize.
            stCypher = New String(63) {}
        End Sub
    End Structure

    Structure IniDataStructure
        Dim CurrComPort As Integer
        Dim CurrFingerCode As String
        Dim ModelName As String
        Dim ComSpeed As Integer
        Dim iniCfg1 As Byte   'initial go/nogo key on selected radio
        Dim iniCfg2 As Byte   'Same for 2nd radio
    End Structure

    Structure RadioDataStructure
        Dim FileID As String
        Dim RadioType As Byte
        Dim ModelName As String
        Dim fwrev As Single '  eventually radio should have its own firmware revision
        Dim Future() As Byte
        Dim BufLen As Integer
        Dim Buf() As Byte
    End Structure
    Structure t_ANIEntry
        Dim NumDigits As Byte
        Dim ANIData() As Byte
    End Structure

    Structure Print_Data
        Dim P_data() As String
        Dim P_font() As Font
        Dim P_brush() As Brush
        Dim P_x() As Integer
        Dim P_y() As Integer

    End Structure

    Public RadioData As t_Radio
    Public currAlignmentData As t_Alignments     ' current contents in radio needed for begining state in run tuning.
    Public RestoreAlignmentData As t_Alignments
    Public stCypherData As KeyDataStructure   ' transferred into the key window & loaded into the radio's stCypher(ulC) string variable.
    'Implemented into the Options/Configuration window ( 1 & 2)

    Structure t_Alignments
        Dim WDEV As Byte
        Dim NVQCDEV As Byte
        Dim WQCDEV As Byte
        Dim NQCDEV As Byte

        Dim ABALL As UInt16
        Dim ABALH As UInt16
        Dim ADEVAL As UInt16
        Dim ADEVAH As UInt16
        Dim ADEVSL As UInt16
        Dim ADEVSH As UInt16
        Dim ADEVNL As UInt16
        Dim ADEVNH As UInt16

        Dim ATXLOWPwrL() As Byte
        Dim ATXLOWPwrM() As Byte
        Dim ATXLOWPwrH() As Byte
        Dim ATXHIPwrL As Byte
        Dim ATXHIPwrM As Byte
        Dim ATXHIPwrH As Byte
        Dim COMNLOPWR() As UInt16 'these are  PR/FR "common" values (used directly as index pointers)
        Dim COMNHIPWR() As UInt16
        Dim PWRHSLP1 As Byte
        Dim PWRHSLP2 As Byte
        Dim PWRLSLP1 As Byte
        Dim PWRLSLP2 As Byte
        Dim MODSLP1 As Byte
        Dim MODSLP2 As Byte
        Dim BALSLP1 As Byte
        Dim BALSLP2 As Byte
        Dim WDTMFDEV As Byte
        Dim NDTMFDEV As Byte
        Dim TX_FR_REF(,) As Byte
        Dim RX_FR_REF(,) As Byte
        Dim DEVIATIONA() As Byte
        Dim DEVIATIONN() As Byte
        Dim DEVIATIONS() As Byte
        Dim CustDEVA() As Byte
        Dim CustDEVN() As Byte
        Dim CustDEVS() As Byte

        Dim MODBAL() As Byte
        Dim CustMODBAL() As Byte

        Dim PWRH(,) As Byte
        Dim PWRL(,) As Byte

        Dim PowIHi(,) As Byte
        Dim PowILow(,) As Byte

        Dim AuxInGNArray(,) As Byte
        Dim AuxOutGNArray(,) As Byte

        Dim AudPAGNArray(,) As Byte

        Dim CarDetOffSet(,) As Object
        Dim CarDetOnSet(,) As Object

        Dim ChanBandWidth(,) As Object
        Dim PSOFF As Byte
        Dim Data_RX_Gain As Byte
        Dim Data_RX_Offset As Byte
        '--------------------
        Public Sub Initialize()
            ' This always fills types.currAlignmentData, whichever instance it is called on, so
            ' RestoreAlignmentData gets nothing from it. ATXLOWPwrM and AudPAGNArray are left
            ' unallocated.
            types.currAlignmentData.COMNLOPWR = New UInt16(2) {}
            types.currAlignmentData.COMNHIPWR = New UInt16(2) {}
            ' The two-dimensional tables are 9 by 3, and the gain arrays below are 9 by 5.
            types.currAlignmentData.TX_FR_REF = New Byte(8, 2) {}
            types.currAlignmentData.RX_FR_REF = New Byte(8, 2) {}

            types.currAlignmentData.DEVIATIONA = New Byte(8) {}
            types.currAlignmentData.DEVIATIONN = New Byte(8) {}
            types.currAlignmentData.DEVIATIONS = New Byte(8) {}
            types.currAlignmentData.MODBAL = New Byte(8) {}

            types.currAlignmentData.PWRH = New Byte(8, 2) {}
            types.currAlignmentData.PWRL = New Byte(8, 2) {}
            types.currAlignmentData.PowIHi = New Byte(8, 2) {}
            types.currAlignmentData.PowILow = New Byte(8, 2) {}

            types.currAlignmentData.AuxInGNArray = New Byte(8, 4) {}
            types.currAlignmentData.AuxOutGNArray = New Byte(8, 4) {}
            types.currAlignmentData.CarDetOffSet = New Object(8, 2) {}
            types.currAlignmentData.CarDetOnSet = New Object(8, 2) {}

            types.currAlignmentData.ChanBandWidth = New Object(8, 2) {}
            types.currAlignmentData.ATXLOWPwrL = New Byte(2) {}
            types.currAlignmentData.ATXLOWPwrH = New Byte(2) {}

            types.currAlignmentData.CustDEVA = New Byte(8) {}
            types.currAlignmentData.CustDEVN = New Byte(8) {}
            types.currAlignmentData.CustDEVS = New Byte(8) {}

            types.currAlignmentData.CustMODBAL = New Byte(8) {}

        End Sub
    End Structure

    Public Sub setRadioData(ByVal RadioDataIn As t_Radio)
        ' Structure assignment copies the value fields, but the array fields are references, so
        ' RadioData shares its arrays with the caller's copy.
        RadioData = RadioDataIn
    End Sub

    ''' <summary>
    ''' Empty or non-numeric text and 0 all give 0. Otherwise the MHz value is divided by the step
    ''' and offset, and CLng rounds to the nearest step.
    ''' </summary>
    Public Function strToFreq(ByVal inFreq As String) As Long
        'StrToFreq converts a string with decimal point, in MHz, to two byte freq value
        'It is needed to save the table into the Settings.DVF file.
        'String could be ###.#####, ###.#### or #####.#### 
        If Val(inFreq) = 0 Then
            strToFreq = 0
        Else
            If VHFmodel Then  'VHFmodel = VHF 
                ' Example: "150.0" / 0.0025 = 60000, and 60000 - 57344 = 2656.
                strToFreq = CLng(inFreq / 0.0025) - 57344 '.0025
            Else
                ' Example: "450.0" / 0.00625 = 72000, and 72000 - 59136 = 12864.
                strToFreq = CLng(inFreq / 0.00625) - 59136 '.00625
            End If
        End If
    End Function
    'Convert Read frequency value from EEPROM to ASCII String
    Public Function freqToStr(ByVal inFreq As Long) As String
        ' Zero and negative values give an empty string, so a 0 from strToFreq comes back empty.
        ' This reverses strToFreq: 2656 on VHF gives 150.0000, and 12864 on other models gives
        ' 450.00000.
        Dim tmpFreq As Double
        'freqToStr converts a value to a string
        'It is needed to read the radio's frequency table or returned frequency
        If inFreq <= 0 Then
            freqToStr = ""
            Exit Function
        End If

        If VHFmodel Then    'VHFmodel = VHF
            tmpFreq = (inFreq + 57344) * 0.0025 ' ".0025"
            freqToStr = FormatNumber(tmpFreq, 4)
        Else
            tmpFreq = (inFreq + 59136) * 0.00625 ' ".00625"
            freqToStr = FormatNumber(tmpFreq, 5)
        End If
    End Function

    ''' <summary>
    ''' Packed BCD to binary: &amp;H25 gives 25. Each nibble must be 0 to 9.
    ''' </summary>
    Public Function BcdToBin(ByVal x As Byte) As Byte
        BcdToBin = (x \ 16) * 10 + x Mod 16
    End Function
    ''' <summary>
    ''' Binary to packed BCD: 25 gives &amp;H25 (37). Input must be 0 to 99 for a two-digit result.
    ''' </summary>
    Public Function BinToBcd(ByVal x As Byte) As Byte
        BinToBcd = (x \ 10) * 16 + x Mod 10
    End Function
    ''' <summary>
    ''' Returns exactly 8 characters, most significant bit first: 5 gives "00000101". Only 0 to 255
    ''' give their bit pattern, and negative input gives all zeros.
    ''' </summary>
    Public Function cBIN(ByVal iC As Integer) As String
        Dim Index As Integer = 0
        Dim CurrentValue As Long = 256
        Dim x As Long = 0
        Dim rBit As Byte
        Dim Sstring As String = ""

        For x = 1 To 8
            rBit = 0
            CurrentValue = CurrentValue / 2
            If (iC >= CurrentValue) Then
                rBit = 1
                iC = iC - CurrentValue
            End If
            Sstring = Sstring + CStr(rBit)
        Next x
        cBIN = Sstring
    End Function
    Public Function TableFreqStr(ByVal Index)
        '--------------- IPP

        Dim freqIndex As Byte = BcdToBin(RadioData.ChanStruct(Index, 1)) - 1 'Compute BCD to decimal to arry freq index value
        ' The raw byte is BCD decoded and then reduced by 1, so a stored &H12 selects
        ' FreqTable(11).
        TableFreqStr = FormatFreq(RadioData.FreqTable(freqIndex))

    End Function
    Public Function FormatFreq(ByVal freq)
        ' VHF shows 3 decimals and other models show 4, one fewer than freqToStr.
        If VHFmodel Then
            FormatFreq = FormatNumber(freq, 3)
        Else
            FormatFreq = FormatNumber(freq, 4)
        End If
    End Function
    Public Sub ConvertData(ByVal RStructure As Byte, ByVal RadioType As Byte)
        If RStructure = 20 Then Exit Sub

    End Sub
    Public Function DQCIndexFromCode(ByVal code As Long) As Integer
        Dim i As Integer
        ' Only the low 9 bits are compared, so codes range from 0 to 511 (octal 0 to 777).
        code = code And 511
        For i = 0 To UBound(RadioData.QCTable) 'Search whole table beginning with none first
            ' Each entry must end in three octal digits, or Convert.ToInt32 throws. An entry
            ' ending "023" matches code 19, and the first match wins.
            If Convert.ToInt32(Trim(Right(RadioData.QCTable(i), 3)), 8) = code Then Return i 'scan the DQC array
        Next
        ' An unknown code shows a message and returns index 0.
        MsgBox("DQC code not found in standard list.  Will be set to 'None'!")
        Return 0

    End Function

End Module
