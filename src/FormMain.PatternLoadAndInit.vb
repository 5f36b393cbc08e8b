Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each [RANK_nn] section of iniFile into Rank(nn). nbrRankInTheSet ends one past the
    ''' last rank found.
    ''' </summary>
    Private Sub Load_Ranks_Infos_from_PAT_file()
        Dim i As Integer
        Dim section As String
        Dim defaultValue As Object

        ' The count starts at 0 and each rank with a non-empty name raises it to i + 1, so blank
        ' ranks inside the set are still counted. For example, names only in RANK_00 and RANK_03
        ' give 4, and ranks 1 and 2 stay empty inside the set.
        nbrRankInTheSet = 0
        For i = 0 To nbr_Of_Ranks - 1
            ' The index is padded to two digits, so i = 7 reads section "RANK_07".
            section = "RANK_" & Format(i, "00")
            ' defaultValue is an Object so that one variable can serve as the string default for
            ' the text keys here and as the numeric default further down.
            defaultValue = ""
            Rank(i).rankName = read_ini(iniFile, section, "rankName", defaultValue)
            Rank(i).rankNumber = read_ini(iniFile, section, "rankNumber", defaultValue)
            Rank(i).sampleSet = read_ini(iniFile, section, "sampleSet", defaultValue)
            Rank(i).rankFolder = read_ini(iniFile, section, "sampleFolder", defaultValue)

            ' Each withSeparate flag is not read from the file. It is set from whether its folder
            ' came back non-empty, and write_ranks_settings writes a folder key back only when its
            ' flag is "Y".
            Rank(i).NormalReleaseFolder = read_ini(iniFile, section, "releaseFolder", defaultValue)
            If Rank(i).NormalReleaseFolder <> "" Then
                Rank(i).withSeparateNormalRelease = "Y"
            Else
                Rank(i).withSeparateNormalRelease = "N"
            End If
            Rank(i).mediumReleaseFolder = read_ini(iniFile, section, "mediumReleaseFolder", defaultValue)
            ' The duration is read even when the medium folder is empty, but only the folder
            ' decides the flag.
            Rank(i).mediumDuration = read_ini(iniFile, section, "mediumDuration", defaultValue)
            If Rank(i).mediumReleaseFolder <> "" Then
                Rank(i).withSeparateMediumRelease = "Y"
            Else
                Rank(i).withSeparateMediumRelease = "N"
            End If
            Rank(i).shortReleaseFolder = read_ini(iniFile, section, "shortReleaseFolder", defaultValue)
            Rank(i).shortDuration = read_ini(iniFile, section, "shortDuration", defaultValue)
            If Rank(i).shortReleaseFolder <> "" Then
                Rank(i).withSeparateShortRelease = "Y"
            Else
                Rank(i).withSeparateShortRelease = "N"
            End If

            ' From here on the default is 0, for the four numeric keys.
            defaultValue = 0
            Rank(i).pitch36 = read_ini(iniFile, section, "pitch36", defaultValue)
            Rank(i).pitch96 = read_ini(iniFile, section, "pitch96", defaultValue)
            Rank(i).volume36 = read_ini(iniFile, section, "volume36", defaultValue)
            Rank(i).volume96 = read_ini(iniFile, section, "volume96", defaultValue)
            ' The value is turned into a string and upper-cased, so "y" and "Y" both give True.
            ' Anything else, including the default "N", gives False.
            Rank(i).isPercussive = (read_ini(iniFile, section, "isPercussive", "N").ToString.ToUpper = "Y")

            If Rank(i).rankName <> "" Then nbrRankInTheSet = i + 1
        Next

        ' Open_Personal_Template clears it again when unregistered.
        allowCustomSamplesetODF = True

    End Sub

    ''' <summary>
    ''' Box cbNN shows the name of Rank(NN - 1); a box without a rank is blank.
    ''' </summary>
    Private Sub init_rank_textes()
        Dim i As Integer
        For i = 0 To nbr_Of_Ranks - 1
            ' The boxes are found by name, so Rank(9) fills cb10.
            PanelRank.Controls("cb" & Format(i + 1, "00")).Text = Rank(i).rankName
        Next
    End Sub

    ''' <summary>
    ''' Copies each rank's name, volumes and pitches into its stop entry on every manual and resets
    ''' all other stop settings. It therefore has to run after the ranks are filled or cleared. The
    ''' loop goes up to nbr_Of_Ranks inclusive, one slot past the ranks read from the file.
    ''' </summary>
    Private Sub init_stops_Infos()
        Dim m As Integer
        Dim r As Integer

        ' ReDim without Preserve drops every earlier amplitude. An upper bound of nbr_Of_Ranks
        ' gives nbr_Of_Ranks + 1 columns, which matches the inclusive loop on r.
        ReDim stopTremulantAmp(nbr_of_manuals - 1, nbr_Of_Ranks)
        For m = 0 To nbr_of_manuals - 1
            manual(m).Has_Stops = False
            For r = 0 To nbr_Of_Ranks
                With stopRank(m, r)
                    .boxChecked = False
                    .isStereo = False
                    .displayedName = Rank(r).rankName
                    .pipesLayout = 1
                    .volume36 = Rank(r).volume36
                    .volume96 = Rank(r).volume96
                    .pitch36 = Rank(r).pitch36
                    .pitch96 = Rank(r).pitch96
                    .transpo = 0
                    .enclosure = 0
                    .swellBoxModel = 0
                    .tremulantID = 0
                    .tremulantModel = 0
                    ' write_stopranks_settings writes a reverbTail key only when it differs from
                    ' manualBasicCode, so a stop that keeps this value gets no such key.
                    .reverbTail = manualBasicCode
                End With
                ' This amplitude reaches the file only for stops with a tremulantID above 0.
                ' Because tremulantID is reset to 0 just above, it stays out of the file until a
                ' tremulant is set.
                stopTremulantAmp(m, r) = -3
            Next
        Next

        totalStopsCount = 0
        TextBoxNbTotalStops.Text = CStr(totalStopsCount)

    End Sub

    Private Sub init_enclosures()

        ' enclosure codes
        ReDim swBoxID(nbr_of_manuals - 1)
        ' The box IDs run from 1 to 5 and none is 0. This matters because the writer and the
        ' enclosure handlers treat an enclosure of 0 as not enclosed.
        swBoxID(Pedal) = 1
        swBoxID(Great) = 2
        swBoxID(Swell) = 3
        swBoxID(Positive) = 4
        swBoxID(choir) = 5

        ' tremulant codes and frequencies (never 0 Hz)
        manual(Pedal).tremID = 1
        ' The tremulant IDs are also above 0, which write_stopranks_settings requires before it
        ' writes any tremulant keys.
        manual(Great).tremID = 2
        manual(Swell).tremID = 3
        manual(Positive).tremID = 4
        manual(choir).tremID = 5
        manual(Pedal).tremulantFreq = 6
        manual(Great).tremulantFreq = 6
        manual(Swell).tremulantFreq = 7
        manual(Positive).tremulantFreq = 6
        manual(choir).tremulantFreq = 7

        ' swell box models 1 (normal), 2 (strong) and 3 (light)
        init_swellbox_model(1, 10, 2000, 400, 6, 12, 4000, 800, 8)
        init_swellbox_model(2, 16, 1500, 300, 10, 18, 3000, 600, 12)
        init_swellbox_model(3, 6, 3000, 600, 3, 8, 6000, 1200, 4)

        ' waveforms of the tremulant models 1 to 5
        tremulantWaveformFileFolder(0) = ""
        ' Entry 0 is left empty and pairs with the tremulantModel of 0 that init_stops_Infos gives
        ' every stop. Models 1 to 5 name folders in the entries that follow.
        tremulantWaveformFileFolder(1) = "Tremulants/Flute8"
        tremulantWaveformFileFolder(2) = "Tremulants/Gambe8"
        tremulantWaveformFileFolder(3) = "Tremulants/Trumpet8"
        tremulantWaveformFileFolder(4) = "Tremulants/Salicet4"
        tremulantWaveformFileFolder(5) = "Tremulants/Piccolo2"

    End Sub

    Private Sub init_swellbox_model(ByVal n As Integer, ByVal attn36 As Single, ByVal max36 As Single, ByVal min36 As Single, ByVal extra36 As Single, _
                                    ByVal attn96 As Single, ByVal max96 As Single, ByVal min96 As Single, ByVal extra96 As Single)
        With swellBox(n)
            .closed36_OverallAttnDb = attn36
            .closed36_MaxFreqHz = max36
            .closed36_MinFreqHz = min36
            .Closed36_ExtraAttnAtMinDb = extra36
            ' The open limits are the same for every model: 8000 to 18000 Hz for 36 and 10000 to
            ' 20000 Hz for 96.
            .open36_MaxFreqHz = 18000
            .open36_MinFreqHz = 8000
            .Closed96_OverallAttnDb = attn96
            .closed96_MaxFreqHz = max96
            .closed96_MinFreqHz = min96
            .closed96_ExtraAttnAtMinDb = extra96
            .open96_MaxFreqHz = 20000
            .open96_MinFreqHz = 10000
        End With
    End Sub

    ''' <summary>
    ''' Back to a new organ: Pedal and Great active, no pattern, no rank, no stop, no forced
    ''' position, no coupler and no ODF.
    ''' </summary>
    Private Sub init_All_New()
        Dim i As Integer

        manual(Pedal).name = "Pedal"
        manual(Great).name = "Great"
        manual(Swell).name = "Swell"
        manual(Positive).name = "Positive"
        manual(choir).name = "Choir"

        manual(Pedal).color = Color.DarkRed
        manual(Great).color = Color.Black
        manual(Swell).color = Color.DarkGreen
        manual(Positive).color = Color.DarkBlue
        manual(choir).color = Color.DarkMagenta

        ' The Pedal has 32 keys and every other manual has 60. write_Custom_Organ_Settings writes
        ' these as key(n) for every manual, active or not.
        manual(Pedal).numberOfKeys = 32
        manual(Great).numberOfKeys = 60
        manual(Swell).numberOfKeys = 60
        manual(Positive).numberOfKeys = 60
        manual(choir).numberOfKeys = 60

        manual(Pedal).is_Actived = True
        manual(Great).is_Actived = True
        manual(Swell).is_Actived = False
        manual(Positive).is_Actived = False
        manual(choir).is_Actived = False

        ' The writer treats a knob with x or y at 0 as not placed, so zeroing all positions
        ' empties those location sections until knobs are placed again.
        For i = 0 To nbr_of_manuals - 1
            With manual(i)
                .need_SwellBox = False
                .need_Tremulant_Knob = False
                .x = 0
                .y = 0
                .forcedX = 0
                .forcedY = 0
                .labelPosX = 0
                .labelPosY = 0
                .labelForcedX = 0
                .labelForcedY = 0
                .swellBoxX = 0
                .swellBoxY = 0
                .swellBoxForcedX = 0
                .swellBoxForcedY = 0
            End With
            tremulant(i).x = 0
            tremulant(i).y = 0
            tremulant(i).forcedX = 0
            tremulant(i).forcedY = 0
        Next
        For i = 0 To UBound(stopKnob)
            stopKnob(i).x = 0
            stopKnob(i).y = 0
            stopKnob(i).forcedX = 0
            stopKnob(i).forcedY = 0
        Next
        For i = 0 To nbr_of_couplers - 1
            coupler(i).x = 0
            coupler(i).y = 0
            coupler(i).forcedX = 0
            coupler(i).forcedY = 0
            ' The cast is needed because Controls returns a plain Control. Unchecking every box
            ' leaves the COUPLERS section with no cNN lines.
            CType(PanelCouplers.Controls("CheckBoxCoupler" & Format(i + 1, "00")), CheckBox).Checked = False
        Next

        ' no pattern
        patternName = ""
        TextBoxPatternName.Text = patternName
        requiredCount = 0
        ' An upper bound of 9 gives ten empty entries, 0 to 9, in each package and supplier array.
        ReDim PackageID(9)
        ReDim packageName(9)
        ReDim packageShortName(9)
        ReDim SupplierID(9)
        ReDim SupplierName(9)
        ReDim MinimumVersion(9)

        nbrRankInTheSet = 0
        ' Ranks are cleared up to nbr_Of_Ranks inclusive, so the extra slot past the file's ranks
        ' is emptied too.
        For i = 0 To nbr_Of_Ranks
            With Rank(i)
                .rankName = ""
                .rankNumber = ""
                .sampleSet = ""
                .rankFolder = ""
                .isPercussive = False
                .pitch36 = 0
                .pitch96 = 0
                .volume36 = 0
                .volume96 = 0
                .withSeparateNormalRelease = "N"
                .NormalReleaseFolder = ""
                .withSeparateMediumRelease = "N"
                .mediumReleaseFolder = ""
                .mediumDuration = ""
                .withSeparateShortRelease = "N"
                .shortReleaseFolder = ""
                .shortDuration = ""
            End With
        Next
        ' Order matters here. Ranks are emptied first, so the boxes show blanks and
        ' init_stops_Infos copies empty names and zero volumes and pitches into every stop.
        init_rank_textes()
        init_stops_Infos()
        init_enclosures()

        ' no ODF
        FormODF.RTB.Text = ""
        ' The buffer and the FormODF text are both emptied, and saving is switched off together
        ' with them.
        ODF_Buffer = ""
        Button_Save_ODF.Enabled = False

    End Sub

    ''' <summary>
    ''' Starting values of the console look, then the Great manual edited and the panels repainted.
    ''' </summary>
    Private Sub init_remaining()
        Dim i As Integer

        console.kbdStyle = 20
        console.pedalStyle = 21
        RadioButtonGenButtonID24.Checked = True
        console.generalStyle = 24
        ' The generals count is taken from the control's current value, not from a fixed number.
        console.nbrOfGenerals = NumericGenerals.Value
        labelstyle = 39
        RadioButtonDivRoundID28.Checked = True
        divisionalStyle = 28

        ' one look per item of Parameters > Drawstop Style
        init_custom_button(0, "DrawstopWhiteSmall", 50, 50, 9, 0, 0, 0)
        init_custom_button(1, "DrawstopWhiteLarge", 64, 64, 11, 0, 0, 0)
        ' Looks with White or Yellow in the name get r, g, b of 0, 0, 0, and Wood or Red looks get
        ' 255, 255, 255.
        init_custom_button(2, "DrawstopWoodSmall", 50, 50, 9, 255, 255, 255)
        init_custom_button(3, "DrawstopWoodLarge", 64, 64, 11, 255, 255, 255)
        init_custom_button(4, "DrawstopRectangleWhite", 80, 32, 10, 0, 0, 0)
        init_custom_button(5, "DrawstopRectangleWood", 80, 32, 10, 255, 255, 255)
        init_custom_button(6, "DrawstopWhiteVeryLarge", 80, 80, 13, 0, 0, 0)
        init_custom_button(7, "DrawstopWoodVeryLarge", 80, 80, 13, 255, 255, 255)
        init_custom_button(8, "TabWhite", 40, 90, 9, 0, 0, 0)
        init_custom_button(9, "TabRed", 40, 90, 9, 255, 255, 255)
        init_custom_button(10, "TabYellow", 40, 90, 9, 0, 0, 0)
        ' Handlers are called directly with Nothing for sender and e, here and below, to run their
        ' code as if the control had been used.
        WhiteSmall(Nothing, Nothing)

        For i = 0 To UBound(stopKnob)
            ' Every stop knob, coupler and tremulant starts with style 2. The writer saves this as
            ' the SK_, CK_ and TK_style keys.
            stopKnob(i).controlStyleID = 2
        Next
        For i = 0 To nbr_of_couplers - 1
            coupler(i).controlStyleID = 2
        Next
        For i = 0 To nbr_of_manuals - 1
            tremulant(i).controlStyleID = 2
        Next

        PictureBoxBkGrnd1_Click(Nothing, Nothing)
        maxflow = 5
        TrackBarTuningError_Scroll(Nothing, Nothing)
        ' The screen size is read from the two numeric controls. write_Custom_Organ_Settings saves
        ' it as screenH and screenW.
        screenW = NumericScreenw.Value
        screenH = NumericScreenH.Value

        ' Great edited
        activeManual = Great
        RadioButtonGreat.Checked = True
        ' nbr_Of_Ranks is the extra slot that init_All_New clears. Until another rank is chosen,
        ' enclose_active_stops and CheckBoxIsEnclosed act on stopRank(Great, nbr_Of_Ranks).
        activeRank = nbr_Of_Ranks

        ' All four panels are repainted after the settings above, so they draw the new state.
        PanelConsole_Paint(Nothing, Nothing)
        PanelRank_Paint(Nothing, Nothing)
        PanelParamStop_Paint(Nothing, Nothing)
        PanelSamples_Paint(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Drawstop look n: images name &amp; "On.png", "Off.png", "Mask.png", text box 4 pixels inside.
    ''' </summary>
    Private Sub init_custom_button(ByVal n As Integer, ByVal name As String, ByVal w As Integer, ByVal h As Integer, ByVal txtSize As Integer, _
                                   ByVal r As Integer, ByVal g As Integer, ByVal b As Integer)
        With customButton(n)
            .imgOn = name & "On.png"
            .imgOff = name & "Off.png"
            .imgMask = name & "Mask.png"
            .w = w
            .h = h
            .txtSize = txtSize
            .r = r
            .g = g
            .b = b
            .txtLeft = 4
            .TxtTop = 4
            ' The text box is inset 4 pixels on each side. Look 4 at 80 by 32 gives a text area
            ' from 4 to 76 across and 4 to 28 down.
            .TxtRight = w - 4
            .TxtBottom = h - 4
        End With
    End Sub

End Class
