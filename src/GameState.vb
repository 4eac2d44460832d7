''' <summary>
''' Holds the game simulation's shared state as module-level Friend fields that any code in the
''' assembly reads and writes directly, with no accessors, so every value here is visible to all
''' callers at once. Most fields come in visiting and home pairs, prefixed v and h, and the
''' per-player arrays are declared with upper bound 11, giving twelve slots indexed 0 to 11. Field
''' initializers run once, when the module is first used, so a later game starts from whatever
''' values the previous one left unless other code resets them. The one function, TeamFieldsValid,
''' checks a split team record before that record is loaded into these fields.
''' </summary>
Module GameState
    ''' <summary>
    ''' A single Random shared by all callers; creating several instances in quick succession from
    ''' the default time-based seed can give them identical sequences, which one reused instance
    ''' avoids.
    ''' </summary>
    Friend Dice As New Random()
    ''' <summary>
    ''' Declared without a size, so these are Nothing until code assigns an array; indexing them
    ''' before that throws NullReferenceException.
    ''' </summary>
    Friend vraw() As String
    Friend hraw() As String
    Friend vscore As Integer
    Friend hscore As Integer
    Friend vfouls As Integer
    Friend hfouls As Integer
    Friend time As Integer
    Friend vtol As Integer
    Friend htol As Integer
    Friend quarter As Integer
    Friend vsubA As Integer
    Friend vsubB As Integer
    Friend hsubA As Integer
    Friend hsubB As Integer
    Friend vexecutesub As Boolean = False
    Friend hexecutesub As Boolean = False
    ''' <summary>
    ''' Starts True, unlike the other flags here, which start False.
    ''' </summary>
    Friend Tipstart As Boolean = True
    Friend Tipresolve As Boolean = False 'Verified properly set: Tip_results; Reset: Sim script
    Friend vFTshooter As String
    Friend hFTshooter As String
    Friend Techshot1 As Boolean = False 'No import/export; Set: technical shot script, shot resolution; Reset: technical shot script
    Friend Techshot2 As Boolean = False 'No import/export; Set: technical shot script, shot resolution; Reset: technical shot script
    Friend finaltechshotresult As Boolean = False 'exists in FG, FT
    Friend and1shot As Boolean = False ' exists in FG, FT
    Friend firstof3FT As Boolean = False ' exists in FG, not in FT
    Friend secondof3FT As Boolean = False ' exists in FG, not in FT
    Friend firstof2FT As Boolean = False ' exists in FG, not in FT
    Friend secondof2FT As Boolean = False ' exists in FG, not in FT
    Friend finalfoulshotresult As Boolean = False ' exists in FG, FT

    Friend fouldefense As Boolean = False
    Friend normal As Boolean = False
    Friend fastbreak As Boolean = False
    Friend threepoint As Boolean = False
    Friend quick3 As Boolean = False
    Friend inside As Boolean = False
    Friend slowdown As Boolean = False
    Friend LN As Integer
    Friend jcrew As Integer
    Friend shotresult As Boolean = False
    Friend firstname() As String
    Friend lastname() As String
    Friend slow3 As Boolean = False
    Friend vabbandspace As String
    Friend habbandspace As String
    Friend Diceroll As Integer
    Friend Diceroll2 As Integer
    Friend Diceroll3 As Integer
    Friend vjumper As String
    Friend hjumper As String
    Friend shotresolutionpxp As String
    Friend shotpointresults As Integer
    Friend FGAresult As Integer 'exists in FG also; Verified reset to 0 at both; Verified set: random++ and Shot_result; remember_clear_teams to 0
    Friend FGmade As Integer 'exists in FG also; Verified reset to 0 at both; Verified set: random++ and Shot_result; remember_clear_teams to 0    
    Friend THREEPA As Integer 'exists in FG also; Verified reset to 0 at both; remember_clear_teams to 0; Verified set: random++ and Shot_result
    Friend THREEPM As Integer 'exists in FG also; Verified reset to 0 at both; Verified set: random++ and Shot_result; remember_clear_teams to 0
    Friend FTAresult As Integer 'exists in FG also; Verified reset to 0 at both; Verified set: random++ and Shot_result; remember_clear_teams to 0
    Friend FTMresult As Integer 'exists in FG also; Verified reset to 0 at both; Verified set: random++ and Shot_result; remember_clear_teams to 0
    Friend PFresult As Integer
    Friend extratimeremoved As Integer
    Friend Boardballhandlerbucket As Boolean = False
    Friend Boardresultforballhandler As Integer
    Friend BoardFGAresult As Integer
    Friend BoardFGmade As Integer
    Friend Boardshotpointresults As Integer
    Friend allowsubs As Boolean = False
    Friend addtofouls As Integer
    Friend Fouler As String
    Friend ballhandler As String
    Friend shooter As String
    Friend defender As String
    Friend twopercentage As Decimal
    Friend threepercentge As Decimal
    Friend Dpercentage As Integer
    Friend possessionflip As Boolean = False
    Friend vQfouls As Integer
    Friend vQ2minfouls As Integer
    Friend hQfouls As Integer
    Friend hQ2minfouls As Integer
    Friend FTpercentage As Decimal
    Friend FTmate As Integer
    Friend pxprandom As Integer
    Friend thereisaDfoul As Boolean = False
    Friend clearballhandler As Boolean = False
    Friend T As Integer
    Friend active20 As Boolean = False
    Friend dupepxp As String
    Friend coinflip As Integer
    Friend startBH As String
    ''' <summary>
    ''' These final values are Strings kept alongside Integer counters such as vQ1score and
    ''' vlargestlead, so each pair can differ until code copies one into the other.
    ''' </summary>
    Friend vlargestleadFINAL As String
    Friend hlargestleadFINAL As String
    Friend vQ1scoreFINAL As String
    Friend vQ2scoreFINAL As String
    Friend vQ3scoreFINAL As String
    Friend vQ4scoreFINAL As String
    Friend vQOTscoreFINAL As String
    Friend vTOTALscoreFINAL As String
    Friend hQ1scoreFINAL As String
    Friend hQ2scoreFINAL As String
    Friend hQ3scoreFINAL As String
    Friend hQ4scoreFINAL As String
    Friend hQOTscoreFINAL As String
    Friend hTOTALscoreFINAL As String
    Friend FCSBconditional As String
    ''' <summary>
    ''' Three sides (Road, Third, Home) each have Text, BG and Accent colours as separate R, G and B
    ''' integers, nine per side; that is the same count that TeamFieldsValid checks from
    ''' firstColour, each limited to 0 to 255.
    ''' </summary>
    Friend RoadTextRfinal As Integer
    Friend RoadTextGfinal As Integer
    Friend RoadTextBfinal As Integer
    Friend RoadBGRfinal As Integer
    Friend RoadBGGfinal As Integer
    Friend RoadBGBfinal As Integer
    Friend RoadAccentRfinal As Integer
    Friend RoadAccentGfinal As Integer
    Friend RoadAccentBfinal As Integer
    Friend ThirdTextRfinal As Integer
    Friend ThirdTextGfinal As Integer
    Friend ThirdTextBfinal As Integer
    Friend ThirdBGRfinal As Integer
    Friend ThirdBGGfinal As Integer
    Friend ThirdBGBfinal As Integer
    Friend ThirdAccentRfinal As Integer
    Friend ThirdAccentGfinal As Integer
    Friend ThirdAccentBfinal As Integer
    Friend HomeTextRfinal As Integer
    Friend HomeTextGfinal As Integer
    Friend HomeTextBfinal As Integer
    Friend HomeBGRfinal As Integer
    Friend HomeBGGfinal As Integer
    Friend HomeBGBfinal As Integer
    Friend HomeAccentRfinal As Integer
    Friend HomeAccentGfinal As Integer
    Friend HomeAccentBfinal As Integer
    Friend vOldGoldNumber As Integer = 0
    Friend vOldAquaNumber As Integer = 0
    Friend hOldGoldNumber As Integer = 0
    Friend hOldAquaNumber As Integer = 0
    Friend vNewGoldNumber As Integer = 0
    Friend vNewAquaNumber As Integer = 0
    Friend hNewGoldNumber As Integer = 0
    Friend hNewAquaNumber As Integer = 0
    ''' <summary>
    ''' An upper bound of 11 gives twelve elements, indices 0 through 11, the same range
    ''' TeamFieldsValid allows for the starter rows.
    ''' </summary>
    Friend vpoints(11) As Integer
    Friend vminutes(11) As Decimal
    Friend vFGA(11) As Integer
    Friend vFGM(11) As Integer
    Friend v3PA(11) As Integer
    Friend v3PM(11) As Integer
    Friend vFTA(11) As Integer
    Friend vFTM(11) As Integer
    Friend vREB(11) As Integer
    Friend vAST(11) As Integer
    Friend vSTL(11) As Integer
    Friend vBLK(11) As Integer
    Friend vTO(11) As Integer
    Friend vPF(11) As Integer
    Friend hpoints(11) As Integer
    Friend hminutes(11) As Decimal
    Friend hFGA(11) As Integer
    Friend hFGM(11) As Integer
    Friend h3PA(11) As Integer
    Friend h3PM(11) As Integer
    Friend hFTA(11) As Integer
    Friend hFTM(11) As Integer
    Friend hREB(11) As Integer
    Friend hAST(11) As Integer
    Friend hSTL(11) As Integer
    Friend hBLK(11) As Integer
    Friend hTO(11) As Integer
    Friend hPF(11) As Integer
    Friend vTECH(11) As Integer
    Friend hTECH(11) As Integer
    Friend vstarterID(11) As String
    Friend hstarterID(11) As String
    Friend vstarted(11) As Integer
    Friend hstarted(11) As Integer
    Friend vplayed(11) As Integer
    Friend hplayed(11) As Integer
    Friend vminutesFIN(11) As String
    Friend vFGFIN(11) As String
    Friend v3PFIN(11) As String
    Friend vFTFIN(11) As String
    Friend vREBFIN(11) As String
    Friend vASTFIN(11) As String
    Friend vSTLFIN(11) As String
    Friend vBLKFIN(11) As String
    Friend vTOFIN(11) As String
    Friend vPFFIN(11) As String
    Friend vPOINTSFIN(11) As String
    Friend hminutesFIN(11) As String
    Friend hFGFIN(11) As String
    Friend h3PFIN(11) As String
    Friend hFTFIN(11) As String
    Friend hREBFIN(11) As String
    Friend hASTFIN(11) As String
    Friend hSTLFIN(11) As String
    Friend hBLKFIN(11) As String
    Friend hTOFIN(11) As String
    Friend hPFFIN(11) As String
    Friend hPOINTSFIN(11) As String
    ''' <summary>
    ''' Playing time is held twice, as Decimal minutes and as Integer seconds per player, and
    ''' nothing here keeps the two in step.
    ''' </summary>
    Friend vseconds(11) As Integer
    Friend hseconds(11) As Integer
    Friend vtipwin As Boolean = False
    Friend startnewperiod As Boolean = False
    Friend FCSBid As String = ""
    Friend preand1 As Boolean = False
    Friend preshoot2 As Boolean = False
    Friend preshoot3 As Boolean = False
    Friend dontplay As Boolean = False
    Friend normal_max As Integer
    Friend normal_setup As Integer
    Friend normal_turnover As Integer
    Friend slow_max As Integer
    Friend slow_setup As Integer
    Friend buzzertext As String
    Friend slow_turnover As Integer
    Friend press3modifer As Integer = 0
    Friend vlevel As Integer = 0
    Friend hlevel As Integer = 0
    Friend levelshotmodifier As Integer = 0
    ''' <summary>
    ''' Timeout counts start at 6 full and 1 twenty-second per side only on first use of the module;
    ''' a later game in the same run needs them reassigned.
    ''' </summary>
    Friend vfullTOs As Integer = 6
    Friend v20TOs As Integer = 1
    Friend hfullTOs As Integer = 6
    Friend h20TOs As Integer = 1
    Friend vQ1score As Integer = 0
    Friend vQ2score As Integer = 0
    Friend vQ3score As Integer = 0
    Friend vQ4score As Integer = 0
    Friend vQOTscore As Integer = 0

    Friend hQ1score As Integer = 0
    Friend hQ2score As Integer = 0
    Friend hQ3score As Integer = 0
    Friend hQ4score As Integer = 0
    Friend hQOTscore As Integer = 0
    Friend vlargestlead As Integer = 0
    Friend hlargestlead As Integer = 0
    Friend vavailable As Integer = 0
    Friend havailable As Integer = 0
    Friend SoundIs As String = ""
    Friend Sound As Boolean = False

    Friend isRoad3rd As Boolean = False
    Friend isHome3rd As Boolean = False

    Friend vCPUcoach As Boolean = False
    Friend vCPUtimetosub As Boolean = False
    Friend vCPUtimetoTofull As Boolean = False
    Friend vCPUtimetoTo20 As Boolean = False
    ''' <summary>
    ''' Nothing assigned to a value type gives its default, so these Decimals start at 0, not as an
    ''' empty or missing value.
    ''' </summary>
    Friend vPGsubneed As Decimal = Nothing
    Friend vSGsubneed As Decimal = Nothing
    Friend vSFsubneed As Decimal = Nothing
    Friend vPFsubneed As Decimal = Nothing
    Friend vCsubneed As Decimal = Nothing
    Friend vPGsubname As String = ""
    Friend vSGsubname As String = ""
    Friend vSFsubname As String = ""
    Friend vPFsubname As String = ""
    Friend vCsubname As String = ""


    Friend hCPUcoach As Boolean = False
    Friend hCPUtimetosub As Boolean = False
    Friend hCPUtimetoTofull As Boolean = False
    Friend hCPUtimetoTo20 As Boolean = False
    Friend hPGsubneed As Decimal = Nothing
    Friend hSGsubneed As Decimal = Nothing
    Friend hSFsubneed As Decimal = Nothing
    Friend hPFsubneed As Decimal = Nothing
    Friend hCsubneed As Decimal = Nothing
    Friend hPGsubname As String = ""
    Friend hSGsubname As String = ""
    Friend hSFsubname As String = ""
    Friend hPFsubname As String = ""
    Friend hCsubname As String = ""
    Friend vrelevantreb As Decimal = Nothing
    Friend hrelevantreb As Decimal = Nothing
    ''' <summary>
    ''' These two have no As clause, so they are typed Object holding a boxed False; that compiles
    ''' only with Option Strict Off, and comparisons on them are late-bound.
    ''' </summary>
    Friend vTimeoutSoSamePlay = False
    Friend hTimeoutSoSamePlay = False
    Friend vtestreb As Decimal = Nothing
    Friend htestreb As Decimal = Nothing
    Friend vsubrelevantnumber As Decimal = Nothing
    Friend hsubrelevantnumber As Decimal = Nothing
    Friend vsubforthrees As Boolean = False
    Friend hsubforthrees As Boolean = False
    ''' <summary>
    ''' Twelve-slot Integer arrays like the stat arrays above, starting at 0 in every slot.
    ''' </summary>
    Friend v_SCRATCH(11) As Integer
    Friend h_SCRATCH(11) As Integer
    Friend vstatus(11) As String
    Friend hstatus(11) As String
    ''' <summary>
    ''' HomeCourtAdvantage and injuriesallowed start True, so both apply unless code turns them off.
    ''' </summary>
    Friend HomeCourtAdvantage As Boolean = True
    Friend vHCDice As Integer
    Friend hHCDice As Integer
    Friend injuriesallowed As Boolean = True
    Friend Format_Is As String
    Friend ShotClock As String
    Friend MaxClock As String
    Friend MaxTime As Integer
    Friend Tech_Is As String
    Friend Foul_Out As Integer
    Friend Offensive_Rebound As Boolean = False
    Friend InjurySummary As String
    Friend last2 As Boolean = False
    Friend last3 As Boolean = False
    Friend injury_period As String
    Friend Fast_Autosim As Boolean
    Friend pxpbox_spacer As String
    Friend score_length As String
    Friend TimeoutStyle As String
    Friend shooting_foul As Boolean
    ''' <summary>
    ''' Both start at 35.
    ''' </summary>
    Friend remember_slider as Integer = 35
    Friend speeed as Integer = 35
    Friend tempattendance As Integer
    Friend finalattendance as Integer
    Friend Arena_capacity as Integer
    Friend Arena_name as String = ""
    Friend testcycle as Integer = 0
    Friend AtradeREADY as Boolean = False
    Friend BtradeREADY as Boolean = False
    Friend A_CopyACTIVE As Boolean = False 
    Friend B_CopyACTIVE As Boolean = False
    ''' <summary>
    ''' Boolean arrays start with every slot False.
    ''' </summary>
    Friend vtimepenalty(11) as Boolean
    Friend htimepenalty(11) as Boolean
    ''' <summary>
    ''' The A_ and B_ groups declare the same members with the same types, so each A_ field has a B_
    ''' counterpart.
    ''' </summary>
    Friend A_name As String
    Friend A_pos As String
    Friend A_ppg As Decimal
    Friend A_2pt As Decimal
    Friend A_3pt As Decimal
    Friend A_FT As Decimal
    Friend A_RPG As Decimal
    Friend A_BPG As Decimal
    Friend A_SPG As Decimal
    Friend A_DEF As Integer
    Friend A_FPG As Decimal
    Friend A_APG As Decimal
    Friend A_HT As String
    Friend A_WT As Decimal

    Friend B_name As String
    Friend B_pos As String
    Friend B_ppg As Decimal
    Friend B_2pt As Decimal
    Friend B_3pt As Decimal
    Friend B_FT As Decimal
    Friend B_RPG As Decimal
    Friend B_BPG As Decimal
    Friend B_SPG As Decimal
    Friend B_DEF As Integer
    Friend B_FPG As Decimal
    Friend B_APG As Decimal
    Friend B_HT As String
    Friend B_WT As Decimal

    Friend A_linenumber As Integer
    Friend B_linenumber As Integer
    Friend isPlayoff As Boolean = False

    ''' <summary>
    ''' True when a team file's fields can be loaded without an error: at least 196 fields, the
    ''' nine colour fields from firstColour (4 on the visiting side, 13 on the home side) whole
    ''' numbers from 0 to 255, the capped ratings 31 to 152 (step 11) numbers, and the starters'
    ''' rows 154 to 158 from 0 to 11. Each screen checks this before it clears the team it shows.
    ''' </summary>
    Friend Function TeamFieldsValid(fields As String(), firstColour As Integer) As Boolean
        ' The length check comes first so every index read below, the highest being 158, is in
        ' range; a record with fewer than 196 fields returns False before any parsing, and a
        ' Nothing array throws NullReferenceException, which neither Catch clause handles.
        If fields.Length < 196 Then Return False
        Try
            ' Reads nine consecutive fields; for example, firstColour 13 reads fields 13 to 21,
            ' and firstColour 4 reads fields 4 to 12.
            For i As Integer = firstColour To firstColour + 8
                ' CInt parses with the current culture and rounds a fractional value to the
                ' nearest even whole number, so text such as 12.5 becomes 12 and passes the range
                ' test.
                Dim c As Integer = CInt(fields(i))
                ' Each value must fit in one colour channel, 0 to 255 inclusive; 256 or -1 returns
                ' False.
                If c < 0 OrElse c > 255 Then Return False
            Next
            ' Step 11 visits 31, 42, 53 and so on up to 152, which is twelve fields in all.
            For zz As Integer = 31 To 152 Step 11
                ' The parsed value is discarded, because only whether the text converts matters;
                ' any number passes, negatives included.
                Dim d As Double = CDbl(fields(zz))
            Next
            ' Five consecutive fields, 154 through 158.
            For i As Integer = 154 To 158
                Dim r As Integer = CInt(fields(i))
                ' Each value must be 0 to 11, the index range of the twelve-slot player arrays, so
                ' a row outside it returns False.
                If r < 0 OrElse r > 11 Then Return False
            Next
        Catch ex As InvalidCastException
            ' Text that is not a number, such as letters, makes CInt or CDbl throw
            ' InvalidCastException, and that is treated as an invalid record.
            Return False
        Catch ex As OverflowException
            ' A number too large for Integer, such as 3000000000 in a colour or starter field,
            ' makes CInt throw OverflowException, and that is treated as an invalid record.
            Return False
        End Try
        ' Reached only when the length, all nine colour fields, all twelve rating fields and all
        ' five starter rows passed.
        Return True
    End Function

End Module
