''' <summary>
''' Shared state for the radio tool: enums for baud rates, models, modes and flow control, along
''' with model and password text, data buffers, tone tables and many settings flags. The 1676-byte
''' data block links several members. inbuffer holds that block as read from a file, DiskLayer
''' copies it into the larger inBuf, and Plus_sizeof_uFactory0 and END_OF_DATA both equal its
''' length.
''' </summary>
Module Globals

    Public NewBoot As Boolean = True
    Public debugBoot As Boolean = False
    Public RadioPresent As Boolean = False

    ''' <summary>
    ''' Members without a value take the previous value plus one, so BR_19200 to BR_2400 are 1 to 4.
    ''' </summary>
    Public Enum Modem_Baud_Rate As Byte
        BR_38400 = 0
        BR_19200
        BR_9600
        BR_4800
        BR_2400
        ''' <summary>
        ''' The Old_ codes overlap the current ones. Old_BR_9600 restarts at 0, so Old_BR_4800 is 1
        ''' and Old_BR_2400 is 2, while Old_BR_19200 sits at &amp;HFF.
        ''' </summary>
        Old_BR_19200 = &HFF
        Old_BR_9600 = 0
        Old_BR_4800
        Old_BR_2400
    End Enum

    Public Enum Radio_Model As Byte
        Modem = 0
        Plus
    End Enum
    ''' <summary>
    ''' MODE_VSP to MODE_TX_VOICE count up from 1 to 7, and MODE_NXDN and MODE_Analog_wTone are
    ''' fixed at 11 and 14, which leaves gaps.
    ''' </summary>
    Public Enum ModeProtocols As Byte
        MODE_UNASSIGNED = 0
        MODE_VSP
        MODE_600HzModSetup
        MODE_ANALOG
        MODE_1KHZ_TEST
        MODE_SINE_GEN
        MODE_TX_CARRIER
        MODE_TX_VOICE
        MODE_NXDN = 11
        MODE_Analog_wTone = 14


        ''' <summary>
        ''' Old_MODE_RALREDOR_2_00 shares the value 2 with MODE_600HzModSetup. The implicit members
        ''' after &amp;H80 run up to &amp;H84 for Old_MODE_TX_CARRIER.
        ''' </summary>
        Old_MODE_RALREDOR_2_00 = 2
        Old_MODE_RX_BER = &H80
        Old_MODE_TX_BER
        Old_MODE_NORMAL_SYNC
        Old_MODE_FAST_SYNC_3
        Old_MODE_TX_CARRIER
        Old_MODE_TONE_GEN = &HA0
    End Enum
    ''' <summary>
    ''' The current codes are none 0, CTS/RTS 1 and XON/XOFF 2.
    ''' </summary>
    Public Enum FlowCntlModes As Byte
        MODE_FC_NONE = 0
        MODE_CTS_RTS
        MODE_XON_XOFF
        ''' <summary>
        ''' The old codes map differently: CTS/RTS is &amp;HFF, XON/XOFF is 0 and none is 1. As a
        ''' result, old XON/XOFF has the same number as current none.
        ''' </summary>
        Old_MODE_CTS_RTS = &HFF
        Old_MODE_XON_XOFF = &H0
        Old_MODE_FC_NONE = &H1
    End Enum

    Public LoadingFormData As Boolean = True

    Public Const Wide As Integer = 0
    Public Const Narrow As Integer = 1

    Public Const BD_PW As String = "BD_PW_PLACEHOLDER"


    Public LastPW As String
    Public StoredPW As String
    Public fwrev As Single          'last read firmware revision
    Public fwrevSTR As String       'last read firmware revision as string
    Public Upgradefwrev As String  'firmware revision of upgrade image

    Public debugEn As Boolean = False
    Public RadioType As Byte
    Public Const SST454 As Integer = 1
    Public Const RTX454 As Integer = 2
    Public Const JMX444 As Integer = 3
    Public Const JMX141 As Integer = 4
    Public Const SST444 As Integer = 5
    Public Const SST444D As Integer = 6
    Public Const JMX141D As Integer = 7
    Public Const PBS446D As Integer = 9
    Public Const JMX141X As Integer = 14
    Public Const SST444X As Integer = 15
    Public Const PBS446X As Integer = 16
    Public Const RQX456 As Integer = 18
    Public Const RQX457 As Integer = 20
    Public Const RQT151_451 As Integer = 32
    Public Const SZ_CHANNEL_STRUCT As Integer = 80
    Public MemMapId As Integer
    Public ModelName As String
    Public RadioModel As Byte
    Public VHFmodel As Boolean
    Public ModelDescription As String
    Public Model As String
    Public EEModelNum(6) As Byte
    Public NXDNmodel As Boolean = True
    Public FileName As String
    ''' <summary>
    ''' VB upper bounds are inclusive, so (8, 2) gives 9 rows of 3 values.
    ''' </summary>
    Public FreqCh(8, 2) As Long
    Public ChanIndex As Integer
    Public OldValue As String
    Public FreqToolTipText As String
    Public CustModBAL As Byte
    Public CustDevA As Byte
    Public CustDevN As Byte
    Public CustDevS As Byte
    Public LastChannel As Integer
    Public TempRamChan As Byte = 0
    Public TempRamChan2 As Byte = 0
    Public AdjRXFreq As Boolean
    Public CD_CAL_LOW As Single
    Public CD_CAL_HI As Single
    Public HighPower As Boolean = True
    Public OpenFileDialog1 As New OpenFileDialog()
    Public SaveFileDialog1 As New SaveFileDialog()
    Public MyPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SYRIREN"
    ''' <summary>
    ''' PwrTblFreq has 6 entries and PwrTblPwrLvl has 14, matching the 6 by 14 grid of PwrTblPot.
    ''' </summary>
    Public PwrTblFreq(5) As String
    Public PwrTblPwrLvl(13) As Double
    Public PwrTblPot(5, 13) As Integer
    Public PwrTblFreqIndex As Int16
    Public PwrTblPwrLvlIndex As Int16
    ''' <summary>
    ''' Each of these holds 9217 bytes, and DiskLayer saves and loads only the first 1676 bytes of
    ''' inBuf.
    ''' </summary>
    Public inBuf(9216) As Byte
    Public outBuf(9216) As Byte
    Public EEString As String
    Public address As Integer
    Public BootInProcess As Boolean = False


    Public EndofSRecord As Integer
    Public EndofPLRecord As Integer
    Public alignwarn As Boolean = True
    Public Warnformtxt As String
    Public tcMainIndex As Integer
    Public Key_image(32) As Byte
    Public Keystr As String
    Public CRC32str As String

    ''' <summary>
    ''' Holds 45001 rows of 4 bytes each.
    ''' </summary>
    Public Srec_image(45000, 3) As Byte
    Public IniData As types.IniDataStructure
    Public TempIniData As types.IniDataStructure
    Public SourceRadio As types.RadioDataStructure
    Public DestRadio As types.Radio2DataStructure
    Public SourceRadio2 As types.Radio2DataStructure
    Public P_Data As types.Print_Data
    Public KeyData As types.KeyDataStructure
    Public LastFreq As Short
    Public LastPower As Short
    Public tcAlignIndex As Short
    Public EEFlag1_0 As Byte
    Public JMX141QcTbl(52) As Byte
    ' RNET_Enabled gets set when the user alignment doesn't match the saved alignment
    Public RNET_Enabled As Boolean
    Public NXDN_Mic_PreAmp_Disable As Boolean
    Public Analog_Mic_PreAmp_Disable As Boolean
    Public CTSPol As Boolean
    Public RXDef_En As Boolean
    Public Audio_PA_En As Boolean
    Public EEFlag1_1 As Byte
    Public TX_PreEmph_En As Boolean
    Public RX_SQ_En As Boolean
    Public CarDetPolOut As Boolean
    Public PTT_Pol As Boolean
    Public MonInputPol As Boolean
    Public TX_Aud_In_Mute_En As Boolean
    Public RX_Aud_Out_Mute_En As Boolean
    Public SyncMethod As Boolean
    Public TestPinMode As Byte

    Public full_restore As Boolean
    Public Restore As Boolean
    Public Init As Boolean = False
    Public InitProgram As Boolean = True

    Public SearchResult As Integer
    Public outBufCtr As Integer
    Public MyFileName As String
    Public Echo As String
    Public Echo2 As String
    Public AvComPorts(256) As String
    Public comavail As Boolean
    Public CurrComPort As Integer
    Public CurrFingerCode As String
    Public ComSpeed As Integer
    'This word will contain all of the legacy info for the radio.
    'These include, sql type, channel spacing, power correction, etc...
    Public iniCfg1 As Byte
    Public iniCfg2 As Byte
    Public Splash As Boolean = True
    Public Reading As Boolean
    Public startup As Boolean = True
    ''' <summary>
    ''' Used as a set of bit flags, with bits named by the DataChanged enum.
    ''' </summary>
    Public ChangesMade As Integer = 0
    'Bits of ChangesMade
    Public Enum DataChanged As Integer
        ''' <summary>
        ''' &amp;H800 is bit 11.
        ''' </summary>
        NXDNGroupSettings = &H800
    End Enum
    Public ProgramWait As Integer = 0
    Public TX_TimeOut As UInt16
    Public ProgBar1Num As Integer

    Public RedLedCntl As UInt16
    Public GreenLedCntl As UInt16
    Public CompLocation As String

    Public RadioOnTime As String
    Public Total_TX_Time As String
    Public NumofPTTs As String
    Public MaxTemp As String
    Public MinTemp As String
    Public TimeOver75 As String
    Public TimeOverFBTemp As String
    Public TOT_Act As String
    Public RXSynthOOL As String
    Public TXSynthOOL As String
    Public TimesTurnOn As String
    Public TimesTurnOff As String
    Public SaveDataErrorCheck As String = ""
    ''' <summary>
    ''' -1 and 0 are the integer values VB gives True and False.
    ''' </summary>
    Public Const TX As Integer = -1
    Public Const RX As Integer = 0
    Public Const UHF_BAND As Integer = 1
    Public Const VHF_BAND As Integer = 0
    Public AlignBandWidth As Integer
    Public NewKeys As Byte = 0
    Public mo, day, year, hour, minute As Short
    Public KeyIndex As Short
    Public MyLength As Integer
    Public Const Plus_sizeof_uFactory0 As Integer = 1676

    Public Read_Keys As Boolean = False
    Public FileCancel As Boolean
    ''' <summary>
    ''' Declared without a type, so each of these arrays is held as an Object. At every position
    ''' listed in CustonDQCIndex, this table holds that entry's own index into CustonDQCvalue. For
    ''' example, position 57 holds 0 and position 144 holds 20.
    ''' </summary>
    Public CTCSS_DQCvalue = New Integer() {0, 201, 202, 203, 204, 205, 206, 207, 208, 209,
        210, 211, 212, 213, 214, 215, 216, 217, 218, 219,
        220, 221, 222, 223, 224, 225, 226, 227, 228, 229,
        230, 231, 232, 233, 234, 235, 236, 237, 238, 239,
        241, 242, 243, 244, 0, 245, 246, 247, 248, 249,
        250, 251, 1, 2, 3, 4, 5, 0, 6, 7,
        8, 1, 9, 10, 11, 12, 13, 14, 15, 16,
        17, 2, 18, 19, 20, 21, 22, 3, 23, 24,
        25, 26, 27, 28, 29, 30, 4, 31, 5, 32,
        33, 34, 35, 6, 36, 7, 8, 37, 38, 39,
        9, 40, 10, 41, 42, 43, 11, 44, 12, 45,
        46, 47, 13, 48, 49, 50, 51, 52, 53, 54,
        55, 56, 57, 14, 15, 16, 17, 18, 58, 59,
        60, 61, 62, 63, 19, 64, 65, 66, 67, 68,
        69, 70, 71, 72, 20, 73, 74, 75, 76, 77,
        78, 79, 80, 81, 82, 83}
    ''' <summary>
    ''' Holds 21 values, running parallel to CustonDQCIndex: entry k of one list pairs with entry k
    ''' of the other.
    ''' </summary>
    Public CustonDQCvalue = New Integer() {36, 53, 122, 145, 212, 225, 246, 252, 255, 266,
        274, 325, 332, 356, 446, 452, 454, 455, 462, 523,
        645}
    Public CustonDQCIndex = New Integer() {57, 61, 71, 77, 86, 88, 93, 95, 96, 100,
        102, 106, 108, 112, 123, 124, 125, 126, 127, 134,
        144}
    ''' <summary>
    ''' Upper bound 1675 gives 1676 bytes, the same as END_OF_DATA (&amp;H68C, which is 1676).
    ''' readRadioData fills it from a file before copying it into inBuf.
    ''' </summary>
    Public inbuffer(1675) As Byte
    Public Const START_OF_DATA As Integer = &H0
    Public Const END_OF_DATA As Integer = &H68C

    ''' <summary>
    ''' Character sets: IDstr is the digits alone, IDstr2 adds '.', IDstr3 adds '-', and IDstr4 adds
    ''' both. HEXstr places each hex digit at its own value, so 'A' sits at zero-based index 10.
    ''' </summary>
    Public Const Tonestr As String = "123456789"
    Public Const IDstr As String = "0123456789"
    Public Const IDstr2 As String = "0123456789."
    Public Const IDstr3 As String = "0123456789-"
    Public Const IDstr4 As String = "0123456789.-"
    Public Const HEXstr As String = "0123456789ABCDEF"
    Public AFreqHigh As Long
    Public AFreqLow As Long
    Public AFreqMid As Long
    Public Password As String
    Public Const NTABS As Integer = 14
    Public Const NTABS2 As Integer = 32
    Public Const NTABS3 As Integer = 25
    Public Const NTABS4 As Integer = 55
End Module
