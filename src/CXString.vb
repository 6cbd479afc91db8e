''' <summary>
''' Holds the user-facing English text for a printer monitoring program as String constants, plus
''' seven Integer test-print values. It is a Module, so every member can be used anywhere in the
''' project without naming the module. Related entries share a prefix and a numeric suffix. That
''' suffix, not their order in this file, ties a text to the value it belongs with. Const values are
''' copied into the code that uses them when it is compiled, so any change to a text or number takes
''' effect only after that code is rebuilt.
''' </summary>
Module CXString
    ''' <summary>
    ''' Only a font family name is fixed here. Size and style are not stored, so whatever code
    ''' builds a font from this name has to supply them.
    ''' </summary>
    Public Const STR_FONT_NAME As String = "Arial" '20150123 CX-B +

    '***********************************************************************
    '   Tray icon
    '***********************************************************************
    Public Const STR_ICON_EXIT As String = "Exit"
    ''' <summary>
    ''' Neither tray text contains an ampersand, so these strings define no keyboard access key when
    ''' used as menu item text.
    ''' </summary>
    Public Const STR_ICON_OPEN As String = "Open the Status Monitor"

    '***********************************************************************
    '   File filter
    '***********************************************************************
    Public Const FILE_FIRMWARE As String = "Printer|*.prf|Configuration|*.cfg|Table|*.tbl|Laminator|*.lmf"
    ''' <summary>
    ''' Each filter is a series of description|pattern pairs joined by '|', the layout a Windows
    ''' Forms file dialog Filter expects. FILE_FIRMWARE above holds four pairs, so a 1-based
    ''' FilterIndex of 3 selects Table (*.tbl). An odd number of '|'-separated parts makes that
    ''' property throw an ArgumentException.
    ''' </summary>
    Public Const FILE_IPSEC_K As String = "Preshare Key|*.key|All(*.*)|*.*"
    ''' <summary>
    ''' When one description covers several extensions, the patterns are joined with ';'. This
    ''' single entry therefore matches both .pfx and .p12 files.
    ''' </summary>
    Public Const FILE_IPSEC_P As String = "Printer Certificate|*.pfx;*.p12"
    ''' <summary>
    ''' This is a single pair, so the dialog's filter list offers .cer as its only choice.
    ''' </summary>
    Public Const FILE_IPSEC_C As String = "CA Certificate|*.cer"
    ''' <summary>
    ''' FILE_IPSEC_X is the bare catch-all pair, identical to the second pair of FILE_IPSEC_K.
    ''' </summary>
    Public Const FILE_IPSEC_X As String = "All(*.*)|*.*"

    '***********************************************************************
    '   Printer Selector
    '***********************************************************************
    Public Const STR_SEL_NOPRINTER As String = "No Printer"
    ''' <summary>
    ''' These selector texts are told apart only by their exact wording. Editing one changes what
    ''' any comparison against that constant will match.
    ''' </summary>
    Public Const STR_SEL_ADDPRINTER As String = "Add Printer"
    Public Const STR_SEL_DELPRINTER As String = "Delete Printer"
    ''' <summary>
    ''' The separator is just a run of hyphens. It is text like the other selector entries, so
    ''' nothing in it marks it as unselectable.
    ''' </summary>
    Public Const STR_SEL_BAR As String = "--------------"
    ''' <summary>
    ''' The trailing '...' is part of the value, so a comparison against this constant must include
    ''' it.
    ''' </summary>
    Public Const STR_SEL_SCANNING As String = "Scan Printer..."    '20130916 CX-A

    '***********************************************************************
    '   Printer information
    '***********************************************************************
    '   0x11  Card Quantity Setting
    Public Const STR_CARDQUANTITY_0 As String = "Enough"
    ''' <summary>
    ''' Only suffixes 0 and 2 exist here, with no text for 1. A zero-based array built from this
    ''' group would therefore not line up with the suffixes.
    ''' </summary>
    Public Const STR_CARDQUANTITY_2 As String = "None"

    '   0x12  Film Code Setting
    Public Const STR_FILM_CODE_0 As String = "Standard(1000)"
    ''' <summary>
    ''' As with card quantity, there are suffixes 0 and 2 but no 1. The number in parentheses is
    ''' part of each label.
    ''' </summary>
    Public Const STR_FILM_CODE_2 As String = "Standard(750)"

    '   0x13  Powersave Mode Setting
    Public Const STR_POWERSAVEMODE_0 As String = " 5min"
    ''' <summary>
    ''' Suffixes 0 to 8 run without a gap, nine entries in all, so a zero-based list index equals
    ''' the suffix. Minutes rise in steps of 5 up to suffix 5 (30min), then jump to 45 and 60, and
    ''' suffix 8 is Off. ' 5min' carries a leading space so it has the same five-character width as
    ''' the two-digit entries.
    ''' </summary>
    Public Const STR_POWERSAVEMODE_1 As String = "10min"
    Public Const STR_POWERSAVEMODE_2 As String = "15min"
    Public Const STR_POWERSAVEMODE_3 As String = "20min"
    Public Const STR_POWERSAVEMODE_4 As String = "25min"
    Public Const STR_POWERSAVEMODE_5 As String = "30min"
    Public Const STR_POWERSAVEMODE_6 As String = "45min"
    Public Const STR_POWERSAVEMODE_7 As String = "60min"
    Public Const STR_POWERSAVEMODE_8 As String = "Off"

    '   0x14  Display Mode Setting
    Public Const STR_DISPLAYMODE_0 As String = "Total Counter"
    ''' <summary>
    ''' Five counters with suffixes 0 to 4 and no gaps, so a zero-based position and the suffix
    ''' agree.
    ''' </summary>
    Public Const STR_DISPLAYMODE_1 As String = "Head Counter"
    Public Const STR_DISPLAYMODE_2 As String = "Free Counter"
    Public Const STR_DISPLAYMODE_3 As String = "Cleaning Counter"
    Public Const STR_DISPLAYMODE_4 As String = "Error Counter"

    '   0x15  Card Type Setting
    Public Const STR_CARD_TYPE_0 As String = "PVC"
    ''' <summary>
    ''' Three materials with suffixes 0 to 2 and no gaps. Unlike the power-save and ink groups,
    ''' these have no padding space.
    ''' </summary>
    Public Const STR_CARD_TYPE_1 As String = "PET-G"
    Public Const STR_CARD_TYPE_2 As String = "HR-PET-G"     ' 20171017 XID-8000 +

    '   0x15  Ink Code Setting
    Public Const STR_INKCODE_0 As String = " YMCK"
    ''' <summary>
    ''' Suffix 1 is missing, so the ink names run 0, then 2 to 6. Every ink name starts with a
    ''' space, which any comparison or parse of these texts has to keep.
    ''' </summary>
    Public Const STR_INKCODE_2 As String = " YMCK-PO"
    Public Const STR_INKCODE_3 As String = " K"
    Public Const STR_INKCODE_4 As String = " YMCKK"
    Public Const STR_INKCODE_5 As String = " YMCK-UV"   '   20130822 TX-B12
    Public Const STR_INKCODE_6 As String = " K-UV-K"    '   20130822 TX-B12
    ''' <summary>
    ''' Suffixes 252 to 255 are tag and reader conditions rather than ink names. Each is bracketed,
    ''' contains its own number (for example '(254:No TAG)'), and has no leading space.
    ''' </summary>
    Public Const STR_INKCODE_252 As String = "(252:Invalid TAG Data)"
    Public Const STR_INKCODE_253 As String = "(253:Defective TAG)"
    Public Const STR_INKCODE_254 As String = "(254:No TAG)"
    Public Const STR_INKCODE_255 As String = "(255:Defective R/W)"
    ''' <summary>
    ''' STR_INKCODE_OTHER has no numeric suffix, so no single code is tied to it. Its text is the
    ''' plain word 'Unknown', not a bracketed number.
    ''' </summary>
    Public Const STR_INKCODE_OTHER As String = "Unknown"    '   20180428 XID-8000 +

    '   0x18  CardCode Setting
    Public Const STR_CARDCODE_0 As String = "Standard"
    ''' <summary>
    ''' Suffix 1 is again absent, so only 0 and 2 have card code texts.
    ''' </summary>
    Public Const STR_CARDCODE_2 As String = "Thin"          '   XF-A

    '***********************************************************************
    '   0x19  Optional Setting
    '***********************************************************************
    '   MagneticType
    Public Const STR_OPT_MG_0 As String = "None"
    ''' <summary>
    ''' In every optional-device group from here to the laminator, suffix 0 reads 'None'. A value of
    ''' zero therefore shows the same text in all of them.
    ''' </summary>
    Public Const STR_OPT_MG_1 As String = "ISO"
    Public Const STR_OPT_MG_2 As String = "JIS"

    '   IC-Contact Type
    Public Const STR_OPT_ICCONTACT_0 As String = "None"
    ''' <summary>
    ''' The contact IC group repeats the magnetic group's texts at the same suffixes (0 None, 1 ISO,
    ''' 2 JIS). They are still separate constants, so editing one group leaves the other unchanged.
    ''' </summary>
    Public Const STR_OPT_ICCONTACT_1 As String = "ISO"
    Public Const STR_OPT_ICCONTACT_2 As String = "JIS"

    '   IC-ContactLess R/W
    Public Const STR_OPT_ICRW_0 As String = "None"
    ''' <summary>
    ''' The reader, antenna, turnover, heater and lock groups all have two states only: 0 None and 1
    ''' Installed.
    ''' </summary>
    Public Const STR_OPT_ICRW_1 As String = "Installed"

    '   IC-ContactLess Antena
    Public Const STR_OPT_ICANTENA_0 As String = "None"
    Public Const STR_OPT_ICANTENA_1 As String = "Installed"

    '   CardTurnover 
    Public Const STR_OPT_TURNOVER_0 As String = "None"
    ''' <summary>
    ''' No constant here covers a suffix above 1. A device value of 2 or more in these two-state
    ''' groups has no text of its own.
    ''' </summary>
    Public Const STR_OPT_TURNOVER_1 As String = "Installed"

    '   BRH Heater
    Public Const STR_OPT_BRHEATER_0 As String = "None"
    Public Const STR_OPT_BRHEATER_1 As String = "Installed"

    '   Security Lock
    Public Const STR_OPT_SLOCK_0 As String = "None"
    Public Const STR_OPT_SLOCK_1 As String = "Installed"

    '   Laminator ( Cassette )
    Public Const STR_LAMINATOR_0 As String = "None"
    Public Const STR_LAMINATOR_1 As String = "Installed"   ' Cassette を誤ったため スナップボックスに変更をしたため
    ''' <summary>
    ''' Suffixes 1 and 2 hold the same text, 'Installed'. Shown to a user, they cannot be told
    ''' apart; only the underlying value distinguishes them.
    ''' </summary>
    Public Const STR_LAMINATOR_2 As String = "Installed"

    '  Sesstion Time out
    Public Const STR_SESSIONTIMEOUT_0 As String = "None"
    ''' <summary>
    ''' There are five entries: suffix 0 is None, followed by 10, 20, 30 and 60 minutes. All the
    ''' minute values are two digits, so unlike power save there is no padding.
    ''' </summary>
    Public Const STR_SESSIONTIMEOUT_1 As String = "10min"
    Public Const STR_SESSIONTIMEOUT_2 As String = "20min"
    Public Const STR_SESSIONTIMEOUT_3 As String = "30min"
    Public Const STR_SESSIONTIMEOUT_4 As String = "60min"

    '  IPSec Mode setting 
    Public Const STR_IPSECTYPE_0 As String = "Preshared Key"
    ''' <summary>
    ''' Suffixes 0 to 2 list key, printer certificate and CA certificate. This is the same order as
    ''' FILE_IPSEC_K, FILE_IPSEC_P and FILE_IPSEC_C above.
    ''' </summary>
    Public Const STR_IPSECTYPE_1 As String = "Printer Certificate"
    Public Const STR_IPSECTYPE_2 As String = "CA Certificate"

    '  Laminator Cassette
    Public Const STR_LAMI_CASSETTE_0 As String = "No Cassette"
    ''' <summary>
    ''' The cassette has two states, 0 for none and 1 for detected. The texts describe detection
    ''' rather than installation.
    ''' </summary>
    Public Const STR_LAMI_CASSETTE_1 As String = "Cassette is Detected"
    ''' <summary>
    ''' Suffix n gives 90 + 5n degrees C, from 00 (90) to 22 (200), 23 entries in all. For example,
    ''' 07 is 90 + 35 = 125deg.C. The two-digit values have a leading space, so every entry is eight
    ''' characters long.
    ''' </summary>
    Public Const STR_LAMI_TEMP_00 As String = " 90deg.C"
    Public Const STR_LAMI_TEMP_01 As String = " 95deg.C"
    Public Const STR_LAMI_TEMP_02 As String = "100deg.C"
    Public Const STR_LAMI_TEMP_03 As String = "105deg.C"
    Public Const STR_LAMI_TEMP_04 As String = "110deg.C"
    Public Const STR_LAMI_TEMP_05 As String = "115deg.C"
    Public Const STR_LAMI_TEMP_06 As String = "120deg.C"
    Public Const STR_LAMI_TEMP_07 As String = "125deg.C"
    Public Const STR_LAMI_TEMP_08 As String = "130deg.C"
    Public Const STR_LAMI_TEMP_09 As String = "135deg.C"
    Public Const STR_LAMI_TEMP_10 As String = "140deg.C"
    Public Const STR_LAMI_TEMP_11 As String = "145deg.C"
    Public Const STR_LAMI_TEMP_12 As String = "150deg.C"
    Public Const STR_LAMI_TEMP_13 As String = "155deg.C"
    Public Const STR_LAMI_TEMP_14 As String = "160deg.C"
    Public Const STR_LAMI_TEMP_15 As String = "165deg.C"
    Public Const STR_LAMI_TEMP_16 As String = "170deg.C"
    Public Const STR_LAMI_TEMP_17 As String = "175deg.C"
    Public Const STR_LAMI_TEMP_18 As String = "180deg.C"
    Public Const STR_LAMI_TEMP_19 As String = "185deg.C"
    Public Const STR_LAMI_TEMP_20 As String = "190deg.C"
    Public Const STR_LAMI_TEMP_21 As String = "195deg.C"
    Public Const STR_LAMI_TEMP_22 As String = "200deg.C"

    ''' <summary>
    ''' Suffix n gives 3.0 + 0.5n mm/s, from 00 (3.0) to 18 (12.0), 19 entries in all. For example,
    ''' 09 is 3.0 + 4.5 = 7.5mm/s. Values below 10 get one leading space to match the
    ''' eight-character width of '10.0mm/s'.
    ''' </summary>
    Public Const STR_LAMI_SPEED_00 As String = " 3.0mm/s"
    Public Const STR_LAMI_SPEED_01 As String = " 3.5mm/s"
    Public Const STR_LAMI_SPEED_02 As String = " 4.0mm/s"
    Public Const STR_LAMI_SPEED_03 As String = " 4.5mm/s"
    Public Const STR_LAMI_SPEED_04 As String = " 5.0mm/s"
    Public Const STR_LAMI_SPEED_05 As String = " 5.5mm/s"
    Public Const STR_LAMI_SPEED_06 As String = " 6.0mm/s"
    Public Const STR_LAMI_SPEED_07 As String = " 6.5mm/s"
    Public Const STR_LAMI_SPEED_08 As String = " 7.0mm/s"
    Public Const STR_LAMI_SPEED_09 As String = " 7.5mm/s"
    Public Const STR_LAMI_SPEED_10 As String = " 8.0mm/s"
    Public Const STR_LAMI_SPEED_11 As String = " 8.5mm/s"
    Public Const STR_LAMI_SPEED_12 As String = " 9.0mm/s"
    Public Const STR_LAMI_SPEED_13 As String = " 9.5mm/s"
    Public Const STR_LAMI_SPEED_14 As String = "10.0mm/s"
    Public Const STR_LAMI_SPEED_15 As String = "10.5mm/s"
    Public Const STR_LAMI_SPEED_16 As String = "11.0mm/s"
    Public Const STR_LAMI_SPEED_17 As String = "11.5mm/s"
    Public Const STR_LAMI_SPEED_18 As String = "12.0mm/s"

    ''' <summary>
    ''' Cooling times follow no fixed step. Suffixes 0 to 6 give 0, 5, 7, 10, 15, 20 and 30 seconds,
    ''' so a time has to be looked up by suffix rather than calculated. Single-digit times are
    ''' padded to five characters.
    ''' </summary>
    Public Const STR_LAMI_COOL_0 As String = " 0sec"
    Public Const STR_LAMI_COOL_1 As String = " 5sec"
    Public Const STR_LAMI_COOL_2 As String = " 7sec"
    Public Const STR_LAMI_COOL_3 As String = "10sec"
    Public Const STR_LAMI_COOL_4 As String = "15sec"
    Public Const STR_LAMI_COOL_5 As String = "20sec"
    Public Const STR_LAMI_COOL_6 As String = "30sec"

    '***********************************************************************
    '   Print Test
    '***********************************************************************
    Public Const STR_TEST_PAT_0 As String = "Standard Pattern(Single/Both)"
    ''' <summary>
    ''' Each STR_TEST_PAT_n has a VAL_TEST_PAT_n below with the same suffix. Suffixes 0 to 6 run
    ''' without gaps, giving seven patterns.
    ''' </summary>
    Public Const STR_TEST_PAT_1 As String = "Print/Media Settings"
    Public Const STR_TEST_PAT_2 As String = "Interface Settings"
    Public Const STR_TEST_PAT_3 As String = "Option/Laminator Settings" '   XF-A
    Public Const STR_TEST_PAT_4 As String = "Printer Information Settings"
    Public Const STR_TEST_PAT_5 As String = "Configuration Settings"
    Public Const STR_TEST_PAT_6 As String = "All Settings(5pages)" 'Test print all 20160726 V2.1.1.0+

    ''' <summary>
    ''' The values are not consecutive: 7, 9, 10, 11, 32, 33 and 44. A list position therefore
    ''' matches the suffix but not the value. For example, position 4, 'Printer Information
    ''' Settings', pairs with VAL_TEST_PAT_4, which is 32.
    ''' </summary>
    Public Const VAL_TEST_PAT_0 As Integer = 7
    Public Const VAL_TEST_PAT_1 As Integer = 9
    Public Const VAL_TEST_PAT_2 As Integer = 10
    Public Const VAL_TEST_PAT_3 As Integer = 11
    Public Const VAL_TEST_PAT_4 As Integer = 32
    Public Const VAL_TEST_PAT_5 As Integer = 33
    Public Const VAL_TEST_PAT_6 As Integer = 44
    '***********************************************************************
    '   Error Message
    '***********************************************************************
    Public Const STR_ERR_BOOT As String = "Boot Mode"
    ''' <summary>
    ''' STR_ERR_PRT has the same text as STR_STT_255, and STR_ERR_LAMI has the same text as
    ''' STR_SLM_255. A displayed text alone cannot show which constant produced it.
    ''' </summary>
    Public Const STR_ERR_PRT As String = "Printer Error"
    Public Const STR_ERR_NONE As String = "Printer is not found"
    Public Const STR_ERR_BUSY As String = "Printer is busy"
    Public Const STR_ERR_LAMI As String = "Laminator Error"

    '***********************************************************************
    '   Printer Status MESSAGE
    '***********************************************************************
    Public Const STR_STT_000 As String = "Ready"                    '20000 0x000
    ''' <summary>
    ''' The printer status suffixes jump from 007 to 050 and from 063 to 255. Only the states listed
    ''' here have a text.
    ''' </summary>
    Public Const STR_STT_001 As String = "Initializing"             '20001 0x000
    Public Const STR_STT_003 As String = "Offline Mode"             '20003 0x003
    Public Const STR_STT_004 As String = "Transport Mode"           '20004 0x004
    Public Const STR_STT_005 As String = "Cleaning Mode"            '20005 0x005
    Public Const STR_STT_007 As String = "Preheating"               '20007 0x007

    ''' <summary>
    ''' STR_STT_050 and STR_STT_061 both read 'Printing', so two different states share one text.
    ''' </summary>
    Public Const STR_STT_050 As String = "Printing"                 '20050 0x032
    Public Const STR_STT_051 As String = "Card Loading"             '20051 0x033
    Public Const STR_STT_052 As String = "Card Transporting"        '20052 0x034
    Public Const STR_STT_053 As String = "MG Encoding"              '20053 0x035
    Public Const STR_STT_055 As String = "Contact IC Encoding"      '20055 0x037 20160705 V2.0.6.0+ &
    Public Const STR_STT_056 As String = "No-Contact IC Encoding"   '20056 0x038 20160705 V2.0.6.0+ &
    Public Const STR_STT_057 As String = "Retransfer"               '20057 0x039
    Public Const STR_STT_061 As String = "Printing"                 '20061 0x03D CX-B_13 20150130 +
    ''' <summary>
    ''' STR_STT_062 has the same text as the laminator's STR_SLM_001. Only the prefix, STT or SLM,
    ''' separates printer from laminator.
    ''' </summary>
    Public Const STR_STT_062 As String = "Power Saving"             '20062 0x03E
    Public Const STR_STT_063 As String = "Heating"                  '20063 0x03F 20151106 V1.0.7.0 +
    Public Const STR_STT_255 As String = "Printer Error"            '20255 0X0FF

    '***********************************************************************
    '   Laminator Status MESSAGE
    '***********************************************************************
    Public Const STR_SLM_000 As String = "Ready"                    '21000 0x000
    ''' <summary>
    ''' Laminator suffixes run 000 to 002, then 015 to 021, then 254 and 255. No text exists for the
    ''' values in between.
    ''' </summary>
    Public Const STR_SLM_001 As String = "Power Saving"             '21001 0x001
    Public Const STR_SLM_002 As String = "Low Power Mode"           '21002 0x002
    Public Const STR_SLM_015 As String = "Download Mode"            '21015 0x00F
    Public Const STR_SLM_016 As String = "Initializing"             '21016 0x010
    Public Const STR_SLM_017 As String = "Preheating"               '21017 0x011
    Public Const STR_SLM_018 As String = "Laminating"               '21018 0x012   '20150507 CX-B_23 +
    Public Const STR_SLM_019 As String = "Cleaning"                 '21019 0x013
    Public Const STR_SLM_020 As String = "Senser Testing"           '21020 0x014
    Public Const STR_SLM_021 As String = "Motor Testing"            '21021 0x015
    Public Const STR_SLM_254 As String = "Laminator is not found."  '22554 0x0FE
    Public Const STR_SLM_255 As String = "Laminator Error"          '22555 0X0FF

    '***********************************************************************
    '   CheckBox Message
    '***********************************************************************
    Public Const STR_SECURIY_LOCK As String = "Security Lock"      'getPrinterStatus
    ''' <summary>
    ''' These are two opposite texts, one for each state of the security lock.
    ''' </summary>
    Public Const STR_SECURIY_UNLOCK As String = "Security Unlock"  'getPrinterStatus

    '***********************************************************************
    '   Normal MassageBox Message
    '***********************************************************************
    Public Const STR_PRN_NOTHING As String = "Printer is not found."
    ''' <summary>
    ''' The texts ending in '?' are worded as yes/no questions. The rest of this section are plain
    ''' notices.
    ''' </summary>
    Public Const STR_PRN_SETTING As String = "Would you like to change Printer Setting?"
    Public Const STR_RET_ITEM As String = "Would you like to refresh Printer Setting?"
    Public Const STR_COUNTER_CLEAR As String = "Would you like to clear Print Counter?"
    Public Const STR_PRINT_EXEC As String = "Would you like to start Test Print?"
    Public Const STR_DL_START As String = "Would you like to update Printer Firmware?"
    Public Const STR_UL_START As String = "Would you like to write Log data to the file?"
    Public Const STR_NOT_FIND As String = "File is not found." '20171017 XID-8000 + '20200618 XID-8600FL +
    ''' <summary>
    ''' 'not found' and 'not specified' are separate texts, one for a named file that is missing and
    ''' one for no file name given at all.
    ''' </summary>
    Public Const STR_NOT_FILE As String = "File is not specified." '20171017 XID-8000 +
    Public Const STR_OWR_FILE As String = "File exists already. Would you like to overwrite?" 'CX-A 20131212 +
    Public Const STR_FILENAME_ERR As String = "File name is invalid."
    Public Const STR_DRIVE_ERR As String = "Drive is not ready."
    Public Const STR_UNLOAD As String = "Unrecoverable error happens."
    Public Const STR_UNLOAD_OK As String = "Would you like to end Status Monitor?"
    ''' <summary>
    ''' STR_PRN_BUSY and ERRMSG_BUSY differ only in the capital of 'Printing', so a comparison that
    ''' respects case treats them as different.
    ''' </summary>
    Public Const STR_PRN_BUSY As String = "Printer is on printing. Command could not be accepted."
    Public Const STR_PRN_SEARCH As String = "Would you like to refresh the status of Online Printers?"  '20130916 CX-A
    Public Const STR_PRN_DIRECT_IP As String = "This printer is searched."                              '20150309 CX-B_14 +
    ''' <summary>
    ''' The three list notices all start with 'This printer is' and differ only in the final word.
    ''' </summary>
    Public Const STR_PRN_ADDLIST As String = "This printer is added."                                   '20150309 CX-B_14 +
    Public Const STR_PRN_DELLIST As String = "This printer is deleted."                                 '20150309 CX-B_14 +
    ''' <summary>
    ''' This is the only notice in the section that also tells the user the program will end.
    ''' </summary>
    Public Const STR_DLL_NOTHING As String = "CX Port Manager is not found. Status Monitor ends."

    '***********************************************************************
    '   Printer Function Message
    '***********************************************************************
    Public Const STR_LogSelect_ERR As String = "It fails to clear Print Counter."
    ''' <summary>
    ''' Every failure text here starts with 'It fails to' followed by the operation.
    ''' STR_LogSelect_ERR's text is about clearing the print counter.
    ''' </summary>
    Public Const STR_UpdateFirmware_ERR As String = "It fails to update Printer Firmware."
    Public Const STR_Reboot_ERR As String = "It fails to reboot your Printer."
    Public Const STR_SendDiagnostic_ERR As String = "It fails to start Test Print."
    ''' <summary>
    ''' For the same log operation, _NON gives the no-data text and _ERR gives the failure text.
    ''' </summary>
    Public Const STR_GetLogMessageAsFile_NON As String = "There is no Log."                      '20151127 V1.0.8.0 +
    Public Const STR_GetLogMessageAsFile_ERR As String = "It fails to write Log data to the file."

    '****************************************************************************
    '   Printer Fierware Update
    '****************************************************************************
    '   20140710 CX-A_50 V1.0.4.2 +
    Public Const STR_Details As String = "Details:"

    '20131212 CX-A
    Public Const STR_FIRMLOAD_END1 As String = "Firmware was updated correctly."
    ''' <summary>
    ''' END1 reports success, END2 asks for a power cycle, END3 says a reboot is needed and END4
    ''' asks whether to reboot. END2 and END3 name two different ways of starting the new firmware.
    ''' </summary>
    Public Const STR_FIRMLOAD_END2 As String = "Turn off and on the printer power to run new firmware."
    Public Const STR_FIRMLOAD_END3 As String = "You need to reboot your printer to run new firmware."
    Public Const STR_FIRMLOAD_END4 As String = "Would you like to reboot your printer?"
    ''' <summary>
    ''' This text points the user to the printer's RESET button, not to anything the program does.
    ''' </summary>
    Public Const STR_SETTING_CHANGED As String = "Initialize the printer with RESET button on the printer to make setting effective."  '20131212 CX-A

    '***********************************************************************
    '   EXE Warning Message
    '***********************************************************************
    Public Const STR_USBDLL_NOTHING As String = "PDR45CX2.dllis not found"
    ''' <summary>
    ''' Each of the first two texts names one library. The third names both and, unlike the first
    ''' two, says the program ends.
    ''' </summary>
    Public Const STR_NETDLL_NOTHING As String = "PDR46CX2.dllis not found" '20200515 XID-8600Fl555
    Public Const STR_BOTHDLL_NOTHING As String = "PDR45CX2.dll and PDR46CX2.dllis not found. Status Monitor ends." '20200720 XID-8600FL +
    ''' <summary>
    ''' The duplicate-process text is worded as a question about whether to continue.
    ''' </summary>
    Public Const STR_2PROCESS As String = "Status Monitor is already running. Would you like to continue?"
    Public Const STR_USER_QUESTION As String = "There is no authority to update printer setting information. Is it all right although it is only displayed?"          '20130916 CX-A
    ''' <summary>
    ''' The three permission texts are graded. The first offers display-only use, this one asks to
    ''' go on with limited authority, and the next states that settings cannot be changed.
    ''' </summary>
    Public Const STR_USER_LIMITED As String = "There is an authority limited to update printer setting information. Is it all right?"  '   For CS member_20150409 CX-B_18 +
    Public Const STR_USER_DNOTADMIN As String = "Printer setting infomation cannot be changed. Please confirm login account."           '20130916 CX-A
    ''' <summary>
    ''' 'paramter' appears twice in the value. Any comparison against this text must match the value
    ''' exactly as written.
    ''' </summary>
    Public Const STR_INPUT_ERROR As String = "Invalid input paramter. Please confirm input paramter."                          '20171017 XID-8000 +

    '   20170316 CX-D_49 +
    '****************************************************************************
    '   Sync Time Function Message 
    '****************************************************************************
    Public Const STR_SyncTime_ERR As String = "It fails to setting Sync Time."

    '****************************************************************************
    '   IPSec Function Message
    '****************************************************************************
    Public Const STR_SetIPSecMode_ERR As String = "It fails to setting IP Sec mode."               '   XF-B
    ''' <summary>
    ''' Setting and reading the IPsec mode have separate failure texts, so the message shows which
    ''' of the two failed.
    ''' </summary>
    Public Const STR_GetIPSecMode_ERR As String = "It fails to get IP Sec mode."                   '   XF-B
    Public Const STR_PresharedKey_NoPassword_ERR As String = "There is no data of preshared key."  '   XF-B
    Public Const STR_PresharedKey_DownLoad_ERR As String = "It fails to download preshared key."   '   XF-B
    ''' <summary>
    ''' The printer certificate has a no-password text, a conversion failure text and three download
    ''' texts (DownLoad1 to DownLoad3) for public key, private key and password.
    ''' </summary>
    Public Const STR_PrinterCertificate_NoPassword_ERR As String = "There is no password of certificate." '   XF-B
    Public Const STR_PrinterCertificate_DLL_ERR As String = "It fails to convert(DLL) printer certificate key." '   XF-B
    Public Const STR_PrinterCertificate_DownLoad1_ERR As String = "It fails to download public key." '   XF-B
    Public Const STR_PrinterCertificate_DownLoad2_ERR As String = "It fails to download private key." '   XF-B '2016.0317 CX-D_51+
    Public Const STR_PrinterCertificate_DownLoad3_ERR As String = "It fails to download password."    '   XF-B  '2016.0317 CX-D_51+
    ''' <summary>
    ''' The CA certificate has two failure texts, one for conversion and one for download.
    ''' </summary>
    Public Const STR_CACertificate_DLL_ERR As String = "It fails to convert(DLL) CA Certificate data."    '   XF-B
    Public Const STR_CACertificate_DownLoad_ERR As String = "It fails to download CA Certificate data."   '   XF-B
    ''' <summary>
    ''' Although it sits in the IPsec section, this text is about two typed passwords that do not
    ''' match.
    ''' </summary>
    Public Const STR_SecurityLock_Password_ERR As String = "The passwords you typed do not match." '  20151214 V1.1.1.0 +

    '****************************************************************************
    '   IPSec Normal Message
    '****************************************************************************
    Public Const STR_SetIPSecMode_OK As String = "The IPSec settings have been successfully configured." 'XF-B

    '****************************************************************************
    '   Error Information
    '****************************************************************************
    '   Common
    Public Const ERRMSG_BUSY As String = "Printer is on Printing. Command could not be accepted."
    '   Command Failure
    Public Const ERRMSG_0102D000 As String = "No Card. (Cards have run out.) Replenish the cards."
    ''' <summary>
    ''' Each ERRMSG name carries an eight-digit hexadecimal code. This block shares the prefix 0102
    ''' and varies in the third byte, for example D000 for no card and D100 for an open door.
    ''' </summary>
    Public Const ERRMSG_0102D100 As String = "The printer door is open, or the cleaning unit is detached."
    Public Const ERRMSG_0102D300 As String = "Card Transporting."
    Public Const ERRMSG_0102D400 As String = "Printing."
    Public Const ERRMSG_0102D500 As String = "Printing, card transporting or retransfer."
    Public Const ERRMSG_0102D700 As String = "It fails to change to Transport mode."
    Public Const ERRMSG_0102D900 As String = "It fails to start cleaning."
    Public Const ERRMSG_0102DA00 As String = "Preheating is in progress."
    Public Const ERRMSG_0102DB00 As String = "Printer is initializing."
    Public Const ERRMSG_0102DC00 As String = "Offline testing or cleaning is in progress."
    Public Const ERRMSG_0102DD00 As String = "Operation panel is currently in use, or the printer is in the Transport mode."
    Public Const ERRMSG_0102DE00 As String = "The firmware cannot be downloaded. Set the printer to the Download mode."
    Public Const ERRMSG_0102FD00 As String = "The printer is in the Power Saving mode."
    Public Const ERRMSG_0102FE00 As String = "Password authentication is not complete."
    '   Test print error
    Public Const ERRMSG_01033000 As String = "An error has occurred during ink encoding test"
    ''' <summary>
    ''' The three test-print codes share the prefix 010332 or 010330 and cover encoding and sensor
    ''' adjustment.
    ''' </summary>
    Public Const ERRMSG_01033200 As String = "Failure occurred during film sensor adjustment."
    Public Const ERRMSG_01033300 As String = "Failure occurred during ink sensor adjustment. "
    '   Printer Error
    Public Const ERRMSG_01039000 As String = "Failure occurred during card loading. Remove the card according to the corresponding procedure."
    Public Const ERRMSG_01039100 As String = "Card jam near the card turnover unit. Remove the card according to the corresponding procedure."
    Public Const ERRMSG_01039200 As String = "Card jam near the magnetic encoder. Remove the card according to the corresponding procedure."
    Public Const ERRMSG_01039300 As String = "Card jam near the card feed roller. Remove the card according to the corresponding procedure."
    Public Const ERRMSG_01039400 As String = "Card jam near the card outlet. Remove the card according to the corresponding procedure."
    Public Const ERRMSG_01039500 As String = "Card jam near the retransfer heating roller. Remove the card according to the corresponding procedure."
    Public Const ERRMSG_0103A000 As String = "An incorrect retransfer film is installed. Install a correct retransfer film."
    Public Const ERRMSG_0103A100 As String = "Retransfer film is broken or is not detected. Install the retransfer film correctly."
    Public Const ERRMSG_0103A800 As String = "A writing error has occurred during magnetic encoder self-diagnosis."
    Public Const ERRMSG_0103AD00 As String = "An error has occurred during magnetic encoding data writing."
    Public Const ERRMSG_0103AE00 As String = "An error has occurred during magnetic encoding data reading."
    Public Const ERRMSG_0103B000 As String = "An incorrect ink ribbon is installed. Install a correct ink ribbon."
    Public Const ERRMSG_0103B100 As String = "Ink ribbon is broken or is not detected. Install the ink ribbon correctly."
    ''' <summary>
    ''' Every 0104 text except 0104F600 ends by telling the user to turn the power off and on.
    ''' 0104F600 asks instead for the temperature to be checked.
    ''' </summary>
    Public Const ERRMSG_01044400 As String = "A hardware error has occurred. Turn off and on the power again."
    Public Const ERRMSG_0104AB00 As String = "An error has occurred in the mechanical component of the magnetic encoder. Turn off and on the power again."
    Public Const ERRMSG_0104AC00 As String = "A hardware error has occurred in the magnetic encoder. Turn off and on the power again."
    Public Const ERRMSG_0104C100 As String = "Heating roller operation failure has occurred. Turn off and on the power again."
    Public Const ERRMSG_0104C200 As String = "The temperature of the bend remedy heating roller or retransfer heating roller is too high. Turn off and on the power again."
    Public Const ERRMSG_0104C300 As String = "An internal 24v instantaneous interruption is detected. Turn off and on the power again."
    Public Const ERRMSG_0104D800 As String = "A hardware error has occurred during initialization. Turn off and on the power again."
    Public Const ERRMSG_0104F000 As String = "The temperature of the retransfer heating roller is too high. Turn off and on the power again."
    Public Const ERRMSG_0104F100 As String = "The retransfer heating roller is faulty. Turn off and on the power again."
    Public Const ERRMSG_0104F200 As String = "The thermistor of the retransfer heating roller is faulty. Turn off and on the power again."
    Public Const ERRMSG_0104F300 As String = "The temperature of the bend remedy heating roller is too high. Turn off and on the power again."
    Public Const ERRMSG_0104F400 As String = "The bend remedy unit is faulty. Turn off and on the power again."
    Public Const ERRMSG_0104F500 As String = "The thermistor of the bend remedy heating roller is faulty. Turn off and on the power again."
    Public Const ERRMSG_0104F600 As String = "The operating ambient temperature of the printer is too low. Check the temperature."
    Public Const ERRMSG_0104F800 As String = "The temperature of the thermal head is too high. Turn off and on the power again."
    ''' <summary>
    ''' 01051A00, 01052000, 01052400, 01052600 and 01052A00 all read 'Printer command is
    ''' incorrect.', so the text alone does not identify the code.
    ''' </summary>
    Public Const ERRMSG_01051A00 As String = "Printer command is incorrect."
    Public Const ERRMSG_01052000 As String = "Printer command is incorrect."
    ''' <summary>
    ''' 01052100 to 01052300 cover the security key: already set, not matching, and not set.
    ''' </summary>
    Public Const ERRMSG_01052100 As String = "A security key has already been set. A new security key cannot be specified."
    Public Const ERRMSG_01052200 As String = "Entry does not match the preset security key."
    Public Const ERRMSG_01052300 As String = "Security key has not been specified. The security lock function is not enabled."
    Public Const ERRMSG_01052400 As String = "Printer command is incorrect."
    Public Const ERRMSG_01052600 As String = "Printer command is incorrect."
    Public Const ERRMSG_01052700 As String = "Ink ribbon specification is incorrect."
    Public Const ERRMSG_01052A00 As String = "Printer command is incorrect."
    Public Const ERRMSG_01052B00 As String = "Magnetic encoding data is incorrect."
    Public Const ERRMSG_01052C00 As String = "IC encoder is not installed."
    Public Const ERRMSG_01052D00 As String = "Magnetic encoder is not installed."
    Public Const ERRMSG_01052E00 As String = "Optional devices are not installed."
    Public Const ERRMSG_0105FB00 As String = "Download data to the printer is incorrect. Confirm the file."  'getPrinterStatus
    ''' <summary>
    ''' 01062800 and 01062900 report events, initialization and power-on, rather than failures.
    ''' </summary>
    Public Const ERRMSG_01062800 As String = "Printer was initialized."  'getPrinterStatus
    Public Const ERRMSG_01062900 As String = "Printer was powered on." 'getPrinterStatus
    ''' <summary>
    ''' The 0142 pair covers consumables that have run out, retransfer film and ink ribbon.
    ''' </summary>
    Public Const ERRMSG_0142A200 As String = "Retransfer film has run out. Replace with a new one."
    Public Const ERRMSG_0142B200 As String = "Ink ribbon has run out. Replace with a new one."

    '   CX Port Manager
    Public Const ERRMSG_02000001 As String = "Error happens in CX Port Manager. Memory is not enough."
    ''' <summary>
    ''' 02000004, 02000006 and 09000002 share one text asking the user to check the printer
    ''' connection.
    ''' </summary>
    Public Const ERRMSG_02000002 As String = "Error happens in CX Port Manager. The command was rejected for the busy state."
    Public Const ERRMSG_02000003 As String = "Error happens in CX Port Manager. The command canceled abnormally."
    Public Const ERRMSG_02000004 As String = "Printer is not found. Confirm the printer connection."
    Public Const ERRMSG_02000005 As String = "Error happens in CX Port Manager. Printer port is not found."
    Public Const ERRMSG_02000006 As String = "Printer is not found. Confirm the printer connection."
    ''' <summary>
    ''' 02010000 to 02030000 differ in their second byte, while the entries above differ in their
    ''' last byte.
    ''' </summary>
    Public Const ERRMSG_02010000 As String = "Error happens in CX Port Manager. SRB status is invalid."
    Public Const ERRMSG_02020000 As String = "Error happens in CX Port Manager. HA status is invalid."
    Public Const ERRMSG_02030000 As String = "Error happens in CX Port Manager. Target status is invalid."

    'DLL
    Public Const ERRMSG_09000001 As String = "Error happens in DLL. Invalid parameter was passed to the DLL."
    ''' <summary>
    ''' 09000002 is the only text in this group that does not start with 'Error happens in DLL.'
    ''' </summary>
    Public Const ERRMSG_09000002 As String = "Printer is not found. Confirm the printer connection."
    Public Const ERRMSG_09000003 As String = "Error happens in DLL. Memory is not enough." '20160115 V2.1.0.0 +
    Public Const ERRMSG_09000004 As String = "Error happens in DLL. It fails to read a file."
    Public Const ERRMSG_09000005 As String = "Error happens in DLL. The contents of DC is invalid and it failes to get image from DC."  '20170316 CX-D_49+

    '   Network
    Public Const ERRMSG_00000002 As String = "Error happens in Network. It faile to Windows Socket."
    ''' <summary>
    ''' The network codes are small numbers: 00000002 to 00000006, then 00000010. The text of
    ''' 00000004 mentions the DLL, unlike the other network entries.
    ''' </summary>
    Public Const ERRMSG_00000003 As String = "The network was disconnected."
    Public Const ERRMSG_00000004 As String = "Error happens in DLL. Not support function." '20150528 V1.0.4.0+
    Public Const ERRMSG_00000005 As String = "Error happens in Network.  It fails to reply timeout." '20150814 V1.0.7.1 +
    Public Const ERRMSG_00000006 As String = "Receive injusice message." '20160829 V2.1.2.0+
    Public Const ERRMSG_00000010 As String = "Sending or receiving data error in Network." '20160705 V2.0.7.0 +

    '   Laminator
    Public Const ERRMSG_05000050 As String = "Failure occurred during card loading."
    ''' <summary>
    ''' Laminator codes run 05000050 to 0500005A, then 05000060 to 05000071, then 0500007D. Top and
    ''' bottom variants sit on adjacent codes, for example 53 for top film and 54 for bottom film.
    ''' </summary>
    Public Const ERRMSG_05000051 As String = "Card jam near the card feed roller."
    Public Const ERRMSG_05000052 As String = "Card jam near the card outlet."
    Public Const ERRMSG_05000053 As String = "Top side film has run out."
    Public Const ERRMSG_05000054 As String = "Bottom side film has run out."
    Public Const ERRMSG_05000055 As String = "Top side film is broken or is not detected."
    Public Const ERRMSG_05000056 As String = "Bottom side film is broken or is not detected."
    Public Const ERRMSG_05000057 As String = "Mark on top side film is not detected."
    Public Const ERRMSG_05000058 As String = "Mark on bottom side film is not detected."
    Public Const ERRMSG_05000059 As String = "The laminator door is open."
    Public Const ERRMSG_0500005A As String = "The film cassette is detached."
    Public Const ERRMSG_05000060 As String = "Thermostat is broken."
    Public Const ERRMSG_05000061 As String = "The temperature of the top side Heat Roller is too high."
    Public Const ERRMSG_05000062 As String = "The temperature of the bottom side Heat Roller is too high."
    Public Const ERRMSG_05000063 As String = "The internal temperature of the top side Heater is too high."
    Public Const ERRMSG_05000064 As String = "The internal temperature of the bottom side Heater is too high."
    Public Const ERRMSG_05000065 As String = "A hardware error has occurred in the top side Heat Roller."
    Public Const ERRMSG_05000066 As String = "A hardware error has occurred in the bottom side Heat Roller."
    Public Const ERRMSG_05000067 As String = "The thermistor of the top side Heat Roller is faulty."
    Public Const ERRMSG_05000068 As String = "The thermistor of the bottom side Heat Roller is faulty."
    Public Const ERRMSG_05000069 As String = "Invalid temperature setting has occurred in the top side Heat Roller."
    Public Const ERRMSG_0500006A As String = "Invalid temperature setting has occurred in the bottom side Heat Roller."
    Public Const ERRMSG_0500006B As String = "A cam Error has occurred In the top side Heat Roller."
    Public Const ERRMSG_0500006C As String = "A cam Error has occurred In the bottom side Heat Roller."
    Public Const ERRMSG_0500006D As String = "The operating ambient temperature of the laminator is too low."
    Public Const ERRMSG_0500006E As String = "A hardware error has occurred in the top side Film Supply Encoder."
    Public Const ERRMSG_0500006F As String = "A hardware error has occurred in the bottom side Film Supply Encoder."
    Public Const ERRMSG_05000070 As String = "A hardware error has occurred in the top side Film Takeup Encoder."
    Public Const ERRMSG_05000071 As String = "A hardware error has occurred in the bottom side Film Takeup Encoder."
    ''' <summary>
    ''' 0500007D holds the group's general text, 'Other error is detected.'
    ''' </summary>
    Public Const ERRMSG_0500007D As String = "Other error is detected."

End Module
