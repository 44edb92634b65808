Module DTX_EEPROM_Globals

    Public Const Plus_EEstCypher As Integer = &H0
    ''' <summary>
    ''' &amp;H1B00 is 6912, or 54 × 128.
    ''' </summary>
    Public Const Plus_EE_CMACkey As Integer = &H1B00                      'set next addr to be 128 aligned.
    Public Const Plus_EETXchCypher As Integer = &H1BA4                    '32 bytes
    Public Const Plus_EERXCypher As Integer = &H1BAC                      'next Addr should be even
    'this should always start on an even address
    Public Const Plus_EEchTXkeyDLP As Integer = &H1BB4
    Public Const Plus_EEchkeyDLP As Integer = &H1BD4

    ''' <summary>
    ''' 256 bytes after &amp;H1BD4.
    ''' </summary>
    Public Const Plus_StROMFlags As Integer = &H1CD4                      ' next addr even
    Public Const Plus_StROMFlags1 As Integer = &H1CD6                     '*        D0-D4 Reserved Set to zero

    Public Const Plus_ROMRedLedCntl As Integer = &H1CD8
    Public Const Plus_ROMGreenLedCntl As Integer = &H1CDA
    Public Const Plus_IfOffset As Integer = &H1CDC                        'S16
    ''' <summary>
    ''' Twelve bytes from &amp;H1CDE end just before &amp;H1CEA, the next field.
    ''' </summary>
    Public Const Plus_s8SerialNumber As Integer = &H1CDE                 'Serial Number 11 characters total add 1 for null
    Public Const Plus_EETXTOUT As Integer = &H1CEA
    ''' <summary>
    ''' Low starts at &amp;H1CEC and high at &amp;H1CF0, four bytes each.
    ''' </summary>
    Public Const Plus_EEFREQLOW As Integer = &H1CEC                         'Fixed low limit
    Public Const Plus_EEFREQHI As Integer = &H1CF0                          'Fixed high limit
    ''' <summary>
    ''' These sit three bytes apart, so each frequency takes 3 bytes.
    ''' </summary>
    Public Const Plus_AFREQ1 As Integer = &H1D00                          'ALIGN FREQ 1 TO BE PUT IN S3 UHF
    Public Const Plus_AFREQ2 As Integer = &H1D03                          'ALIGN FREQ 2 TO BE PUT IN S3 UHF
    Public Const Plus_AFREQ3 As Integer = &H1D06                          'ALIGN FREQ 3 TO BE PUT IN S3 UHF
    Public Const Plus_EE_ABAL As Integer = &H1D0A                      'align balance low
    Public Const Plus_EE_ABAH As Integer = &H1D0C                    'align balance high
    ''' <summary>
    ''' These fields sit in pairs two bytes apart. The trailing decimals match, for example
    ''' &amp;H1D0E = 7438.
    ''' </summary>
    Public Const Plus_EE_u16AutoDevNLo As Integer = &H1D0E '7438   'num_val_auto_dev_low
    Public Const Plus_EE_u16AutoDevNHi As Integer = &H1D10  '7440   'num_val_auto_dev_hi
    Public Const Plus_EE_u16AutoDevSLo As Integer = &H1D12  '7442   'shift_val_auto_dev_low
    Public Const Plus_EE_u16AutoDevSHi As Integer = &H1D14  '7444   'shift_val_auto_dev_high
    Public Const Plus_EE_u16AutoDevALo As Integer = &H1D16  '7446   'auto_val_dev_low
    Public Const Plus_EE_u16AutoDevAHi As Integer = &H1D18  '7448   'auto_val_dev_high
    ''' <summary>
    ''' Unlike the fields around them, these are hex strings without &amp;H and must be parsed as
    ''' hex: "1D22" is 7458. They cover one byte each, &amp;H1D22 to &amp;H1D27.
    ''' </summary>
    Public Const Plus_EEModelBand As String = "1D22"				    ' &H01        	/* 000X 0000  1UHF, 0VHF R */
    Public Const Plus_EEModelSubBand As String = "1D23"                    ' &H02    '*  0=Narrowband only 1=Wideband capable
    Public Const Plus_EEModelConn As String = "1D24"                       ' &H1D    ' 	 //00011101 = Connectors A, D, U and B 0X1D
    Public Const Plus_EEModelChBw As String = "1D25"                       ' &H00    'Radio Channel Spacing 0=12.5khz, 1=25khz
    Public Const Plus_EEModelMaxPwr_Reg As String = "1D26"                 ' &H00    'max power level, region code (1=-Board only US, 2=EUR+Board only)
    Public Const Plus_EEModelReg As String = "1D27"                        ' &HFF    'region alpha character (hex value)
    Public Const Plus_s8aManYr As Integer = &H1D30
    Public Const Plus_s8aManWk As Integer = &H1D32
    Public Const Plus_u8CustomerIDNum As Integer = &H1D34 '7476   'u8CustomerIDNum

    Public Const Plus_EEChanStart As Integer = &H1D5C

    ''' <summary>
    ''' Offset values run from 48 to 78 in two-byte steps, skipping 58 and 62.
    ''' </summary>
    Public Const Plus_EE_TXFreqTrimOffset As Integer = 48                  'curr_ee.u8_tx_fct 1056
    Public Const Plus_EE_RXFreqTrimOffset As Integer = 50                  'curr_ee.u8_rx_mixer 1058 //TRX_electrical
    Public Const Plus_EE_ModBalOffset As Integer = 52                      'curr_ee.u8_mod_bal	1060 //TRX_electrical


    Public Const Plus_EE_DeviationOffset As Integer = 54             'curr_ee.u8_mod_amp	1062 //TRX electrical
    Public Const Plus_EE_AuxInGainOffset As Integer = 56                  'curr_ee.u8_Aux_in_gain	1064 //TRX_electrical
    Public Const Plus_EE_AuxOutGainOffset As Integer = 60                  'curr_ee.u8_rx_Aux_out_gain 1068 //TRX_electrical
    Public Const Plus_EE_AfPaGainOffset As Integer = 64                    'curr_ee.u8_AfPaGain	1072
    Public Const Plus_EE_PowLowOffset As Integer = 66                      'curr_ee.u8_pow_cal_low  1074 //Power Cal
    Public Const Plus_EE_PowHiOffset As Integer = 68                       'curr_ee.u8_pow_cal_hilo_curve 1076 //Power Cal

    Public Const Plus_EE_u16DeviationS As Integer = 70             '1080  'num_val_dev_low	  1080 // u8 CK001
    Public Const Plus_EE_u16DeviationN As Integer = 72             '1082  'num_val_dev_high	  1082 // u8 CK002

    'Calibration Check new nv elec function struction variable
    Public Const Plus_EE_CarDetOffOffset As Integer = 76
    Public Const Plus_EE_CarDetOnOffset As Integer = 74
    Public Const Plus_EE_ChanBandWidthOffset As Integer = 78

    'End Calibration Check new nv elec function struction variable
    'Global Storage
    Public Const Plus_EE_s8PassWord As Integer = &H1FDC '8156
    ''' <summary>
    ''' Thirteen 16-bit levels take 26 bytes, and &amp;H1FE6 + 26 = &amp;H2000, the next field.
    ''' </summary>
    Public Const Plus_EE_u16aPowerLevels As Integer = &H1FE6 '8166 	'NUM_DISCRETE_PWRS = 13
    Public Const Plus_EE_u8aPowerPotValues As Integer = &H2000  '8192	
    ''' <summary>
    ''' 20 bytes lie before &amp;H2058, which is room for five 32-bit frequencies.
    ''' </summary>
    Public Const Plus_EE_u32PotFrequencys As Integer = &H2044 '8260

    'Ram Storage
    Public Const Plus_Ram_u16CommonPwrLow As Integer = &H2058  '8280
    Public Const Plus_Ram_u16CommonPwrHigh As Integer = &H205A '8282

    ''' <summary>
    ''' These are four bytes apart even though they are typed s16.
    ''' </summary>
    Public Const Plus_Ram_s16CdLowCal As Integer = &H207C  '8316   /* Low point for Carrier Detect   */
    Public Const Plus_Ram_s16CdHiCal As Integer = &H2080   '8320   /* High point for Carrier Detect   */
    Public Const Plus_Ram_u32dop As Integer = &H2084  '8324    /* Controls Protocol Manager   */
    Public Const Plus_Ram_u8protocol As Integer = &H2088  '8328  'u8protocol;		/* zero for VSP, 1 for QCOMM */
    Public Const Plus_Ram_Data_u8rx_gain As Integer = &H208A  '8330 /* U8 Relative VSP gain Rx */
    Public Const Plus_Ram_Data_u8rx_offset As Integer = &H208B  '8331 /* Is it really offsetting things? (w. what?) */
    Public Const Plus_Ram_SUID As Integer = &H208C                        ''8332

    ''' <summary>
    ''' The NXDN fields are packed with no gaps from &amp;H208E to &amp;H2095: u16 fields take two
    ''' bytes and u8 fields take one.
    ''' </summary>
    Public Const stNXDN_u16rxgroup As Integer = &H208E  '8334
    Public Const stNXDN_u16destination As Integer = &H2090 '8336
    Public Const stNXDN_u8tx_type As Integer = &H2092  '8338
    Public Const u8NXDN_squelch_type As Integer = &H2093
    Public Const stNXDN_u8rxran As Integer = &H2094
    Public Const stNXDN_u8txran As Integer = &H2095

    'End Ram function struction variable


    ' If radio test, Channel full amplitude enable bit (1 = enable 0 = disable)	for 2 way analog mode
    Public Const st2wayAnalog As Integer = &H20CE '8398
    Public Const Plus_st2wayAnalog_u8TxToneNum As Integer = &H20CE '8398			/* 1 = Tone 1 - 1 = Tone 9 0 = Invalid*/
    Public Const Plus_st2wayAnalog_u8RxToneNum As Integer = &H20CF '8399			/* 1 = Tone 1 - 1 = Tone 9 0 = Invalid*/
    Public Const Plus_st2wayAnalog_u16CustomTxDCS As Integer = &H20D0 '8400			/* 100-1000 (DCS code) */
    Public Const Plus_st2wayAnalog_u16CustomRxDCS As Integer = &H20D2 '8402			/* 100-1000 (DCS code) */

    ''' <summary>
    ''' The flag blocks step by 8 bytes: &amp;H20D4 + 7 × 8 = &amp;H210C.
    ''' </summary>
    Public Const st2wayAnalog0_stFlags As Integer = &H20D4 '8404
    Public Const st2wayAnalog1_stFlags As Integer = &H20DC '8412
    Public Const st2wayAnalog2_stFlags As Integer = &H20E4 '8420
    Public Const st2wayAnalog3_stFlags As Integer = &H20EC '8428
    Public Const st2wayAnalog4_stFlags As Integer = &H20F4 '8436
    Public Const st2wayAnalog5_stFlags As Integer = &H20FC '8444
    Public Const st2wayAnalog6_stFlags As Integer = &H2104 '8452
    Public Const st2wayAnalog7_stFlags As Integer = &H210C '8460

    Public Const Plus_u16toneLevelAttenuation As Integer = &H210E '8462	Tone attenuation factors
End Module
