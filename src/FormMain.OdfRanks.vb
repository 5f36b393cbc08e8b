' Builds the text of a pipe-organ definition one rank at a time, appending tagged lines to the RTB
' text box on FormODF. write_rank writes one <rank> block per call. It reads the manual name, the
' per-stop voicing in structures.stopRank(manual, stop), the sample folders in structures.Rank and
' the tremulant folders, and calls write_enclosed_rank when the stop has an enclosure. The calls
' share the class fields rankID, maxflow and maxTuningError and the ProgressBar. Each call
' advances rankID and the ProgressBar, so both must be set up before the first call.
Imports System.Math
Imports System
Imports Microsoft.VisualBasic.CallType
Imports Melledex.My.Resources

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends a complete rank block for the stop at manual index idxman and stop index idxstop.
    ''' Tags are emitted in a fixed order, one per line, each prefixed by a line feed. Optional
    ''' groups (release durations, enclosure, tremulant) are either written in full or written with
    ''' empty values, depending on the stop's data. The block ends with a "--" separator line and a
    ''' blank line.
    ''' </summary>
    Private Sub write_rank(ByVal count As Object, ByVal Name As Object, ByVal Number As Object, ByVal idxman As Object, ByVal idxstop As Object)
        Dim rankLabel As Object = count & " " & structures.stopRank(idxman, idxstop).displayedName
        ' Sample data comes from structures.Rank, which is indexed by the stop index alone.
        ' Voicing values come from stopRank, which is indexed by both manual and stop.
        Dim rankIdx As Integer = CInt(idxstop)
        ' Each += rebuilds the whole Text of the RichTextBox, so the block is built up in place.
        ' The order of these statements is the order of the tags in the output.
        My.Forms.FormODF.RTB.Text += vbLf & "<rank>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Name>" & structures.manual(idxman).name.ToUpper() & "- " & rankLabel & "</Name>"
        ' The current rankID is written here and incremented only at the end of the method, so
        ' consecutive calls get consecutive IDs.
        My.Forms.FormODF.RTB.Text += vbLf & "<RankID>" & rankID & "</RankID>"
        My.Forms.FormODF.RTB.Text += vbLf & "<NumberOfPipes>62</NumberOfPipes>"
        My.Forms.FormODF.RTB.Text += vbLf & "<MIDINoteNumberOfFirstPipe>36</MIDINoteNumberOfFirstPipe>"
        If structures.Rank(rankIdx).isPercussive Then
            My.Forms.FormODF.RTB.Text += vbLf & "<IsPercussive>Y</IsPercussive>"
        Else
            My.Forms.FormODF.RTB.Text += vbLf & "<IsPercussive>N</IsPercussive>"
        End If
        My.Forms.FormODF.RTB.Text += vbLf & "<Samples_InstallationPackageID>" & structures.Rank(rankIdx).sampleSet & "</Samples_InstallationPackageID>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Samples_MainSampleFileFolder>" & structures.Rank(rankIdx).rankFolder & "</Samples_MainSampleFileFolder>"
        ' The release folder is filled in only when the flag equals "Y". Otherwise the tag is
        ' still written, but empty, so the tag is present in every block.
        If structures.Rank(rankIdx).withSeparateNormalRelease = "Y" Then
            My.Forms.FormODF.RTB.Text += vbLf & "<Samples_RelSampleFileFolderIfRelSamplesStoredInSeparateFiles>" & structures.Rank(rankIdx).NormalReleaseFolder & "</Samples_RelSampleFileFolderIfRelSamplesStoredInSeparateFiles>"
        Else
            My.Forms.FormODF.RTB.Text += vbLf & "<Samples_RelSampleFileFolderIfRelSamplesStoredInSeparateFiles></Samples_RelSampleFileFolderIfRelSamplesStoredInSeparateFiles>"
        End If
        ' Percussive ranks get no short or medium release tags. For other ranks, both folder tags
        ' are always written, while each duration tag appears only when its matching
        ' separate-release flag is "Y".
        If Not structures.Rank(rankIdx).isPercussive Then
            My.Forms.FormODF.RTB.Text += vbLf & "<Samples_ShortNoteReleaseSampleFileFolderIfAny>" & structures.Rank(rankIdx).shortReleaseFolder & "</Samples_ShortNoteReleaseSampleFileFolderIfAny>"
            If structures.Rank(rankIdx).withSeparateShortRelease = "Y" Then
                My.Forms.FormODF.RTB.Text += vbLf & "<Samples_MaxNoteTimeMsForShortNoteReleaseSamplesIfAny>" & structures.Rank(rankIdx).shortDuration & "</Samples_MaxNoteTimeMsForShortNoteReleaseSamplesIfAny>"
            End If
            My.Forms.FormODF.RTB.Text += vbLf & "<Samples_MediumNoteReleaseSampleFileFolderIfAny>" & structures.Rank(rankIdx).mediumReleaseFolder & "</Samples_MediumNoteReleaseSampleFileFolderIfAny>"
            If structures.Rank(rankIdx).withSeparateMediumRelease = "Y" Then
                My.Forms.FormODF.RTB.Text += vbLf & "<Samples_MaxNoteTimeMsForMediumNoteReleaseSamplesIfAny>" & structures.Rank(rankIdx).mediumDuration & "</Samples_MaxNoteTimeMsForMediumNoteReleaseSamplesIfAny>"
            End If
        End If
        My.Forms.FormODF.RTB.Text += vbLf & "<Samples_MIDINoteNumIncrementFromPipesToSamples>0</Samples_MIDINoteNumIncrementFromPipesToSamples>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Samples_RankBasePitch64ftHarmNumIfAssumedTunedToConcertPitch>8</Samples_RankBasePitch64ftHarmNumIfAssumedTunedToConcertPitch>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Position_LayoutOfPipesOnWindchestCode>" & structures.stopRank(idxman, idxstop).pipesLayout & "</Position_LayoutOfPipesOnWindchestCode>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Position_RankDistanceFromListenerMetres>2.8</Position_RankDistanceFromListenerMetres>"
        ' Because + binds tighter than &, idxman + 1 is added before concatenation. This turns the
        ' zero-based manual index into the division code: manual 0 is written as 1.
        My.Forms.FormODF.RTB.Text += vbLf & "<WindSupply_DivisionCodeOfWindchest>" & idxman + 1 & "</WindSupply_DivisionCodeOfWindchest>"
        My.Forms.FormODF.RTB.Text += vbLf & "<WindSupply_MaxFlowRandomisationPct>" & maxflow & "</WindSupply_MaxFlowRandomisationPct>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum036_LevelAdjustDecibels>" & structures.stopRank(idxman, idxstop).volume36.ToString() & "</Amp_PipeMIDINoteNum036_LevelAdjustDecibels>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum096_LevelAdjustDecibels>" & structures.stopRank(idxman, idxstop).volume96.ToString() & "</Amp_PipeMIDINoteNum096_LevelAdjustDecibels>"
        ' Int(Rnd() * 3) gives 0, 1 or 2. Each of the two tags draws its own value, so output
        ' differs between runs unless the random generator is seeded identically.
        My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum036_WindModelModDepthAdjustDecibels>" & Int(Rnd() * 3) & "</Amp_PipeMIDINoteNum036_WindModelModDepthAdjustDecibels>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum096_WindModelModDepthAdjustDecibels>" & Int(Rnd() * 3) & "</Amp_PipeMIDINoteNum096_WindModelModDepthAdjustDecibels>"
        ' A tremulant ID above zero selects the value from stopTremulantAmp for both the note 36
        ' and note 96 tags. Otherwise both tags are written as 0.
        If structures.stopRank(idxman, idxstop).tremulantID > 0 Then
            My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum036_TremulantModDepthAdjustDecibels>" & stopTremulantAmp(idxman, idxstop) & "</Amp_PipeMIDINoteNum036_TremulantModDepthAdjustDecibels>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum096_TremulantModDepthAdjustDecibels>" & stopTremulantAmp(idxman, idxstop) & "</Amp_PipeMIDINoteNum096_TremulantModDepthAdjustDecibels>"
        Else
            My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum036_TremulantModDepthAdjustDecibels>0</Amp_PipeMIDINoteNum036_TremulantModDepthAdjustDecibels>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Amp_PipeMIDINoteNum096_TremulantModDepthAdjustDecibels>0</Amp_PipeMIDINoteNum096_TremulantModDepthAdjustDecibels>"
        End If
        My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_RankBaseOutputPitch64ftHarmonicNum>8</Pitch_RankBaseOutputPitch64ftHarmonicNum>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_MaxRandomTuningErrorHz>" & maxTuningError & "</Pitch_MaxRandomTuningErrorHz>"
        ' The stop's pitch adjustment and its transposition are added numerically before being
        ' appended. For example, pitch36 5 with transpo -100 writes -95. The same sum is used for
        ' note 96 on the next line.
        My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_PipeMIDINoteNum036_TuningAdjustPercentSemitones>" & (structures.stopRank(idxman, idxstop).pitch36 + structures.stopRank(idxman, idxstop).transpo) & "</Pitch_PipeMIDINoteNum036_TuningAdjustPercentSemitones>"
        My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_PipeMIDINoteNum096_TuningAdjustPercentSemitones>" & (structures.stopRank(idxman, idxstop).pitch96 + structures.stopRank(idxman, idxstop).transpo) & "</Pitch_PipeMIDINoteNum096_TuningAdjustPercentSemitones>"
        ' Enclosed stops get the filter and enclosure tags from write_enclosed_rank. Unenclosed
        ' stops get a fixed text block from the project resources instead.
        If structures.stopRank(idxman, idxstop).enclosure > 0 Then
            write_enclosed_rank(idxman, idxstop)
        Else
            My.Forms.FormODF.RTB.Text += vbLf & My.Resources.r61_rank_8_not_enclosed
        End If
        ' With a tremulant ID above zero, the full tremulant group is written, and its waveform
        ' folder is looked up by the stop's tremulant model. Otherwise the same seven tags are
        ' written with empty values.
        With structures.stopRank(idxman, idxstop)
            If .tremulantID > 0 Then
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_TremulantCode>" & .tremulantID & "</Trem_TremulantCode>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_SampleInstallationPackageID>1</Trem_SampleInstallationPackageID>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_WaveformSampleFileFolder>" & structures.tremulantWaveformFileFolder(.tremulantModel) & "</Trem_WaveformSampleFileFolder>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MIDINoteNumIncrementFromPipesToTremSamples>0</Trem_MIDINoteNumIncrementFromPipesToTremSamples>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MaxDepthRandomisationPct>12</Trem_MaxDepthRandomisationPct>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>0</Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>0</Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>"
            Else
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_TremulantCode></Trem_TremulantCode>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_SampleInstallationPackageID></Trem_SampleInstallationPackageID>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_WaveformSampleFileFolder></Trem_WaveformSampleFileFolder>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MIDINoteNumIncrementFromPipesToTremSamples></Trem_MIDINoteNumIncrementFromPipesToTremSamples>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MaxDepthRandomisationPct></Trem_MaxDepthRandomisationPct>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed></Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>"
                My.Forms.FormODF.RTB.Text += vbLf & "<Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed></Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>"
            End If
        End With
        ' A reverb tail of 0 selects mode code 1 and any other value selects 2. The tail length
        ' itself is written on the next line in either case, so 0 is written as 0.
        If structures.stopRank(idxman, idxstop).reverbTail = 0 Then
            My.Forms.FormODF.RTB.Text += vbLf & "<ReverbTailTruncation_ModeCode>1</ReverbTailTruncation_ModeCode>"
        Else
            My.Forms.FormODF.RTB.Text += vbLf & "<ReverbTailTruncation_ModeCode>2</ReverbTailTruncation_ModeCode>"
        End If
        My.Forms.FormODF.RTB.Text += vbLf & " <ReverbTailTruncation_DecayLengthAsMsForMiddleCOn8FtStop>" & structures.stopRank(idxman, idxstop).reverbTail & "</ReverbTailTruncation_DecayLengthAsMsForMiddleCOn8FtStop>"
        ' Closes the block, then adds the separator line and the blank line that divide it from
        ' the next rank.
        My.Forms.FormODF.RTB.Text += vbLf & "</rank>"
        My.Forms.FormODF.RTB.Text += vbLf & "--"
        My.Forms.FormODF.RTB.Text += vbCrLf & vbCrLf
        ' Incremented after the ID was written, so the next call uses the following number.
        rankID += 1
        ' Advances by one per rank. The ProgressBar Maximum must allow one step for every rank
        ' written, since setting Value above Maximum throws.
        ProgressBar.Value += 1
    End Sub

    ''' <summary>
    ''' Appends the pitch and harmonic-shaping tags (all 0) and the enclosure tags for the stop at
    ''' (idxman, idxstop). It is called from write_rank only when enclosure is above zero. The
    ''' filter values are copied from the swellBox entry chosen by the stop's swellBoxModel.
    ''' </summary>
    Private Sub write_enclosed_rank(ByVal idxman As Object, ByVal idxstop As Object)
        With structures.stopRank(idxman, idxstop)
            My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_PipeMIDINoteNum036_WindModelModDepthAdjustPercent>0</Pitch_PipeMIDINoteNum036_WindModelModDepthAdjustPercent>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_PipeMIDINoteNum096_WindModelModDepthAdjustPercent>0</Pitch_PipeMIDINoteNum096_WindModelModDepthAdjustPercent>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_PipeMIDINoteNum036_TremulantModDepthAdjustPercent>0</Pitch_PipeMIDINoteNum036_TremulantModDepthAdjustPercent>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Pitch_PipeMIDINoteNum096_TremulantModDepthAdjustPercent>0</Pitch_PipeMIDINoteNum096_TremulantModDepthAdjustPercent>"
            My.Forms.FormODF.RTB.Text += vbLf & "<HarmonicShaping_PipeMIDINoteNum036_3rdAndUpperHarmLvlAdjDb>0</HarmonicShaping_PipeMIDINoteNum036_3rdAndUpperHarmLvlAdjDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<HarmonicShaping_PipeMIDINoteNum096_3rdAndUpperHarmLvlAdjDb>0</HarmonicShaping_PipeMIDINoteNum096_3rdAndUpperHarmLvlAdjDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<HarmonicShaping_PipeMIDINoteNum036_WindModelModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum036_WindModelModDepthAdjDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<HarmonicShaping_PipeMIDINoteNum096_WindModelModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum096_WindModelModDepthAdjDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<HarmonicShaping_PipeMIDINoteNum036_TremulantModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum036_TremulantModDepthAdjDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<HarmonicShaping_PipeMIDINoteNum096_TremulantModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum096_TremulantModDepthAdjDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_IsEnclosed>y</Encl_IsEnclosed>"
            ' A model of 0 is treated as unset. The user is told, and the model is set to 1 before
            ' any swellBox lookup, so the lookups below read model 1.
            If .swellBoxModel = 0 Then
                MsgBox("Swellbox model was not set. Fenverex has set it for you", MsgBoxStyle.OkOnly)
                .swellBoxModel = 1
            End If
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_EnclosureCode>" & .enclosure & "</Encl_EnclosureCode>"
            ' Each closed and open filter parameter for notes 36 and 96 is copied unchanged from
            ' the selected swell box model, in the tag order used here.
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_OverallAttnDb>" & structures.swellBox(.swellBoxModel).closed36_OverallAttnDb & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_OverallAttnDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MaxFreqHz>" & structures.swellBox(.swellBoxModel).closed36_MaxFreqHz & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MaxFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MinFreqHz>" & structures.swellBox(.swellBoxModel).closed36_MinFreqHz & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MinFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_ExtraAttnAtMinDb>" & structures.swellBox(.swellBoxModel).Closed36_ExtraAttnAtMinDb & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_ExtraAttnAtMinDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MaxFreqHz>" & structures.swellBox(.swellBoxModel).open36_MaxFreqHz & "</Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MaxFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MinFreqHz>" & structures.swellBox(.swellBoxModel).open36_MinFreqHz & "</Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MinFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_OverallAttnDb>" & structures.swellBox(.swellBoxModel).Closed96_OverallAttnDb & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_OverallAttnDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MaxFreqHz>" & structures.swellBox(.swellBoxModel).closed96_MaxFreqHz & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MaxFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MinFreqHz>" & structures.swellBox(.swellBoxModel).closed96_MinFreqHz & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MinFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_ExtraAttnAtMinDb>" & structures.swellBox(.swellBoxModel).closed96_ExtraAttnAtMinDb & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_ExtraAttnAtMinDb>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MaxFreqHz>" & structures.swellBox(.swellBoxModel).open96_MaxFreqHz & "</Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MaxFreqHz>"
            My.Forms.FormODF.RTB.Text += vbLf & "<Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MinFreqHz>" & structures.swellBox(.swellBoxModel).open96_MinFreqHz & "</Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MinFreqHz>"
            ' Ends the enclosure group with a line break before write_rank continues with the
            ' tremulant tags.
            My.Forms.FormODF.RTB.Text += vbCrLf
        End With
    End Sub

End Class
