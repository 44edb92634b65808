Module Star_Globals
    ''' <summary>
    ''' These are shared module-wide, with one copy for the whole program.
    ''' </summary>
    Public BAUDRATE, IntCount, timeout3 As Integer
    Public Rxdata As String
    '---Control -------------------
    Public Const cmd_Reset As String = "*00" & vbCr
    Public Const cmd_Wrt_RAM_wRst As String = "*02"
    Public Const cmd_Update_EE As String = "*04" & vbCr
    Public Const cmd_Rd_RAM As String = "*05"
    Public Const cmd_Rd_Firm As String = "*06" & vbCr        '*06<cr> 	Read radio firmware version
    Public Const cmd_Rd_Model As String = "*07" & vbCr      '*07<cr> 	Read radio model type
    Public Const cmd_Dmp_EE_Term As String = "*08" & vbCr 'removed wrt option '1' control char*08[w]; dumps one page of EEPROM code to serial port.
    '----- Special Commands -------------------------------------------------------------------------
    Public Const cmd_Wrt_Freq As String = "*09"          ' control char*09<n>I<a><cr>; If data is present it writes the frequency entry table index byte to the EEPROM
    '----- Aligns TYPE A -------------------------------------------------------------------------------
    Public Const cmd_Aux_Out_Lvl As String = "*10"      '*10 1<cr> Aux Audio Channel Output Level
    Public Const cmd_CD_On As String = "*11"      '*11 1<cr> Toggle Carrier Detect (Carrier Detect On)
    Public Const cmd_CD_Off As String = "*12"      '*12 1<cr> Toggle Carrier Detect (Carrier Detect Off)

    ''' <summary>
    ''' Key and unkey already include the terminator, so nothing is appended to them.
    ''' </summary>
    Public Const cmd_KEY_PTT As String = "*13" + vbCr     '*13 1<cr> PTT (Key Transmitter On)
    Public Const cmd_UN_KEY_PTT As String = "*14" + vbCr   '*14 0<cr> PTT (Un-Key Transmitter On)

    Public Const cmd_Aux_In_Lvl As String = "*15"     '*15 1<cr> Returns the On-Board AD Value
    '---Analysis -----------------------------------------------------------------------------------------
    Public Const cmd_Pos_Freq_Trm As String = "*16+"    '+ Positive Fine Frequency Tweak
    Public Const cmd_Neg_Freq_Trm As String = "*16-"    '- Negative Fine Frequency Tweak

    '---Alignment ----------------------------------------------------------------------------------------------------
    Public Const cmd_Hi_Power As String = "*17"  'Tx Power High
    Public Const cmd_Lo_Power As String = "*18"  'Tx Power Low
    Public Const cmd_Bal As String = "*19"  'Balance
    Public Const cmd_Dev As String = "*20"  'Deviation

    Public Const cmd_Algn_BAL_Lo As String = "*24"
    Public Const cmd_Algn_BAL_Hi As String = "*26"
    Public Const cmd_Algn_Dev_Lo As String = "*27"
    Public Const cmd_Algn_Dev_Hi As String = "*29"

    '---Header Indicators ----------------------------------------------------------------------------------
    Public Const cmd_Set_Red_LED As String = "*41"  ' '1 turns the red header indicator on, a '-1' value turns it off.
    Public Const cmd_Set_Grn_LED As String = "*42"  ' '1 turns the green header indicator on, a '-1' value turns it off.

    '---Carrier Detect ----------------------------------------------------------------------------------------------------
    Public Const cmd_CD_Hi_Cal_Pnt As String = "*44" ' '(CD Hi Value) Sets the Carrier Detect Hi Calibration Value.
    Public Const cmd_CD_Lo_Cal_Pnt As String = "*45" ' '(CD Lo Value) Sets the Carrier Detect Lo Calibration Value.

    '---Control -----------------------------------------------------------------------------------------------
    Public Const cmd_Set_Pwr_Pot As String = "*46" ' '2<n>I<next byte*2>I<power pot value>:    Enter Power Pot value.
    Public Const cmd_Wrt_RAM_woRst As String = "*47" '  ' '1' Read firmware type, '2<n>I<index number><cr>' write index value.

    '---Special Commands -------------------------------------------------------------------------------------------------------------
    Public Const cmd_Set_Norm_SQ As String = "*480" + vbCr     '*480<cr>    Enter Normal CD Squelch
    Public Const cmd_Set_Open_SQ As String = "*481" + vbCr     '*481<cr>    Enter Open CD Squelch
    Public Const cmd_Set_Tone_Level As String = "*49"    ' Tone level set by tuning software prior to tuning radio 
    Public Const cmd_Set_Backup As String = "*50" + vbCr 'Saves tuning parameters to the EEPROMs 
    Public Const cmd_Get_Backup As String = "*51" + vbCr 'Restores tuning parameters from the EEPROMs.

    '---Encryption -------------------------------------------------------------------------------------------------------------
    'Non interactive encryption commands
    Public Const cmd_KeyTag As String = "*52"            'Sets key tag.
    Public Const cmd_KeyTX_Encrypt As String = "*54"     'KeyTX/Encrypt – Sets an Encrypting Key.
    Public Const cmd_KeyLoad As String = "*57k"          'Key Load – Loads an enhanced encryption key 
    ''' <summary>
    ''' All three key-state commands share code 58, and the word after the code selects the action.
    ''' That word is sent as part of the constant.
    ''' </summary>
    Public Const cmd_ZeroKeyData As String = "*58Zeroizek"
    Public Const cmd_ActivatKeyData As String = "*58Activatek"
    Public Const cmd_DeActivatKeyData As String = "*58DeActivatek"
    '---Table Programming ---------------------------------------------------------------------------------------
    Public Const cmd_Set_Freq_Idx As String = "*60"   '[255]I<list index>.I<frequency table index number.L<eeprom index low><eeprom index high>: - Set the frequency table index register in EEPROM.
    Public Const cmd_Set_Pwr_Idx As String = "*61"    '[255]I<n>.  - Set the power table index register in EEPROM.
    '---Test ------------------------------------------------------------------------------------------------------------------------
    'Set Power Frequency
    Public Const cmd_Set_Pwr_Freq As String = "*64"   'I<5544>: - If given a disabled power frequency it will enable it, responding 'Enabled' if successful.
    'Set Power Array Value
    Public Const cmd_Set_Pwr_Ary_Val As String = "*65"    'I<5544>L<n>H<n>: - Enter n of 5544 list for power. Disabled or enabled, high or low.
    Public Const cmd_Wr_Pwr_Val As String = "*68"
    '*70<important>I<11>I<000>: Portable radio uses: P = wide, L = narrow
    Public Const cmd_Set_Bandwidth_Mode As String = "*70"
    Public Const cmd_Set_DateLastProgrammed As String = "*72"
    Public Const cmd_Set_ChannelBW As String = "*73"
    '---Bootloader --------------------------------------------------------------------------------------------------------------------
    Public Const cmd_Bootloader As String = "*77"    'Execute Bootloader Mode

    '---Control-------------------------------------------------------------------------------------------------------------
    Public Const cmd_Dmp_RadioUsage As String = "*89" + vbCr
    Public Const cmd_Radio_Status As String = "*96" + vbCr
    Public Const cmd_Radio_SoftwareChannel As String = "*99"

End Module
