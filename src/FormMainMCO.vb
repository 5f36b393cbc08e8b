' Builds organ definition text for stop ranks, stops and couplers by appending tagged records to
' FormODF.RTB.Text, with fixed resource text spliced in where a record needs more fields. Rank and
' stop records draw their codes from the shared counter rankID, which each of them increments. A
' stop takes its knob entry from the rankID value before its own, so it depends on what was
' written just ahead of it. Couplers are driven only by the coupler checkboxes and keep their own
' counter, couplerCount. Every record ends with a "--" line and two blank lines.
Imports System
Imports System.Runtime.InteropServices
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one stoprank record for rank rank of manual idxman, then advances rankID and the
    ''' progress bar; the rankName argument is not read.
    ''' </summary>
    Private Sub write_stop_rank(ByVal idxman, ByVal rank, ByVal rankName)
        ' The stop code packs the manual into the hundreds; for example, manualBasicCode 2000,
        ' idxman 1 and rankID 5 give 2000 + 100 + 5 = 2105.
        stopCode = manualBasicCode + (idxman * 100) + rankID
        FormODF.RTB.Text &= vbLf
        FormODF.RTB.Text &= vbLf & "<stoprank>"
        ' The rank is named by its manual's name and the rank's displayed name, joined by an
        ' underscore.
        FormODF.RTB.Text &= vbLf & "<Name>" & manual(idxman).name & "_" & stopRank(idxman, rank).displayedName & "</Name>"
        FormODF.RTB.Text += vbLf & "<StopCode>" & stopCode & "</StopCode>"
        FormODF.RTB.Text &= vbLf & "<RankTypeCode>1</RankTypeCode>"
        FormODF.RTB.Text += vbLf & "<RankID>" & rankID & "</RankID>"
        ' rankID is bumped only after it has been written as both the StopCode suffix and the
        ' RankID, so the next record gets the next value.
        rankID = rankID + 1
        ' The remaining fixed fields of the rank record come from the r80_stop_rank resource text.
        FormODF.RTB.Text &= vbLf & My.Resources.r80_stop_rank
        ' The "--" line and the blank lines after it separate this record from the next one.
        FormODF.RTB.Text &= vbLf & "--"
        FormODF.RTB.Text &= vbCrLf & vbCrLf
        ' Each rank record advances the progress bar by exactly one step.
        ProgressBar.Value = ProgressBar.Value + 1
    End Sub

    ''' <summary>
    ''' Writes one stop record for stop wstop of manual idxman, using the stopKnob entry that
    ''' matches the rankID value just consumed; stopCounter is not read.
    ''' </summary>
    Private Sub write_stop(ByVal idxman, ByVal wstop, ByVal stopCounter)
        ' The knob index is one less than the current rankID. After write_stop_rank has used
        ' rankID 5 and moved it to 6, this selects knob 5.
        stopKnobIdx = rankID - 1
        With stopKnob(stopKnobIdx)
            'manage forced placements
            If .forcedX > 0 Or .forcedY > 0 Then
                ' If either forced coordinate is positive, both are copied, so forcedX 0 with
                ' forcedY 50 moves the knob to x 0, y 50.
                .x = .forcedX
                .y = .forcedY
            End If
            ' The displayed name is stored on the knob entry as well as written out, so stopKnob
            ' keeps the label that was emitted.
            .displayedName = stopRank(idxman, wstop).displayedName
            ' Uses the current rankID, not the knob index, so with rankID 6 the stop code ends in
            ' 6 while the knob is entry 5.
            stopCode = manualBasicCode + (idxman * 100) + rankID
            FormODF.RTB.Text += vbLf & "<stop>"
            FormODF.RTB.Text += vbLf & "<StopCode>" & stopCode & "</StopCode>"
            ' Unlike rank names, the stop name is prefixed with its numeric stop code rather than
            ' the manual name.
            FormODF.RTB.Text += vbLf & "<Name>" & stopCode & "_" & .displayedName & "</Name>"
            FormODF.RTB.Text += vbLf & "<DisplayName>" & .displayedName & "</DisplayName>"
            FormODF.RTB.Text &= vbLf & My.Resources.r90_stop
            ' With the SteAnne stop-action menu item checked, engage and disengage sounds point at
            ' rank 92, note 0. Otherwise the rank fields are left empty and only the note numbers
            ' are 0.
            If MenuStopActionSteAnne.Checked = True Then
                FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_RankID>92</PercussiveEngagingSoundEffect_RankID>"
                FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_MIDINoteNumber>0</PercussiveEngagingSoundEffect_MIDINoteNumber>"
                FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_RankID>92</PercussiveDisengagingSoundEffect_RankID>"
                FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_MIDINoteNumber>0</PercussiveDisengagingSoundEffect_MIDINoteNumber>"
            Else
                FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_RankID></PercussiveEngagingSoundEffect_RankID>"
                FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_MIDINoteNumber>0</PercussiveEngagingSoundEffect_MIDINoteNumber>"
                FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_RankID></PercussiveDisengagingSoundEffect_RankID>"
                FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_MIDINoteNumber>0</PercussiveDisengagingSoundEffect_MIDINoteNumber>"
            End If
            ' The stop's on-screen control goes on display page 1, with the knob's style and its
            ' position after any forced override.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Text>" & .displayedName & "</CustomDisplay1_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_ControlStyleID>" & stopKnob(stopKnobIdx).controlStyleID & "</CustomDisplay1_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_X>" & stopKnob(stopKnobIdx).x & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_Y>" & stopKnob(stopKnobIdx).y & "</CustomDisplay1_PosPixels_Y>"
            ' The rest of the stop record comes from the r90_stop_part2 resource text.
            FormODF.RTB.Text += vbLf & My.Resources.r90_stop_part2
            FormODF.RTB.Text += vbLf & "--"
            FormODF.RTB.Text += vbCrLf & vbCrLf

            ' The stop consumes a rankID value just as a rank does, so ranks and stops draw from
            ' one sequence of codes.
            rankID = rankID + 1
        End With
        ' Each stop record also advances the progress bar by one step.
        ProgressBar.Value = ProgressBar.Value + 1
    End Sub

    ''' <summary>
    ''' Writes one coupler record for each of the 38 coupler checkboxes that is both checked and
    ''' enabled, so a checked but disabled box writes nothing. The checkbox number minus one is the
    ''' coupler slot, and every checkbox has its own fixed coupler code and label. Records come out
    ''' in checkbox order, not code order: for example, 1105 is written before 1005.
    ''' </summary>
    Private Sub write_couplers()
        If CheckBoxCoupler01.Checked And CheckBoxCoupler01.Enabled Then
            write_coupler_code(0, 1000, "Ped. 16")
        End If
        If CheckBoxCoupler02.Checked And CheckBoxCoupler02.Enabled Then
            write_coupler_code(1, 1001, "Ped. U.O")
        End If
        If CheckBoxCoupler03.Checked And CheckBoxCoupler03.Enabled Then
            write_coupler_code(2, 1002, "Ped. 4")
        End If
        If CheckBoxCoupler04.Checked And CheckBoxCoupler04.Enabled Then
            write_coupler_code(3, 1105, "Grt. 16")
        End If
        If CheckBoxCoupler05.Checked And CheckBoxCoupler05.Enabled Then
            write_coupler_code(4, 1106, "Grt. U.O")
        End If
        If CheckBoxCoupler06.Checked And CheckBoxCoupler06.Enabled Then
            write_coupler_code(5, 1107, "Grt. 4")
        End If
        If CheckBoxCoupler07.Checked And CheckBoxCoupler07.Enabled Then
            write_coupler_code(6, 1005, "Grt. Ped.16")
        End If
        If CheckBoxCoupler08.Checked And CheckBoxCoupler08.Enabled Then
            write_coupler_code(7, 1006, "Grt. Ped.8")
        End If
        If CheckBoxCoupler09.Checked And CheckBoxCoupler09.Enabled Then
            write_coupler_code(8, 1007, "Grt. Ped.4")
        End If
        If CheckBoxCoupler10.Checked And CheckBoxCoupler10.Enabled Then
            write_coupler_code(9, 1210, "Sw. 16")
        End If
        If CheckBoxCoupler11.Checked And CheckBoxCoupler11.Enabled Then
            write_coupler_code(10, 1211, "Sw. U.O")
        End If
        If CheckBoxCoupler12.Checked And CheckBoxCoupler12.Enabled Then
            write_coupler_code(11, 1212, "Sw. 4")
        End If
        If CheckBoxCoupler13.Checked And CheckBoxCoupler13.Enabled Then
            write_coupler_code(12, 1010, "Sw. Ped.16")
        End If
        If CheckBoxCoupler14.Checked And CheckBoxCoupler14.Enabled Then
            write_coupler_code(13, 1011, "Sw. Ped.8")
        End If
        If CheckBoxCoupler15.Checked And CheckBoxCoupler15.Enabled Then
            write_coupler_code(14, 1012, "Sw. Ped.4")
        End If
        If CheckBoxCoupler16.Checked And CheckBoxCoupler16.Enabled Then
            write_coupler_code(15, 1110, "Sw. Grt.16")
        End If
        If CheckBoxCoupler17.Checked And CheckBoxCoupler17.Enabled Then
            write_coupler_code(16, 1111, "Sw. Grt.8")
        End If
        If CheckBoxCoupler18.Checked And CheckBoxCoupler18.Enabled Then
            write_coupler_code(17, 1112, "Sw. Grt.4")
        End If
        If CheckBoxCoupler19.Checked And CheckBoxCoupler19.Enabled Then
            write_coupler_code(18, 1115, "Pos. Grt.16")
        End If
        If CheckBoxCoupler20.Checked And CheckBoxCoupler20.Enabled Then
            write_coupler_code(19, 1116, "Pos. Grt.8")
        End If
        If CheckBoxCoupler21.Checked And CheckBoxCoupler21.Enabled Then
            write_coupler_code(20, 1117, "Pos. Grt.4")
        End If
        If CheckBoxCoupler22.Checked And CheckBoxCoupler22.Enabled Then
            write_coupler_code(21, 1120, "Ch. Grt.16")
        End If
        If CheckBoxCoupler23.Checked And CheckBoxCoupler23.Enabled Then
            write_coupler_code(22, 1121, "Ch. Grt.8")
        End If
        If CheckBoxCoupler24.Checked And CheckBoxCoupler24.Enabled Then
            write_coupler_code(23, 1122, "Ch. Grt.4")
        End If
        If CheckBoxCoupler25.Checked And CheckBoxCoupler25.Enabled Then
            write_coupler_code(24, 1016, "Pos. Ped.8")
        End If
        If CheckBoxCoupler26.Checked And CheckBoxCoupler26.Enabled Then
            write_coupler_code(25, 1216, "Pos. Swell")
        End If
        If CheckBoxCoupler27.Checked And CheckBoxCoupler27.Enabled Then
            write_coupler_code(26, 1317, "Pos. Pos.4")
        End If
        If CheckBoxCoupler28.Checked And CheckBoxCoupler28.Enabled Then
            write_coupler_code(27, 1321, "Ch. Pos.8")
        End If
        If CheckBoxCoupler29.Checked And CheckBoxCoupler29.Enabled Then
            write_coupler_code(28, 1021, "Ch. Ped.8")
        End If
        If CheckBoxCoupler30.Checked And CheckBoxCoupler30.Enabled Then
            write_coupler_code(29, 1221, "Ch. Swell.8")
        End If
        If CheckBoxCoupler31.Checked And CheckBoxCoupler31.Enabled Then
            write_coupler_code(30, 1310, "Sw. Pos.16")
        End If
        If CheckBoxCoupler32.Checked And CheckBoxCoupler32.Enabled Then
            write_coupler_code(31, 1311, "Swell Pos")
        End If
        If CheckBoxCoupler33.Checked And CheckBoxCoupler33.Enabled Then
            write_coupler_code(32, 1312, "Sw. Pos.4")
        End If
        If CheckBoxCoupler34.Checked And CheckBoxCoupler34.Enabled Then
            write_coupler_code(33, 1003, "Ped. Bass")
        End If
        If CheckBoxCoupler35.Checked And CheckBoxCoupler35.Enabled Then
            write_coupler_code(34, 1206, "Grt. Sw")
        End If
        If CheckBoxCoupler36.Checked And CheckBoxCoupler36.Enabled Then
            write_coupler_code(35, 1008, "Grt P. Bass")
        End If
        If CheckBoxCoupler37.Checked And CheckBoxCoupler37.Enabled Then
            write_coupler_code(36, 1416, "Sw. Choir")
        End If
        If CheckBoxCoupler38.Checked And CheckBoxCoupler38.Enabled Then
            write_coupler_code(37, 1013, "Sw. P. Bass")
        End If
    End Sub

    ''' <summary>
    ''' Fills coupler slot idx with the given code and name, applies its forced placement, and
    ''' appends one complete coupler record ending in its own closing tag. It advances couplerCount
    ''' but leaves rankID and the progress bar untouched.
    ''' </summary>
    Private Sub write_coupler_code(ByVal idx, ByVal code, ByVal name)
        ' Name and code are stored on the slot before writing, so the coupler array holds what was
        ' emitted for every coupler that was written.
        coupler(idx).name = name
        coupler(idx).code = code
        With coupler(idx)
            'manage forced placements
            If .forcedX > 0 Or .forcedY > 0 Then
                ' Same placement rule as stops: a positive forcedX or forcedY replaces both
                ' coordinates.
                .x = .forcedX
                .y = .forcedY
            End If

            FormODF.RTB.Text += vbLf & "<coupler>"
            FormODF.RTB.Text += vbLf & "<CouplerCode>" & .code & "</CouplerCode>"
            FormODF.RTB.Text += vbLf & "<Name>" & .name & "</Name>"
            FormODF.RTB.Text += vbLf & "<DisplayName>" & .name & "</DisplayName>"
            ' Every coupler starts disengaged and latches, is stored in divisional and general
            ' combinations, and can be reached over MIDI. None overrides its source or destination
            ' division.
            FormODF.RTB.Text += vbLf & "<DefaultToEngaged>n</DefaultToEngaged>"
            FormODF.RTB.Text += vbLf & "<SwitchIsLatching>Y</SwitchIsLatching>"
            FormODF.RTB.Text += vbLf & "<StoreInDivisionalCombinations>Y</StoreInDivisionalCombinations>"
            FormODF.RTB.Text += vbLf & "<StoreInGeneralCombinations>Y</StoreInGeneralCombinations>"
            FormODF.RTB.Text += vbLf & "<AccessibleForMIDIInputAndOutput>Y</AccessibleForMIDIInputAndOutput>"
            FormODF.RTB.Text += vbLf & "<OverrideSourceDivisionToSpecifiedDivisionCode></OverrideSourceDivisionToSpecifiedDivisionCode>"
            FormODF.RTB.Text += vbLf & "<OverrideDestDivisionToSpecifiedDivisionCode></OverrideDestDivisionToSpecifiedDivisionCode>"
            FormODF.RTB.Text += vbLf & "<CoupleDestinationKeyboardRatherThanKeyAction>N</CoupleDestinationKeyboardRatherThanKeyAction>"
            FormODF.RTB.Text += vbLf & "<CouplerCodeFromWhichToCopyState></CouplerCodeFromWhichToCopyState>"
            ' Couplers have no percussive or sustaining sound-effect ranks. Only the sustaining
            ' note number and the custom-coupler numeric fields are given as 0.
            FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_RankID></PercussiveEngagingSoundEffect_RankID>"
            FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_MIDINoteNumber></PercussiveEngagingSoundEffect_MIDINoteNumber>"
            FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_RankID></PercussiveDisengagingSoundEffect_RankID>"
            FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_MIDINoteNumber></PercussiveDisengagingSoundEffect_MIDINoteNumber>"
            FormODF.RTB.Text += vbLf & "<SustainingSoundEffect_RankID></SustainingSoundEffect_RankID>"
            FormODF.RTB.Text += vbLf & "<SustainingSoundEffect_MIDINoteNumber>0</SustainingSoundEffect_MIDINoteNumber>"
            FormODF.RTB.Text += vbLf & "<CustomCoupler_MIDINoteNumIncrementFromSourceToDest>0</CustomCoupler_MIDINoteNumIncrementFromSourceToDest>"
            FormODF.RTB.Text += vbLf & "<CustomCoupler_KeyActionTypeCode></CustomCoupler_KeyActionTypeCode>"
            FormODF.RTB.Text += vbLf & "<CustomCoupler_KeyActionEffectCode></CustomCoupler_KeyActionEffectCode>"
            FormODF.RTB.Text += vbLf & "<CustomCoupler_PipeMIDINoteNum036_PizzOrReitPeriodMs>0</CustomCoupler_PipeMIDINoteNum036_PizzOrReitPeriodMs>"
            FormODF.RTB.Text += vbLf & "<CustomCoupler_PipeMIDINoteNum096_PizzOrReitPeriodMs>0</CustomCoupler_PipeMIDINoteNum096_PizzOrReitPeriodMs>"
            ' Only the first display entry is placed, on page 1 with the slot's style and
            ' position. The second display entry is left empty at 0, 0.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Text>" & .name & "</CustomDisplay1_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_ControlStyleID>" & coupler(idx).controlStyleID & "</CustomDisplay1_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_X>" & coupler(idx).x & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_Y>" & coupler(idx).y & "</CustomDisplay1_PosPixels_Y>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay2_PosPixels_X>0</CustomDisplay2_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay2_PosPixels_Y>0</CustomDisplay2_PosPixels_Y>"
            FormODF.RTB.Text += vbLf & "</coupler>"
            FormODF.RTB.Text += vbLf & "--"
            FormODF.RTB.Text += vbCrLf & vbCrLf

            ' couplerCount grows by one per coupler written, so after write_couplers it has risen
            ' by the number of boxes that were both checked and enabled.
            couplerCount = couplerCount + 1
        End With
    End Sub
End Class
