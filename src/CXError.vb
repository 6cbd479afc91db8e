' Builds an in-memory table that maps negative status codes to a severity level and an English
' message, then answers lookups against it. CreateErrMsgTable writes entries 0 through MAX_ERRMSG
' into the shared Define.gtErrMsgTable array. It has to run before GetErrorLevel or GetErrorMsg,
' because both only compare against what that array already holds. Each lookup scans the table in
' index order for an exact code; if none matches, it clears the low 16 bits and scans again for a
' category entry. GetErrorMsg also turns the code -1 into a code derived from the shared
' Define.giNetErrorCode before searching, while GetErrorLevel searches the code as given.
Option Explicit On
Option Strict On


''' <summary>
''' Holds no state of its own: the table and giNetErrorCode both live in Define, so every caller of
''' these routines sees the same filled table.
''' </summary>
Module CXError

    ''' <summary>
    ''' Highest table index, used inclusively by every lookup loop, so the table holds 113 entries
    ''' numbered 0 to 112. Adding an entry means raising this value and writing the new index in
    ''' CreateErrMsgTable; otherwise the loops never reach it.
    ''' </summary>
    Public Const MAX_ERRMSG As Int16 = 112


    ''' <summary>
    ''' Fills every slot from 0 to MAX_ERRMSG with a code, a level from 1 to 4 and a message,
    ''' leaving no index unwritten, so once it has run a lookup never compares against an unfilled
    ''' entry. Entry order matters because both lookups stop at the first match: when two entries
    ''' share a code, the lower index is the one returned. Calling it again just rewrites the same
    ''' values.
    ''' </summary>
    Public Sub CreateErrMsgTable()

        '-------------------------------------------------------------------------------
        'Function   : Create the error message table.
        'Argument   : None
        'Return     : None.
        'Creation   : 2006/03/20
        '-------------------------------------------------------------------------------

        Define.gtErrMsgTable(0).iErrCode = -16961536
        Define.gtErrMsgTable(0).iErrLevel = 3
        Define.gtErrMsgTable(0).sErrMsg = "No Card. (Cards have run out.) Replenish the cards."
        Define.gtErrMsgTable(1).iErrCode = -16961792
        Define.gtErrMsgTable(1).iErrLevel = 3
        Define.gtErrMsgTable(1).sErrMsg = "The printer door is open, or the cleaning unit is detached."
        Define.gtErrMsgTable(2).iErrCode = -16962304
        ' Entries 2 to 4 are the only ones in the table with level 2.
        Define.gtErrMsgTable(2).iErrLevel = 2
        Define.gtErrMsgTable(2).sErrMsg = "Card Transporting."
        Define.gtErrMsgTable(3).iErrCode = -16962560
        Define.gtErrMsgTable(3).iErrLevel = 2
        Define.gtErrMsgTable(3).sErrMsg = "Printing."
        Define.gtErrMsgTable(4).iErrCode = -16962816
        Define.gtErrMsgTable(4).iErrLevel = 2
        Define.gtErrMsgTable(4).sErrMsg = "Printing, card transporting or retransfer."
        Define.gtErrMsgTable(5).iErrCode = -16964096
        ' Level 1 appears at entries 5 to 8, 10, 51, 52, 58, 60, 65, 71, 73 and 75; the level is
        ' stored per entry, so entries with the same message text can still differ in level.
        Define.gtErrMsgTable(5).iErrLevel = 1
        Define.gtErrMsgTable(5).sErrMsg = "Preheating is in progress."
        Define.gtErrMsgTable(6).iErrCode = -16964352
        Define.gtErrMsgTable(6).iErrLevel = 1
        Define.gtErrMsgTable(6).sErrMsg = "Printer is initializing."
        Define.gtErrMsgTable(7).iErrCode = -16964608
        Define.gtErrMsgTable(7).iErrLevel = 1
        Define.gtErrMsgTable(7).sErrMsg = "Offline testing or cleaning is in progress."
        Define.gtErrMsgTable(8).iErrCode = -16964864
        Define.gtErrMsgTable(8).iErrLevel = 1
        Define.gtErrMsgTable(8).sErrMsg = "Operation panel is currently in use, or the printer is in the Transport mode."
        Define.gtErrMsgTable(9).iErrCode = -16965120
        Define.gtErrMsgTable(9).iErrLevel = 3
        Define.gtErrMsgTable(9).sErrMsg = "The firmware cannot be downloaded. Set the printer to the Download mode."
        Define.gtErrMsgTable(10).iErrCode = -16973056
        Define.gtErrMsgTable(10).iErrLevel = 1
        Define.gtErrMsgTable(10).sErrMsg = "The printer is in the Power Saving mode."
        Define.gtErrMsgTable(11).iErrCode = -16973312
        Define.gtErrMsgTable(11).iErrLevel = 3
        Define.gtErrMsgTable(11).sErrMsg = "Password authentication is not complete."
        Define.gtErrMsgTable(12).iErrCode = -17010688
        Define.gtErrMsgTable(12).iErrLevel = 3
        Define.gtErrMsgTable(12).sErrMsg = "Failure occurred during card loading. Remove the card according to the corresponding procedure."
        Define.gtErrMsgTable(13).iErrCode = -17010944
        Define.gtErrMsgTable(13).iErrLevel = 3
        Define.gtErrMsgTable(13).sErrMsg = "Card jam near the card turnover unit. Remove the card according to the corresponding procedure."
        Define.gtErrMsgTable(14).iErrCode = -17011200
        Define.gtErrMsgTable(14).iErrLevel = 3
        Define.gtErrMsgTable(14).sErrMsg = "Card jam near the magnetic encoder. Remove the card according to the corresponding procedure."
        Define.gtErrMsgTable(15).iErrCode = -17011456
        Define.gtErrMsgTable(15).iErrLevel = 3
        Define.gtErrMsgTable(15).sErrMsg = "Card jam near the card feed roller. Remove the card according to the corresponding procedure."
        Define.gtErrMsgTable(16).iErrCode = -17011712
        Define.gtErrMsgTable(16).iErrLevel = 3
        Define.gtErrMsgTable(16).sErrMsg = "Card jam near the card outlet. Remove the card according to the corresponding procedure."
        Define.gtErrMsgTable(17).iErrCode = -17015040
        Define.gtErrMsgTable(17).iErrLevel = 3
        Define.gtErrMsgTable(17).sErrMsg = "Retransfer film is broken or is not detected. Install the retransfer film correctly."
        Define.gtErrMsgTable(18).iErrCode = -17018112
        Define.gtErrMsgTable(18).iErrLevel = 3
        Define.gtErrMsgTable(18).sErrMsg = "An error has occurred during magnetic encoding data writing."
        Define.gtErrMsgTable(19).iErrCode = -17018368
        Define.gtErrMsgTable(19).iErrLevel = 3
        Define.gtErrMsgTable(19).sErrMsg = "An error has occurred during magnetic encoding data reading."
        Define.gtErrMsgTable(20).iErrCode = -17018880
        Define.gtErrMsgTable(20).iErrLevel = 3
        Define.gtErrMsgTable(20).sErrMsg = "An incorrect ink ribbon is installed. Install a correct ink ribbon."
        Define.gtErrMsgTable(21).iErrCode = -17019136
        Define.gtErrMsgTable(21).iErrLevel = 3
        Define.gtErrMsgTable(21).sErrMsg = "Ink ribbon is broken or is not detected. Install the ink ribbon correctly."
        Define.gtErrMsgTable(22).iErrCode = -17056768
        Define.gtErrMsgTable(22).iErrLevel = 3
        Define.gtErrMsgTable(22).sErrMsg = "A hardware error has occurred. Turn off and on the power again."
        Define.gtErrMsgTable(23).iErrCode = -17083136
        Define.gtErrMsgTable(23).iErrLevel = 3
        Define.gtErrMsgTable(23).sErrMsg = "An error has occurred in the mechanical component of the magnetic encoder. Turn off and on the power again."
        Define.gtErrMsgTable(24).iErrCode = -17083392
        Define.gtErrMsgTable(24).iErrLevel = 3
        Define.gtErrMsgTable(24).sErrMsg = "A hardware error has occurred in the magnetic encoder. Turn off and on the power again."
        Define.gtErrMsgTable(25).iErrCode = -17088768
        Define.gtErrMsgTable(25).iErrLevel = 3
        Define.gtErrMsgTable(25).sErrMsg = "Heating roller operation failure has occurred. Turn off and on the power again."
        Define.gtErrMsgTable(26).iErrCode = -17089024
        Define.gtErrMsgTable(26).iErrLevel = 3
        Define.gtErrMsgTable(26).sErrMsg = "The temperature of the bend remedy heating roller or retransfer heating roller is too high. Turn off and on the power again."
        Define.gtErrMsgTable(27).iErrCode = -17089280
        Define.gtErrMsgTable(27).iErrLevel = 3
        Define.gtErrMsgTable(27).sErrMsg = "An internal 24v instantaneous interruption is detected. Turn off and on the power again."
        Define.gtErrMsgTable(28).iErrCode = -17094656
        Define.gtErrMsgTable(28).iErrLevel = 3
        Define.gtErrMsgTable(28).sErrMsg = "A hardware error has occurred during initialization. Turn off and on the power again."
        Define.gtErrMsgTable(29).iErrCode = -17100800
        Define.gtErrMsgTable(29).iErrLevel = 3
        Define.gtErrMsgTable(29).sErrMsg = "The temperature of the retransfer heating roller is too high. Turn off and on the power again."
        Define.gtErrMsgTable(30).iErrCode = -17101056
        Define.gtErrMsgTable(30).iErrLevel = 3
        Define.gtErrMsgTable(30).sErrMsg = "The retransfer heating roller is faulty. Turn off and on the power again."
        Define.gtErrMsgTable(31).iErrCode = -17101312
        Define.gtErrMsgTable(31).iErrLevel = 3
        Define.gtErrMsgTable(31).sErrMsg = "The thermistor of the retransfer heating roller is faulty. Turn off and on the power again."
        Define.gtErrMsgTable(32).iErrCode = -17101568
        Define.gtErrMsgTable(32).iErrLevel = 3
        Define.gtErrMsgTable(32).sErrMsg = "The temperature of the bend remedy heating roller is too high. Turn off and on the power again."
        Define.gtErrMsgTable(33).iErrCode = -17101824
        Define.gtErrMsgTable(33).iErrLevel = 3
        Define.gtErrMsgTable(33).sErrMsg = "The bend remedy unit is faulty. Turn off and on the power again."
        Define.gtErrMsgTable(34).iErrCode = -17102080
        Define.gtErrMsgTable(34).iErrLevel = 3
        Define.gtErrMsgTable(34).sErrMsg = "The thermistor of the bend remedy heating roller is faulty. Turn off and on the power again."
        Define.gtErrMsgTable(35).iErrCode = -17102336
        Define.gtErrMsgTable(35).iErrLevel = 3
        Define.gtErrMsgTable(35).sErrMsg = "The operating ambient temperature of the printer is too low. Check the temperature."
        Define.gtErrMsgTable(36).iErrCode = -17102848
        Define.gtErrMsgTable(36).iErrLevel = 3
        Define.gtErrMsgTable(36).sErrMsg = "The temperature of the thermal head is too high. Turn off and on the power again."
        Define.gtErrMsgTable(37).iErrCode = -17111552
        Define.gtErrMsgTable(37).iErrLevel = 3
        Define.gtErrMsgTable(37).sErrMsg = "Printer command is incorrect."
        Define.gtErrMsgTable(38).iErrCode = -17113088
        Define.gtErrMsgTable(38).iErrLevel = 3
        Define.gtErrMsgTable(38).sErrMsg = "Printer command is incorrect."
        Define.gtErrMsgTable(39).iErrCode = -17113344
        Define.gtErrMsgTable(39).iErrLevel = 3
        Define.gtErrMsgTable(39).sErrMsg = "A security key has already been set. A new security key cannot be specified."
        Define.gtErrMsgTable(40).iErrCode = -17113600
        Define.gtErrMsgTable(40).iErrLevel = 3
        Define.gtErrMsgTable(40).sErrMsg = "Entry does not match the preset security key."
        Define.gtErrMsgTable(41).iErrCode = -17113856
        Define.gtErrMsgTable(41).iErrLevel = 3
        Define.gtErrMsgTable(41).sErrMsg = "Security key has not been specified. The security lock function is not enabled."
        Define.gtErrMsgTable(42).iErrCode = -17114112
        Define.gtErrMsgTable(42).iErrLevel = 3
        Define.gtErrMsgTable(42).sErrMsg = "Printer command is incorrect."
        Define.gtErrMsgTable(43).iErrCode = -17114624
        Define.gtErrMsgTable(43).iErrLevel = 3
        Define.gtErrMsgTable(43).sErrMsg = "Printer command is incorrect."
        Define.gtErrMsgTable(44).iErrCode = -17114880
        Define.gtErrMsgTable(44).iErrLevel = 3
        Define.gtErrMsgTable(44).sErrMsg = "Ink ribbon specification is incorrect."
        Define.gtErrMsgTable(45).iErrCode = -17115648
        Define.gtErrMsgTable(45).iErrLevel = 3
        Define.gtErrMsgTable(45).sErrMsg = "Printer command is incorrect."
        Define.gtErrMsgTable(46).iErrCode = -17115904
        Define.gtErrMsgTable(46).iErrLevel = 3
        Define.gtErrMsgTable(46).sErrMsg = "Magnetic encoding data is incorrect."
        Define.gtErrMsgTable(47).iErrCode = -17116160
        Define.gtErrMsgTable(47).iErrLevel = 3
        Define.gtErrMsgTable(47).sErrMsg = "IC encoder is not installed."
        Define.gtErrMsgTable(48).iErrCode = -17116416
        Define.gtErrMsgTable(48).iErrLevel = 3
        Define.gtErrMsgTable(48).sErrMsg = "Magnetic encoder is not installed."
        Define.gtErrMsgTable(49).iErrCode = -17116672
        Define.gtErrMsgTable(49).iErrLevel = 3
        Define.gtErrMsgTable(49).sErrMsg = "Optional devices are not installed."
        Define.gtErrMsgTable(50).iErrCode = -17169152
        Define.gtErrMsgTable(50).iErrLevel = 3
        Define.gtErrMsgTable(50).sErrMsg = "Download data to the printer is incorrect. Confirm the file."
        Define.gtErrMsgTable(51).iErrCode = -17180672
        Define.gtErrMsgTable(51).iErrLevel = 1
        Define.gtErrMsgTable(51).sErrMsg = "Printer was initialized."
        Define.gtErrMsgTable(52).iErrCode = -17180928
        Define.gtErrMsgTable(52).iErrLevel = 1
        Define.gtErrMsgTable(52).sErrMsg = "Printer was powered on."
        Define.gtErrMsgTable(53).iErrCode = -21144064
        Define.gtErrMsgTable(53).iErrLevel = 3
        Define.gtErrMsgTable(53).sErrMsg = "Retransfer film has run out. Replace with a new one."
        Define.gtErrMsgTable(54).iErrCode = -21148160
        Define.gtErrMsgTable(54).iErrLevel = 3
        Define.gtErrMsgTable(54).sErrMsg = "Ink ribbon has run out. Replace with a new one."
        ' A masked code always has its low 16 bits zero, so codes like these, one apart and not
        ' multiples of 65536, can be found only by the exact scan, never by the category fallback.
        Define.gtErrMsgTable(55).iErrCode = -33554433
        ' Level 4 appears at entries 55 to 57, 59, 63, 66 to 68, 72 and 74; within entries 55 to
        ' 63 the levels mix 1, 3 and 4, so a level must be read from its own entry and not assumed
        ' for a group.
        Define.gtErrMsgTable(55).iErrLevel = 4
        Define.gtErrMsgTable(55).sErrMsg = "Error happens in CX Port Manager. Memory is not enough."
        Define.gtErrMsgTable(56).iErrCode = -33554434
        Define.gtErrMsgTable(56).iErrLevel = 4
        Define.gtErrMsgTable(56).sErrMsg = "Error happens in CX Port Manager. The command was rejected for the busy state."
        Define.gtErrMsgTable(57).iErrCode = -33554435
        Define.gtErrMsgTable(57).iErrLevel = 4
        Define.gtErrMsgTable(57).sErrMsg = "Error happens in CX Port Manager. The command canceled abnormally."
        Define.gtErrMsgTable(58).iErrCode = -33554436
        Define.gtErrMsgTable(58).iErrLevel = 1
        Define.gtErrMsgTable(58).sErrMsg = "Printer is not found. Confirm the printer connection."
        Define.gtErrMsgTable(59).iErrCode = -33554437
        Define.gtErrMsgTable(59).iErrLevel = 4
        Define.gtErrMsgTable(59).sErrMsg = "Error happens in CX Port Manager. Printer port is not found."
        Define.gtErrMsgTable(60).iErrCode = -33554438
        Define.gtErrMsgTable(60).iErrLevel = 1
        Define.gtErrMsgTable(60).sErrMsg = "Printer is not found. Confirm the printer connection."
        ' Entries 61 to 63 have codes whose low 16 bits are zero (-33619968 is 0xFDFF0000), which
        ' lets the masked fallback land on them. For example, -33615308 (0xFDFF1234) has no exact
        ' entry, masks down to -33619968 and so yields level 3 and this message.
        Define.gtErrMsgTable(61).iErrCode = -33619968
        Define.gtErrMsgTable(61).iErrLevel = 3
        Define.gtErrMsgTable(61).sErrMsg = "Error happens in CX Port Manager. SRB status is invalid."
        Define.gtErrMsgTable(62).iErrCode = -33685504
        Define.gtErrMsgTable(62).iErrLevel = 3
        Define.gtErrMsgTable(62).sErrMsg = "Error happens in CX Port Manager. HA status is invalid."
        Define.gtErrMsgTable(63).iErrCode = -33751040
        Define.gtErrMsgTable(63).iErrLevel = 4
        Define.gtErrMsgTable(63).sErrMsg = "Error happens in CX Port Manager. Target status is invalid."
        Define.gtErrMsgTable(64).iErrCode = -150994945
        Define.gtErrMsgTable(64).iErrLevel = 3
        Define.gtErrMsgTable(64).sErrMsg = "Error happens in DLL. Invalid parameter was passed to the DLL."
        Define.gtErrMsgTable(65).iErrCode = -150994946
        Define.gtErrMsgTable(65).iErrLevel = 1
        Define.gtErrMsgTable(65).sErrMsg = "Printer is not found. Confirm the printer connection."
        Define.gtErrMsgTable(66).iErrCode = -150994947
        Define.gtErrMsgTable(66).iErrLevel = 4
        Define.gtErrMsgTable(66).sErrMsg = "Error happens in DLL. Memory is not enough."
        Define.gtErrMsgTable(67).iErrCode = -150994948
        Define.gtErrMsgTable(67).iErrLevel = 4
        Define.gtErrMsgTable(67).sErrMsg = "Error happens in DLL. It fails to read a file."
        Define.gtErrMsgTable(68).iErrCode = -150994949
        Define.gtErrMsgTable(68).iErrLevel = 4
        Define.gtErrMsgTable(68).sErrMsg = "Error happens in DLL. The contents of DC is invalid and it failes to get image from DC."
        Define.gtErrMsgTable(69).iErrCode = -17114880
        Define.gtErrMsgTable(69).iErrLevel = 3
        Define.gtErrMsgTable(69).sErrMsg = "Ink ribbon specification is incorrect."
        ' Masking any of the small codes -2 to -16 gives -65536, which matches no entry, so these
        ' resolve only through the exact scan.
        Define.gtErrMsgTable(70).iErrCode = -2
        Define.gtErrMsgTable(70).iErrLevel = 3
        Define.gtErrMsgTable(70).sErrMsg = "Error happens in Network. It faile to Windows Socket."
        Define.gtErrMsgTable(71).iErrCode = -3
        Define.gtErrMsgTable(71).iErrLevel = 1
        Define.gtErrMsgTable(71).sErrMsg = "The network was disconnected."
        Define.gtErrMsgTable(72).iErrCode = -4
        Define.gtErrMsgTable(72).iErrLevel = 4
        Define.gtErrMsgTable(72).sErrMsg = "Error happens in DLL. Not support function."
        Define.gtErrMsgTable(73).iErrCode = -5
        Define.gtErrMsgTable(73).iErrLevel = 1
        Define.gtErrMsgTable(73).sErrMsg = "Error happens in Network.  It fails to reply timeout."
        ' This -6 entry is also the target GetErrorMsg substitutes for -1 when the low 24 bits of
        ' Define.giNetErrorCode are zero.
        Define.gtErrMsgTable(74).iErrCode = -6
        Define.gtErrMsgTable(74).iErrLevel = 4
        Define.gtErrMsgTable(74).sErrMsg = "Receive injusice message."
        Define.gtErrMsgTable(75).iErrCode = -16
        Define.gtErrMsgTable(75).iErrLevel = 1
        Define.gtErrMsgTable(75).sErrMsg = "Sending or receiving data error in Network."
        Define.gtErrMsgTable(76).iErrCode = -83886160
        Define.gtErrMsgTable(76).iErrLevel = 3
        Define.gtErrMsgTable(76).sErrMsg = "Failure occurred during card loading."
        Define.gtErrMsgTable(77).iErrCode = -83886161
        Define.gtErrMsgTable(77).iErrLevel = 3
        Define.gtErrMsgTable(77).sErrMsg = "Card jam near the card feed roller."
        Define.gtErrMsgTable(78).iErrCode = -83886162
        Define.gtErrMsgTable(78).iErrLevel = 3
        Define.gtErrMsgTable(78).sErrMsg = "Card jam near the card outlet."
        Define.gtErrMsgTable(79).iErrCode = -83886163
        Define.gtErrMsgTable(79).iErrLevel = 3
        Define.gtErrMsgTable(79).sErrMsg = "Top side film has run out."
        Define.gtErrMsgTable(80).iErrCode = -83886164
        Define.gtErrMsgTable(80).iErrLevel = 3
        Define.gtErrMsgTable(80).sErrMsg = "Bottom side film has run out."
        Define.gtErrMsgTable(81).iErrCode = -83886165
        Define.gtErrMsgTable(81).iErrLevel = 3
        Define.gtErrMsgTable(81).sErrMsg = "Top side film is broken or is not detected."
        Define.gtErrMsgTable(82).iErrCode = -83886166
        Define.gtErrMsgTable(82).iErrLevel = 3
        Define.gtErrMsgTable(82).sErrMsg = "Bottom side film is broken or is not detected."
        Define.gtErrMsgTable(83).iErrCode = -83886167
        Define.gtErrMsgTable(83).iErrLevel = 3
        Define.gtErrMsgTable(83).sErrMsg = "Mark on top side film is not detected."
        Define.gtErrMsgTable(84).iErrCode = -83886168
        Define.gtErrMsgTable(84).iErrLevel = 3
        Define.gtErrMsgTable(84).sErrMsg = "Mark on bottom side film is not detected."
        Define.gtErrMsgTable(85).iErrCode = -83886169
        Define.gtErrMsgTable(85).iErrLevel = 3
        Define.gtErrMsgTable(85).sErrMsg = "The laminator door is open."
        Define.gtErrMsgTable(86).iErrCode = -83886170
        Define.gtErrMsgTable(86).iErrLevel = 3
        Define.gtErrMsgTable(86).sErrMsg = "The film cassette is detached."
        Define.gtErrMsgTable(87).iErrCode = -83886176
        Define.gtErrMsgTable(87).iErrLevel = 3
        Define.gtErrMsgTable(87).sErrMsg = "Thermostat is broken."
        Define.gtErrMsgTable(88).iErrCode = -83886177
        Define.gtErrMsgTable(88).iErrLevel = 3
        Define.gtErrMsgTable(88).sErrMsg = "The temperature of the top side Heat Roller is too high."
        Define.gtErrMsgTable(89).iErrCode = -83886178
        Define.gtErrMsgTable(89).iErrLevel = 3
        Define.gtErrMsgTable(89).sErrMsg = "The temperature of the bottom side Heat Roller is too high."
        Define.gtErrMsgTable(90).iErrCode = -83886179
        Define.gtErrMsgTable(90).iErrLevel = 3
        Define.gtErrMsgTable(90).sErrMsg = "The internal temperature of the top side Heater is too high."
        Define.gtErrMsgTable(91).iErrCode = -83886180
        Define.gtErrMsgTable(91).iErrLevel = 3
        Define.gtErrMsgTable(91).sErrMsg = "The internal temperature of the bottom side Heater is too high."
        Define.gtErrMsgTable(92).iErrCode = -83886181
        Define.gtErrMsgTable(92).iErrLevel = 3
        Define.gtErrMsgTable(92).sErrMsg = "A hardware error has occurred in the top side Heat Roller."
        Define.gtErrMsgTable(93).iErrCode = -83886182
        Define.gtErrMsgTable(93).iErrLevel = 3
        Define.gtErrMsgTable(93).sErrMsg = "A hardware error has occurred in the bottom side Heat Roller."
        Define.gtErrMsgTable(94).iErrCode = -83886183
        Define.gtErrMsgTable(94).iErrLevel = 3
        Define.gtErrMsgTable(94).sErrMsg = "The thermistor of the top side Heat Roller is faulty."
        Define.gtErrMsgTable(95).iErrCode = -83886184
        Define.gtErrMsgTable(95).iErrLevel = 3
        Define.gtErrMsgTable(95).sErrMsg = "The thermistor of the bottom side Heat Roller is faulty."
        Define.gtErrMsgTable(96).iErrCode = -83886185
        Define.gtErrMsgTable(96).iErrLevel = 3
        Define.gtErrMsgTable(96).sErrMsg = "Invalid temperature setting has occurred in the top side Heat Roller."
        Define.gtErrMsgTable(97).iErrCode = -83886186
        Define.gtErrMsgTable(97).iErrLevel = 3
        Define.gtErrMsgTable(97).sErrMsg = "Invalid temperature setting has occurred in the bottom side Heat Roller."
        Define.gtErrMsgTable(98).iErrCode = -83886187
        Define.gtErrMsgTable(98).iErrLevel = 3
        Define.gtErrMsgTable(98).sErrMsg = "A cam Error has occurred In the top side Heat Roller."
        Define.gtErrMsgTable(99).iErrCode = -83886188
        Define.gtErrMsgTable(99).iErrLevel = 3
        Define.gtErrMsgTable(99).sErrMsg = "A cam Error has occurred In the bottom side Heat Roller."
        Define.gtErrMsgTable(100).iErrCode = -83886189
        Define.gtErrMsgTable(100).iErrLevel = 3
        Define.gtErrMsgTable(100).sErrMsg = "The operating ambient temperature of the laminator is too low."
        Define.gtErrMsgTable(101).iErrCode = -83886190
        Define.gtErrMsgTable(101).iErrLevel = 3
        Define.gtErrMsgTable(101).sErrMsg = "A hardware error has occurred in the top side Film Supply Encoder."
        Define.gtErrMsgTable(102).iErrCode = -83886191
        Define.gtErrMsgTable(102).iErrLevel = 3
        Define.gtErrMsgTable(102).sErrMsg = "A hardware error has occurred in the bottom side Film Supply Encoder."
        Define.gtErrMsgTable(103).iErrCode = -83886192
        Define.gtErrMsgTable(103).iErrLevel = 3
        Define.gtErrMsgTable(103).sErrMsg = "A hardware error has occurred in the top side Film Takeup Encoder."
        Define.gtErrMsgTable(104).iErrCode = -83886193
        Define.gtErrMsgTable(104).iErrLevel = 3
        Define.gtErrMsgTable(104).sErrMsg = "A hardware error has occurred in the bottom side Film Takeup Encoder."
        ' The codes skip from -83886193 to -83886205 here. A code in that gap has no exact entry,
        ' and its masked form (-83951616) matches nothing, so it yields level 0 and an empty
        ' message.
        Define.gtErrMsgTable(105).iErrCode = -83886205
        Define.gtErrMsgTable(105).iErrLevel = 3
        Define.gtErrMsgTable(105).sErrMsg = "Other error is detected."
        ' Entries from here on are not in code order; that does not affect lookups, which check
        ' indices in order only up to the first match.
        Define.gtErrMsgTable(106).iErrCode = -17011968
        Define.gtErrMsgTable(106).iErrLevel = 3
        Define.gtErrMsgTable(106).sErrMsg = "Card jam near the retransfer heating roller. Remove the card according to the corresponding procedure."
        Define.gtErrMsgTable(107).iErrCode = -17016832
        Define.gtErrMsgTable(107).iErrLevel = 3
        Define.gtErrMsgTable(107).sErrMsg = "A writing error has occurred during magnetic encoder self-diagnosis."
        Define.gtErrMsgTable(108).iErrCode = -16963328
        Define.gtErrMsgTable(108).iErrLevel = 3
        Define.gtErrMsgTable(108).sErrMsg = "It fails to change to Transport mode."
        Define.gtErrMsgTable(109).iErrCode = -16963840
        Define.gtErrMsgTable(109).iErrLevel = 3
        Define.gtErrMsgTable(109).sErrMsg = "It fails to start cleaning."
        Define.gtErrMsgTable(110).iErrCode = -16986112
        Define.gtErrMsgTable(110).iErrLevel = 3
        Define.gtErrMsgTable(110).sErrMsg = "An error has occurred during ink encoding test"
        Define.gtErrMsgTable(111).iErrCode = -16986624
        Define.gtErrMsgTable(111).iErrLevel = 3
        Define.gtErrMsgTable(111).sErrMsg = "Failure occurred during film sensor adjustment."
        Define.gtErrMsgTable(112).iErrCode = -16986880
        Define.gtErrMsgTable(112).iErrLevel = 3
        Define.gtErrMsgTable(112).sErrMsg = "Failure occurred during ink sensor adjustment. "
    End Sub


    ''' <summary>
    ''' Returns the level of the first entry whose code equals iErrorCode. Failing that, it uses the
    ''' first entry equal to the code with its low 16 bits cleared, and returns 0 when the code is
    ''' not negative or nothing matches. It reads the table without filling it, so CreateErrMsgTable
    ''' must already have run. The code -1 is searched as given: it has no entry and masks to
    ''' -65536, which has none either, so -1 yields 0 here.
    ''' </summary>
    Function GetErrorLevel(ByVal iErrorCode As Integer) As Integer

        '-------------------------------------------------------------------------------
        'Function   : Get the error level based on the error code.
        'Return     : Error level.
        'Creation   : 2006/03/20
        '-------------------------------------------------------------------------------
        Dim loopidx As Integer
        Dim iErrLevel As Integer

        ' 0 is the result of every path that finds nothing, and it lies below the smallest level
        ' the table stores (1), so a caller can tell "no entry" from any listed level.
        iErrLevel = 0

        ' Zero and positive codes skip both scans and return 0, whereas GetErrorMsg answers them
        ' with a fixed message instead.
        If (iErrorCode >= 0) Then
            Return iErrLevel
        End If

        ' Records whether the exact scan hit, so the category scan below runs only after a miss.
        Dim bFound As Boolean = False
        ' Linear scan of all 113 entries; the Exit For means the lowest index carrying this code
        ' decides the level.
        For loopidx = 0 To MAX_ERRMSG ' ANY ERROR FIND OR NOT ?
            ' EXACT ERROR MESSAGE MATCH ? 
            If (iErrorCode = Define.gtErrMsgTable(loopidx).iErrCode) Then
                iErrLevel = Define.gtErrMsgTable(loopidx).iErrLevel
                bFound = True
                Exit For
            End If
        Next
        Dim iCatErr As Integer
        ' Because this runs only when the exact scan failed, an exact entry always takes priority
        ' over a category entry.
        If (bFound = False) Then
            ' And with &HFFFF0000, which under Option Strict is the Integer -65536, clears the low
            ' 16 bits and keeps the sign. For example, -33615308 (0xFDFF1234) becomes -33619968
            ' (0xFDFF0000), the code of entry 61.
            iCatErr = iErrorCode And &HFFFF0000
            ' SEARCH 16-BIT ERROR CODE MATCH.
            For loopidx = 0 To MAX_ERRMSG
                ' 16-BIT MATCH ?
                If (iCatErr = Define.gtErrMsgTable(loopidx).iErrCode) Then
                    ' This scan also stops at the first hit; no flag is needed, because a miss
                    ' simply leaves iErrLevel at 0.
                    iErrLevel = Define.gtErrMsgTable(loopidx).iErrLevel
                    Exit For
                End If
            Next
        End If

        Return iErrLevel

    End Function


    ''' <summary>
    ''' Writes into sMsg the message for iErrorCode, using the same exact-then-masked search as
    ''' GetErrorLevel after first replacing -1 with a code built from Define.giNetErrorCode. sMsg is
    ''' always reassigned, so the caller's previous text never survives, and an unmatched negative
    ''' code leaves it empty. iErrorCode is ByVal, so the remapping changes only the local copy and
    ''' the caller keeps its -1.
    ''' </summary>
    Sub GetErrorMsg(ByVal iErrorCode As Integer, ByRef sMsg As String)

        '-------------------------------------------------------------------------------
        'Function   : Get the error message based on the error code.
        'Argument   : IN iErrorCode - The error code.
        '           : INOUT sMsg - The string to store the error message.
        'Creation   : 2006/03/20
        '-------------------------------------------------------------------------------

        Dim loopidx As Integer
        Dim iCatErr As Integer
        Dim bFound As Boolean = False

        ' Starting from an empty string makes every path that finds nothing report "" rather than
        ' text left from an earlier call.
        sMsg = ""

        ' Only negative codes are looked up in the table; zero and positive codes take the Else
        ' branch.
        If (iErrorCode < 0) Then

            'If returned error code is -1,
            'derive the error code from giNetErrorCode.
            If iErrorCode = -1 Then
                ' When the top byte of giNetErrorCode is zero (a value from 0 to &HFFFFFF), the
                ' code becomes the negative of that value plus &H1000000. For example, 184320
                ' (&H2D000) gives -16961536, the code of entry 0. Since the value stays below
                ' &H1000000, the sum stays below 33554432, so neither the addition nor the
                ' negation can overflow.
                If ((Define.giNetErrorCode And &HFF000000) = 0) Then
                    iErrorCode = -(Define.giNetErrorCode + &H1000000)
                End If
                ' This test runs after the first and overrides it: any giNetErrorCode whose low 24
                ' bits are zero becomes -6, including 0 (which the first test had turned into
                ' -16777216) and &H1000000. If the top byte is nonzero and the low 24 bits are
                ' not, iErrorCode stays -1, finds no entry either way and leaves sMsg empty.
                If ((Define.giNetErrorCode And &HFFFFFF) = 0) Then
                    iErrorCode = -6
                End If
            End If

            ' SEARCH FULL ERROR CODE MATCH.
            For loopidx = 0 To MAX_ERRMSG ' ANY ERROR FIND OR NOT ?
                ' EXACT ERROR MESSAGE MATCH ? 
                If (iErrorCode = Define.gtErrMsgTable(loopidx).iErrCode) Then
                    ' Exact scan, in which the lowest matching index wins, following the same
                    ' order rule as GetErrorLevel.
                    sMsg = Define.gtErrMsgTable(loopidx).sErrMsg
                    bFound = True
                    Exit For
                End If
            Next

            ' Falls back to the category scan with the low 16 bits cleared, exactly as
            ' GetErrorLevel does; a code that matches neither way leaves sMsg as "".
            If (Not bFound) Then
                iCatErr = iErrorCode And &HFFFF0000

                ' SEARCH 16-BIT ERROR CODE MATCH.
                For loopidx = 0 To MAX_ERRMSG
                    ' 16-BIT MATCH ?
                    If (iCatErr = Define.gtErrMsgTable(loopidx).iErrCode) Then
                        sMsg = Define.gtErrMsgTable(loopidx).sErrMsg
                        Exit For
                    End If
                Next
            End If
        Else
            ' Every nonnegative code, 0 included, gets this fixed text without the table being
            ' consulted, so this branch works even before CreateErrMsgTable has run.
            sMsg = "Printer is on Printing. Command could not be accepted."
        End If

    End Sub


End Module
