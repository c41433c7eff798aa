''' <summary>
''' Holds the program's interface text in one shared string table and fills it for the language
''' named in Variabili.Language. CaricaLabel first cuts that setting down to a bare three-letter
''' code. A Select Case then writes slots 0 through 109 of StringaTesto for that code and leaves the
''' rest of the array untouched. Menu captions, column headers, unit labels, tooltips and graph
''' titles are each found by a fixed index, so the position of a text is what its readers rely on.
''' Variabili.Language must hold a non-Nothing value before CaricaLabel runs, and the table keeps
''' the last loaded language until the next call.
''' </summary>
Friend Module Dizionario
    ''' <summary>
    ''' Shared text table keyed only by position. The upper bound is 500, so there are 501 slots, 0
    ''' to 500. CaricaLabel assigns only 0 to 109, and the other slots stay Nothing unless something
    ''' else writes them. Because it is Public in a module there is a single copy for the whole
    ''' program. Each call overwrites slots in place rather than building a new array, so a string
    ''' copied out of it earlier keeps its old text after a language change.
    ''' </summary>
    Public StringaTesto(500) As String

    ''' <summary>
    ''' Normalizes the language setting, then loads the matching texts into StringaTesto. It returns
    ''' nothing: its whole result is the change to StringaTesto and the rewrite of
    ''' Variabili.Language to the bare code. After a change of Variabili.Language it must be called
    ''' again to reassign slots 0 to 109. A second call with an already normalized code repeats the
    ''' same assignments, so calling it twice is harmless.
    ''' </summary>
    Public Sub CaricaLabel()
        ' The seven checks run in order, and each match replaces the setting with the bare code,
        ' so later checks only see that short code. The first code in this order therefore wins.
        ' For example, "ENG-ITA" contains ITA here and becomes "ITA", and the ENG test on the next
        ' line then sees only "ITA". String.Contains is ordinal and case-sensitive, so "ita"
        ' matches nothing. A Nothing setting throws NullReferenceException at this first call.
        If Variabili.Language.Contains("ITA") Then Variabili.Language = "ITA"
        ' This test can match only when the setting had no "ITA" substring; for example "Lang_ENG"
        ' becomes "ENG". A value that is already exactly "ENG" is assigned the same text again,
        ' which is why repeated calls leave the setting stable.
        If Variabili.Language.Contains("ENG") Then Variabili.Language = "ENG"
        ' TED is kept only when neither ITA nor ENG appeared. A setting like "TED_ENG" already
        ' became "ENG" on the line above and fails this test.
        If Variabili.Language.Contains("TED") Then Variabili.Language = "TED"
        ' Same pattern for SPA. Surrounding characters are stripped by the replacement, so "xSPAx"
        ' becomes "SPA" as long as no earlier code occurs in it.
        If Variabili.Language.Contains("SPA") Then Variabili.Language = "SPA"
        ' A setting such as "fr-FRA" becomes "FRA", provided none of ITA, ENG, TED or SPA occurs
        ' in it, since those are tested first.
        If Variabili.Language.Contains("FRA") Then Variabili.Language = "FRA"
        ' POR is tested before BRA, so a setting that contains both, such as "POR_BRA", ends as
        ' "POR" and the BRA branch below is not used.
        If Variabili.Language.Contains("POR") Then Variabili.Language = "POR"
        ' BRA wins only when none of the six earlier codes occurs. If none of the seven substrings
        ' is present, the setting keeps its original text and the Select Case below matches no
        ' branch.
        If Variabili.Language.Contains("BRA") Then Variabili.Language = "BRA"
        ' Select Case on a String compares whole values under the project's Option Compare
        ' setting; after the normalization above, only the seven exact codes can match. There is
        ' no Case Else, so an unrecognized setting leaves StringaTesto as it was. That means the
        ' previous language's texts if CaricaLabel already ran, or Nothing in every slot on the
        ' very first call.
        Select Case Variabili.Language

            ' Every branch writes the same 110 slots, 0 to 109, each exactly once, grouped under
            ' the F-number comments that name the screen and control each slot feeds. Only the
            ' literal index matters, not the statement order. A new text must take an unused index
            ' and be added to every branch, or else a language without it leaves that slot Nothing
            ' or holding another language's text. The strings in this branch are the same English
            ' strings found in the other branches.
            Case "ITA"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' Slots 2 through 6 continue the menu block that starts at slot 1. Each slot is
                ' addressed by its literal index, so renumbering an entry means updating every
                ' reader of StringaTesto as well as all seven branches.
                StringaTesto(2) = "Save"
                ' Slot 3 is the calculate caption of the F1 menu group. Changing it here affects
                ' only the ITA branch, because each language assigns its own copy.
                StringaTesto(3) = "Calculate"
                ' The "Phase-Grap" caption is stored exactly as written. The table does no
                ' trimming or formatting, so a reader of slot 4 gets this literal unchanged.
                StringaTesto(4) = "Phase-Grap"
                ' Slot 5 is separate from slot 4 even though both name graph commands, so either
                ' caption can be reworded without touching the other.
                StringaTesto(5) = "Graph"
                ' Slot 6 closes the F1 group, which spans indexes 1 to 6 with the standard title
                ' at 0. The F2 column headers start at slot 7.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slots 107 to 109 are three short names under the ToolTipText comment. In order,
                ' they pair with the three yes-or-no questions in slots 104 to 106: drinking,
                ' walking and walk direction.
                StringaTesto(108) = "Walking"
                ' Slot 109 is the highest index any branch assigns; slots 110 to 500 are never
                ' written by this method.
                StringaTesto(109) = "Walk_direction"

            ' Reached for "ENG" after normalization, for example from a setting "UI_ENG" that
            ' contained no "ITA". Like every branch it rewrites all of slots 0 to 109, so
            ' switching from another language replaces the whole range and leaves none of the
            ' previous texts there. Slot 0 holds the ISO 7933:2004 title used as the F1 heading
            ' text.
            Case "ENG"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' Slots 1 to 6 are assigned in ascending order here for readability only.
                ' CaricaLabel never reads the array itself, so any slot could be written at any
                ' point within the branch with the same result.
                StringaTesto(2) = "Save"
                ' Index 3 holds the calculate caption in every branch. Readers find it by number,
                ' so the word may be translated freely but the index must stay fixed.
                StringaTesto(3) = "Calculate"
                ' Slot 4 is one plain string. The table has no lookup keys, fallbacks or
                ' multi-part entries, only the value at each index.
                StringaTesto(4) = "Phase-Grap"
                ' Slot 5 keeps its own text even where it resembles slot 4, so the two graph
                ' commands can be told apart by caption.
                StringaTesto(5) = "Graph"
                ' Last of the six menu captions in the ENG branch; the column headers follow from
                ' slot 7.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slot 108 pairs with the walking question at slot 105, just as slot 107 pairs
                ' with 104 and slot 109 with 106.
                StringaTesto(108) = "Walking"
                ' The ENG branch ends here and control leaves the Select Case. No other branch
                ' runs, because Select Case executes only the first Case that matches.
                StringaTesto(109) = "Walk_direction"

            ' Reached only for "TED", which needs a setting containing TED but neither ITA nor
            ' ENG, since those are tested first. The F2 group, slots 7 to 14, holds short column
            ' headers for phase, duration, tre, SWp, SWtotg and the three Dlim values. F3 at 15 to
            ' 32 and F4 at 64 to 81 hold the same parameter names in separate slots, so each form
            ' group's labels can change without affecting the other.
            Case "TED"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' These menu assignments are plain overwrites: whatever an earlier call stored in
                ' slots 2 to 6 is replaced, with no check on whether the old value differs.
                StringaTesto(2) = "Save"
                ' Slot 3 has the same meaning in all seven branches, and that fixed meaning per
                ' index is what lets one array serve every language.
                StringaTesto(3) = "Calculate"
                ' The hyphenated caption is held as a single value in slot 4; the table keeps one
                ' string per index.
                StringaTesto(4) = "Phase-Grap"
                ' Slot 5 is a String like every slot here. Assigning Nothing instead of a literal
                ' would leave it empty for this language only.
                StringaTesto(5) = "Graph"
                ' After slot 6 the branch moves on to the column headers. The numbering has no
                ' gaps from 0 to 109, so every index in that range is written once per branch.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slots 107 to 109 use underscores instead of spaces and are stored exactly as
                ' written.
                StringaTesto(108) = "Walking"
                ' Nothing after the branch resets slots 110 to 500, so they keep whatever they
                ' held before the call.
                StringaTesto(109) = "Walk_direction"

            ' Reached for "SPA". The unit slots 33 to 45 repeat some texts: the degree-Celsius
            ' sign is in both 34 and 35, metres per second in 36 and 44, and W/m² in 41 and 45.
            ' Each slot serves a separate label named in the comment above it, so keeping them
            ' apart lets each label be reworded on its own.
            Case "SPA"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' This branch fills the menu captions with the same literals as the ITA branch.
                ' Each branch holds its own copies, so one language is translated by editing only
                ' its own branch.
                StringaTesto(2) = "Save"
                ' The calculate caption sits at the same index in all branches, so a reader of
                ' slot 3 never needs to know which language is loaded.
                StringaTesto(3) = "Calculate"
                ' Caption for the phase graph command, written verbatim into slot 4.
                StringaTesto(4) = "Phase-Grap"
                ' Kept apart from slot 4 so the two graph commands can carry different captions.
                StringaTesto(5) = "Graph"
                ' Caption for leaving the program; it ends the block of indexes 1 to 6.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slot 108 follows 107 only in the text; the assignments are independent and give
                ' the same table in any order.
                StringaTesto(108) = "Walking"
                ' End of the SPA branch. At this point every slot from 0 to 109 holds a literal
                ' assigned by this branch, and none of them is Nothing.
                StringaTesto(109) = "Walk_direction"

            ' Reached for "FRA". The tooltip slots 46 to 63 carry each input's range inside the
            ' text, for example 15 to 50 °C for air temperature. These ranges are display text
            ' only, and nothing in this module checks any value against them.
            Case "FRA"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' Slots 2 to 6 in the FRA branch are written with the same values as in the other
                ' branches, so after loading FRA the menu captions match those of any other
                ' language.
                StringaTesto(2) = "Save"
                ' Slot 3 is assigned unconditionally whenever this branch runs, and so are all the
                ' slots in it.
                StringaTesto(3) = "Calculate"
                ' Slot 4 receives the phase graph caption; like every other slot, it is replaced
                ' in full rather than appended to.
                StringaTesto(4) = "Phase-Grap"
                ' Slot 5's graph caption is a separate literal from slot 4's.
                StringaTesto(5) = "Graph"
                ' Slot 6 closes the FRA menu captions.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slot 108 holds the walking name, and all seven branches assign this same string
                ' to it.
                StringaTesto(108) = "Walking"
                ' After this final assignment control reaches End Select and the Sub returns.
                ' Callers see the loaded language only through StringaTesto and the normalized
                ' Variabili.Language.
                StringaTesto(109) = "Walk_direction"

            ' Reached for "POR", which also wins over BRA when a setting contains both codes,
            ' since POR is tested first. The F5 group, slots 82 to 88, holds graph titles, longer
            ' graph captions and the time-axis label. Slot 95 repeats the water-loss caption of
            ' slot 84 as an independent copy for the F7 result columns.
            Case "POR"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' The POR menu captions are the same literals as elsewhere; a Portuguese wording
                ' would go into these slots without moving any index.
                StringaTesto(2) = "Save"
                ' Slot 3 keeps its index, so translating this caption leaves every reader of the
                ' table working unchanged.
                StringaTesto(3) = "Calculate"
                ' Slot 4 is stored verbatim, with no formatting applied by the table.
                StringaTesto(4) = "Phase-Grap"
                ' Slot 5's graph caption is kept independent of slot 4.
                StringaTesto(5) = "Graph"
                ' Slot 6 is the last menu caption for POR.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slot 108 is the second of the three short names in the F10 group that follow the
                ' load-phase questions.
                StringaTesto(108) = "Walking"
                ' The POR branch stops at slot 109, like every other branch, so the used part of
                ' the table has the same size whichever language is loaded.
                StringaTesto(109) = "Walk_direction"

            ' Last branch, reached only for "BRA", which requires that none of the six earlier
            ' codes occurs in the setting. The F9 group at 99 to 101 adds a relative-humidity
            ' label, its percent unit at 100 (kept apart from the percent at 38) and its tooltip.
            ' F10 at 102 to 109 holds the load-phase title, its prompt and three questions
            ' answered with 1.
            Case "BRA"

                'F1

                StringaTesto(0) = "ISO 7933:2004 Ergonomics of the thermal environment Analytical determination and interpretation of heat stress using calculation of PHS"

                'F1.Predefined.MnuInOut
                StringaTesto(1) = "Load"
                ' The BRA menu captions use the same strings as POR and every other branch, each
                ' assigned as its own copy.
                StringaTesto(2) = "Save"
                ' Slot 3 keeps the calculate caption at the same index as in all the other
                ' branches.
                StringaTesto(3) = "Calculate"
                ' Slot 4 takes the phase graph caption as one literal.
                StringaTesto(4) = "Phase-Grap"
                ' Slot 5 holds its graph caption independently of slot 4.
                StringaTesto(5) = "Graph"
                ' Slot 6 ends the BRA menu captions; the F2 headers follow from slot 7.
                StringaTesto(6) = "Exit"

                'F2
                '-Lbl_ColPhase
                StringaTesto(7) = "Phase"
                '-Lbl_ColDuration
                StringaTesto(8) = "duration"
                '-Lbl_ColTre
                StringaTesto(9) = "tre"
                '-Lbl_ColPre
                StringaTesto(10) = "SWp"
                '-Lbl_ColLoss
                StringaTesto(11) = "SWtotg"
                '-Lbl_ColDlimTre
                StringaTesto(12) = "Dlimtre"
                '-Lbl_ColDlimLoss50
                StringaTesto(13) = "Dlimloss50"
                '-Lbl_ColDlimLoss95
                StringaTesto(14) = "Dlimloss95"

                'F3
                ' -Lbl_Duration
                StringaTesto(15) = "Duration"
                ' -Lbl_Ta
                StringaTesto(16) = "Ta"
                ' -Lbl_Tr
                StringaTesto(17) = "Tr"
                ' -Lbl_Va
                StringaTesto(18) = "Va"
                ' -Lbl_Pa
                StringaTesto(19) = "Pa"
                ' -Lbl_Accl
                StringaTesto(20) = "Accl"
                ' -Lbl_Drink
                StringaTesto(21) = "Drink"
                ' -Lbl_Height
                StringaTesto(22) = "Height"
                ' -Lbl_Mass
                StringaTesto(23) = "Mass"
                ' -Lbl_Met
                StringaTesto(24) = "Met"
                ' -Lbl_Icl
                StringaTesto(25) = "Icl"
                ' -Lbl_Post
                StringaTesto(26) = "Post"
                ' -Lbl_Im_st
                StringaTesto(27) = "Im_st"
                ' -Lbl_Ap
                StringaTesto(28) = "Ap"
                ' -Lbl_Fr
                StringaTesto(29) = "Fr"
                ' -Lbl_Theta_ww
                StringaTesto(30) = "Theta_ww"
                ' -Lbl_V_walk
                StringaTesto(31) = "V_walk"
                ' - Lbl_Body_work
                StringaTesto(32) = "Body_work"

                'F3.Predefined
                ' -Lbl_min
                StringaTesto(33) = "min"
                ' -Lbl_Celsius
                StringaTesto(34) = "°C"
                ' -Lbl_CelsiusD
                StringaTesto(35) = "°C"
                ' -Lbl_mpers
                StringaTesto(36) = "m/s"
                ' -Lbl_kPa
                StringaTesto(37) = "kPa"
                ' -Lbl_RH
                StringaTesto(38) = "%"
                ' -Lbl_m
                StringaTesto(39) = "m"
                ' -Lbl_kg
                StringaTesto(40) = "kg"
                ' -Lbl_W_m2
                StringaTesto(41) = "W/m²"
                ' -Lbl_clo
                StringaTesto(42) = "clo"
                ' -Lbl_Degree
                StringaTesto(43) = "°"
                ' -Lbl_mpers_
                StringaTesto(44) = "m/s"
                ' - Lbl_W_m2_
                StringaTesto(45) = "W/m²"

                'F3.ToolTipText
                '-Duration
                StringaTesto(46) = "Phase duration ( 0 - 480 min )"
                ' -Ta
                StringaTesto(47) = "Air temperature ( 15 - 50 °C )"
                ' -Tr
                StringaTesto(48) = "Radiant temperature ( 15 - 110 °C )"
                ' -Va
                StringaTesto(49) = "Air velocity ( 0 - 3 m/s )"
                ' -Pa
                StringaTesto(50) = "Partial water vapour pressure ( 0 - 4.5 kPa )"
                ' -Acclimated
                StringaTesto(51) = "Acclimatised subject 0 or 100 ( 0 - 100 % )"
                ' -Drink
                StringaTesto(52) = "May drink 1=freely or 1 ( 0 - 1 )"
                ' -Height
                StringaTesto(53) = "Body height ( 1.5 - 2.4 m )"
                ' -Mass
                StringaTesto(54) = "Body mass ( 0 - 120 kg )"
                ' -Met
                StringaTesto(55) = "Metabolic energy production ( 50 - 500 W/m² )"
                ' -Icl
                StringaTesto(56) = "Cloth static thermal insulatio ( 0.1 - 1 clo )"
                ' -Post
                StringaTesto(57) = "Posture 1= sitting, 2= standing, 3= crouching ( 1 - 3 )"
                ' -Im_st
                StringaTesto(58) = "Static moisture permeability index ( 0 - 1 )"
                ' -Ap
                StringaTesto(59) = "Fraction covered by reflective clothing ( 0 - 1 )"
                ' -Fr
                StringaTesto(60) = "Emissivity reflective clothing ( 0 - 1 )"
                ' -Theta_ww
                StringaTesto(61) = "Angel betwen wind and walking direction ( 0 - 360° )"
                ' -V_walk
                StringaTesto(62) = "Walking speed ( 0 - 1.2 m/s )"
                ' -Body_work
                StringaTesto(63) = "Mechanical power ( 0 - 200 W/m² )"

                'F4

                '-Lbl_Duration
                StringaTesto(64) = "min"

                '-Lbl_Ta
                StringaTesto(65) = "Ta"

                '-Lbl_Tr
                StringaTesto(66) = "Tr"

                '-Lbl_Va
                StringaTesto(67) = "Va"

                '-Lbl_Pa
                StringaTesto(68) = "Pa"

                '-Lbl_Accl
                StringaTesto(69) = "Accl"

                '-Lbl_Drink
                StringaTesto(70) = "Drink"

                '-Lbl_Height
                StringaTesto(71) = "Height"

                '-Lbl_Mass
                StringaTesto(72) = "Mass"

                '-Lbl_Met
                StringaTesto(73) = "Met"

                '-Lbl_Icl
                StringaTesto(74) = "Icl"

                '-Lbl_Post
                StringaTesto(75) = "Post"

                '-Lbl_Im_st
                StringaTesto(76) = "Im_st"

                '-Lbl_Ap
                StringaTesto(77) = "Ap"

                '-Lbl_Fr
                StringaTesto(78) = "Fr"

                '-Lbl_Theta_ww
                StringaTesto(79) = "Theta_ww"

                '-Lbl_V_walk
                StringaTesto(80) = "V_walk"

                '-Lbl_Body_work
                StringaTesto(81) = "Body_work"

                'F5

                '-GraphTitle_tre
                StringaTesto(82) = "tre (°C)"

                '- GraphTitle_SWp
                StringaTesto(83) = "SWp (W/m²)"

                ' - GraphTitle_Loss
                StringaTesto(84) = "Water loss (g)"

                '-GraphText_tre
                StringaTesto(85) = "Prediction of the rectal temperature - tre (°C)"

                '-GraphText_SWp
                StringaTesto(86) = "Predicted Sweat Rate - SWp (W/m²)"

                '-GraphText_Loss
                StringaTesto(87) = "Total water loss (g)"

                '-GraphAxis_X
                StringaTesto(88) = "Time (min)"

                'F6
                '-PhaseData
                StringaTesto(89) = "Phase data input"
                '-Results
                StringaTesto(90) = "Results"
                'F6.cmdshownext
                StringaTesto(91) = "Show next"
                'F6.cmdReport
                StringaTesto(92) = "Create Report"

                'F7
                StringaTesto(93) = "Results"

                'F7.ColSet2
                '-Lbl_ColTrend_tre
                StringaTesto(94) = "Final tre (°C)"
                '-Lbl_ColTrend_SWp
                StringaTesto(95) = "Water loss (g)"

                'F8

                ' -Dlim_tre
                StringaTesto(96) = "Dlim tre (min)"
                ' -Dlim_loss50
                StringaTesto(97) = "Dlimloss50 (min)"
                ' -Dlim_loss95
                StringaTesto(98) = "Dlimloss95 (min)"

                'F9
                '-Lbl_RH
                StringaTesto(99) = "RH"

                '-Lbl_RH
                StringaTesto(100) = "%"

                '- F9.ToolTipText.Tooltip_RH
                StringaTesto(101) = "Relative Humidity ( 0 - 100% )"

                'F10
                '-Title
                StringaTesto(102) = "LOAD PHASE"
                '-FirstLine
                StringaTesto(103) = "You can load data from a file for these phase"
                '-SecondLine.DrinkText
                StringaTesto(104) = "Can the person drink freely? (1 = freely)"
                '-ThirdLine.WalkText
                StringaTesto(105) = "Is the person walking? (1 = walking)"
                '-ForthLine.DirectionText
                StringaTesto(106) = "Is there a defined direction of walk? (1 = defined)"
                '-ToolTipText
                StringaTesto(107) = "Drink_freely"
                ' Slot 108 is the same walking name in the BRA branch as everywhere else, so the
                ' F10 group reads identically across languages.
                StringaTesto(108) = "Walking"
                ' Final assignment of the whole method. After it, Select Case ends and the table
                ' holds the BRA texts in slots 0 to 109 until CaricaLabel runs again with another
                ' recognized code.
                StringaTesto(109) = "Walk_direction"

        End Select
    End Sub

End Module
