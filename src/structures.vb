''' <summary>
''' The organ being built: its manuals, ranks, stops, knobs, couplers, tremulants, swell box
''' models and console look, shared by all the parts of FormMain.
''' </summary>
Module structures

    ''' <summary>
    ''' One entry per manual, in the order of the manual array. tremID is the tremulant that the
    ''' manual's stops take: after a reload, CodTests expects a Great stop's tremulantID to equal
    ''' manual(1).tremID.
    ''' </summary>
    Public Structure ManualInfos
        Public name As String
        Public color As Color
        Public is_Actived As Boolean
        Public Has_Stops As Boolean
        Public numberOfKeys As Integer
        Public numberOfDivisionals As Integer
        Public tremID As Integer
        Public tremulantFreq As Single
        Public need_SwellBox As Boolean
        Public need_Tremulant_Knob As Boolean
        Public x As Integer
        Public y As Integer
        Public forcedX As Integer
        Public forcedY As Integer
        Public controlStyleID As Integer
        Public labelPosX As Integer
        Public labelPosY As Integer
        Public labelForcedX As Integer
        Public labelForcedY As Integer
        Public labelControlStyleID As Integer
        Public swellBoxX As Integer
        Public swellBoxY As Integer
        Public swellBoxForcedX As Integer
        Public swellBoxForcedY As Integer
        Public swellboxControlStyleID As Integer
    End Structure

    ''' <summary>
    ''' Holds the settings of one stop box on one manual, kept in stopRank(manual, rank), so the
    ''' same rank box can carry different settings on each manual. boxChecked marks the stop as
    ''' chosen, and ResetAll clears it in every slot. In CodTests, choosing the fifth transposition
    ''' stores transpo as 700. enclosure takes the form's swBoxID for the manual, and swellBoxModel
    ''' keeps the NumericSwellBox value.
    ''' </summary>
    Public Structure StopRankInfos
        Public boxChecked As Boolean
        Public isStereo As Boolean
        Public displayedName As String
        Public pipesLayout As Integer
        Public volume36 As Integer
        Public volume96 As Integer
        Public pitch36 As Integer
        Public pitch96 As Integer
        Public transpo As Integer
        Public enclosure As Integer
        Public swellBoxModel As Integer
        Public tremulantID As Integer
        Public tremulantModel As Integer
        Public reverbTail As Integer
    End Structure

    ''' <summary>
    ''' One rank of the loaded pattern, filled from its RANK_nn section: RANK_00 goes to Rank(0).
    ''' The withSeparate...Release fields hold the text "Y" or "N", not Booleans. A pattern rank
    ''' with no releaseFolder gets "N" in all three.
    ''' </summary>
    Public Structure RankInfos
        Public rankName As String
        Public rankNumber As String
        Public sampleSet As String
        Public rankFolder As String
        Public isPercussive As Boolean
        Public pitch36 As Integer
        Public pitch96 As Integer
        Public volume36 As Integer
        Public volume96 As Integer
        Public withSeparateNormalRelease As String
        Public NormalReleaseFolder As String
        Public withSeparateMediumRelease As String
        Public mediumReleaseFolder As String
        Public mediumDuration As String
        Public withSeparateShortRelease As String
        Public shortReleaseFolder As String
        Public shortDuration As String
    End Structure

    ''' <summary>A control on the console page: a stop knob, a coupler or a tremulant.</summary>
    Public Structure KnobInfos
        Public name As String
        Public displayedName As String
        Public code As Integer
        Public x As Integer
        Public y As Integer
        ''' <summary>
        ''' After a .COD settings file is loaded, CodTests finds in forcedX the x that the stop knob
        ''' had when the file was saved.
        ''' </summary>
        Public forcedX As Integer
        Public forcedY As Integer
        Public controlStyleID As Integer
    End Structure

    ''' <summary>
    ''' Holds attenuation in dB and frequency limits in Hz for the closed and the open box, once for
    ''' the 36 values and once for the 96 values.
    ''' </summary>
    Public Structure SwellBoxModel
        Public closed36_OverallAttnDb As Single
        Public closed36_MaxFreqHz As Single
        Public closed36_MinFreqHz As Single
        Public Closed36_ExtraAttnAtMinDb As Single
        Public open36_MaxFreqHz As Single
        Public open36_MinFreqHz As Single
        Public Closed96_OverallAttnDb As Single
        Public closed96_MaxFreqHz As Single
        Public closed96_MinFreqHz As Single
        Public closed96_ExtraAttnAtMinDb As Single
        Public open96_MaxFreqHz As Single
        Public open96_MinFreqHz As Single
    End Structure

    ''' <summary>One drawstop look of Parameters > Drawstop Style.</summary>
    Public Structure ButtonStyle
        Public imgOn As String
        Public imgOff As String
        Public imgMask As String
        Public w As Integer
        Public h As Integer
        Public txtSize As Integer
        Public r As Integer
        Public g As Integer
        Public b As Integer
        Public txtLeft As Integer
        Public TxtTop As Integer
        Public TxtRight As Integer
        Public TxtBottom As Integer
    End Structure

    Public Structure ConsoleInfos
        Public kbdStyle As Integer
        Public pedalStyle As Integer
        Public generalStyle As Integer
        Public nbrOfGenerals As Integer
        Public generalsPosX As Integer
        Public generalsPosX2 As Integer
        Public generalsPosY As Integer
    End Structure

    Public Structure ImageInfos
        Public required As String
        Public folder As String
        Public file As String
        Public name As String
    End Structure

    ''' <summary>
    ''' Fixed sizes for the arrays below. A VB declaration a(n) holds n + 1 elements, indices 0 to
    ''' n.
    ''' </summary>
    Public Const nbr_of_manuals As Integer = 5
    Public Const nbr_Of_Ranks As Integer = 90
    Public Const nbr_of_couplers As Integer = 38

    ' 0 Pedal, 1 Great, 2 Swell, 3 Positive, 4 Choir
    Public manual(nbr_of_manuals - 1) As ManualInfos
    ' one rank per stop box; the index nbr_Of_Ranks itself stands for "no rank"
    Public stopRank(nbr_of_manuals - 1, nbr_Of_Ranks) As StopRankInfos
    ''' <summary>
    ''' Shared by all manuals. Its 91 slots, 0 to 90, match the second index of stopRank. The
    ''' pattern tests read sections RANK_00 to RANK_89 into slots 0 to 89.
    ''' </summary>
    Public Rank(nbr_Of_Ranks) As RankInfos
    ' indexed by the running number of the stop over all manuals
    Public stopKnob(nbr_of_manuals * (nbr_Of_Ranks + 1)) As KnobInfos
    ''' <summary>
    ''' 38 couplers, indices 0 to 37, reusing the knob layout.
    ''' </summary>
    Public coupler(nbr_of_couplers - 1) As KnobInfos
    ''' <summary>
    ''' One tremulant knob per manual, indexed like manual.
    ''' </summary>
    Public tremulant(nbr_of_manuals - 1) As KnobInfos
    ''' <summary>
    ''' Four swell box models, indices 0 to 3.
    ''' </summary>
    Public swellBox(3) As SwellBoxModel
    ''' <summary>
    ''' Eleven drawstop styles, indices 0 to 10.
    ''' </summary>
    Public customButton(10) As ButtonStyle
    Public tremulantWaveformFileFolder(5) As String
    Public console As ConsoleInfos
    Public customImage As ImageInfos

    Public stopKnobIdx As Integer
    Public knobSelectedStyle As Integer
    Public labelstyle As Integer
    Public divisionalStyle As Integer
    Public Grid As Integer
    Public French As Boolean
    ''' <summary>
    ''' When registred is False and a personal pattern is loaded, allowCustomSamplesetODF stays
    ''' False and ODF creation is refused. Each of the three bundled templates sets
    ''' allowCustomSamplesetODF to True.
    ''' </summary>
    Public registred As Boolean
    Public allowCustomSamplesetODF As Boolean
    Public allowControlPage As Boolean
    Public allowKeyboardPage As Boolean
    Public allowWindPage As Boolean
    Public allowEnclosurePage As Boolean

End Module
