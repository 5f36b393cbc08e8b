Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enclosure codes, read in write_enclosure with the same index as manual().
    ''' </summary>
    Public swBoxID() As Object

#Region "swell and enclosure"

    ' 2013-09
    Private Sub write_labels()

        ' Each checked division adds one label block. The manual index is fixed per division:
        ' Pedal 0, Great 1, Swell 2, Positive 3, Choir 4.
        If CheckBox_Add_Pedal.Checked = True Then

            ' begin
            FormODF.RTB.Text &= vbLf & "--"
            ' Every append rebuilds the whole editor text, so blocks appear in the order of these
            ' If statements.
            FormODF.RTB.Text &= vbLf & "<customdisplaylabel>"
            ' Each label uses the same fixed word for Name and the displayed text, so changing one
            ' without the other gives a label whose name differs from what it shows.
            FormODF.RTB.Text &= vbLf & "<Name>PEDAL</Name>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_Text>PEDAL</CustomDisplay1_Text>"

            ' The labelstyle value is shared by all five label blocks. One style applies to every
            ' division, while the position comes from that division's manual entry.
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_ControlStyleID>" & labelstyle & "</CustomDisplay1_ControlStyleID>"
            ' The label position is read straight from manual(Pedal). labelPosX and labelPosY have
            ' to be filled in before this runs, or the label is written with whatever those fields
            ' hold.
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_X>" & manual(Pedal).labelPosX & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_Y>" & manual(Pedal).labelPosY & "</CustomDisplay1_PosPixels_Y>"

            ' nothing here
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
            ' The second display's fields are always written as empty elements rather than left
            ' out, in every label block, so each block keeps the same set of elements.
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_X></CustomDisplay2_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_Y></CustomDisplay2_PosPixels_Y>"
            ' end
            FormODF.RTB.Text &= vbLf & "</customdisplaylabel>"
        End If

        ' The Great block repeats the Pedal block except for its name and manual index. A change
        ' to the element layout has to be made in all five blocks to keep them alike.
        If CheckBox_Add_Great.Checked = True Then

            ' begin
            FormODF.RTB.Text &= vbLf & "--"
            FormODF.RTB.Text &= vbLf & "<customdisplaylabel>"
            FormODF.RTB.Text &= vbLf & "<Name>GREAT</Name>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_Text>GREAT</CustomDisplay1_Text>"

            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_ControlStyleID>" & labelstyle & "</CustomDisplay1_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_X>" & manual(Great).labelPosX & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_Y>" & manual(Great).labelPosY & "</CustomDisplay1_PosPixels_Y>"

            ' nothing here
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_X></CustomDisplay2_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_Y></CustomDisplay2_PosPixels_Y>"

            ' end
            FormODF.RTB.Text &= vbLf & "</customdisplaylabel>"
        End If

        If CheckBox_Add_Swell.Checked = True Then

            ' begin
            FormODF.RTB.Text &= vbLf & "--"
            FormODF.RTB.Text &= vbLf & "<customdisplaylabel>"
            FormODF.RTB.Text &= vbLf & "<Name>SWELL</Name>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_Text>SWELL</CustomDisplay1_Text>"

            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_ControlStyleID>" & labelstyle & "</CustomDisplay1_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_X>" & manual(Swell).labelPosX & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_Y>" & manual(Swell).labelPosY & "</CustomDisplay1_PosPixels_Y>"

            ' nothing here
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_X></CustomDisplay2_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_Y></CustomDisplay2_PosPixels_Y>"

            ' end
            FormODF.RTB.Text &= vbLf & "</customdisplaylabel>"
        End If

        If CheckBox_Add_Positive.Checked = True Then

            ' begin
            FormODF.RTB.Text &= vbLf & "--"
            FormODF.RTB.Text &= vbLf & "<customdisplaylabel>"
            FormODF.RTB.Text &= vbLf & "<Name>POSITIVE</Name>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_Text>POSITIVE</CustomDisplay1_Text>"

            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_ControlStyleID>" & labelstyle & "</CustomDisplay1_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_X>" & manual(Positive).labelPosX & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_Y>" & manual(Positive).labelPosY & "</CustomDisplay1_PosPixels_Y>"

            ' nothing here
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_X></CustomDisplay2_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_Y></CustomDisplay2_PosPixels_Y>"

            ' end
            FormODF.RTB.Text &= vbLf & "</customdisplaylabel>"
        End If

        ' The Choir block reads manual(choir), with the index name written in lower case as it
        ' stands.
        If CheckBox_Add_Choir.Checked = True Then

            ' begin
            FormODF.RTB.Text &= vbLf & "--"
            FormODF.RTB.Text &= vbLf & "<customdisplaylabel>"
            FormODF.RTB.Text &= vbLf & "<Name>CHOIR</Name>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_Text>CHOIR</CustomDisplay1_Text>"

            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_ControlStyleID>" & labelstyle & "</CustomDisplay1_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_X>" & manual(choir).labelPosX & "</CustomDisplay1_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay1_PosPixels_Y>" & manual(choir).labelPosY & "</CustomDisplay1_PosPixels_Y>"

            ' nothing here
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_X></CustomDisplay2_PosPixels_X>"
            FormODF.RTB.Text &= vbLf & "<CustomDisplay2_PosPixels_Y></CustomDisplay2_PosPixels_Y>"

            ' end
            FormODF.RTB.Text &= vbLf & "</customdisplaylabel>"
        End If
    End Sub

    ' ---

    Private Sub search_tremulant()

        ' The counters i and j are declared As Object, so both For loops run with late-bound
        ' counters. Each index into manual, stopRank and tremulant is converted at run time.
        Dim i As Object
        Dim j As Object
        ' isTremulant holds the running sum of tremulant IDs for the current manual only.
        Dim isTremulant As Integer

        ' The doubled quotes produce literal quote marks around tremulant. The list stays open
        ' until the loop ends, and each write_tremulant call adds its entry inside it.
        FormODF.RTB.Text &= vbLf & "<ObjectList ObjectType = ""tremulant"">"
        ' tremulant() and manual() share the manual index here, so tremulant(i) must exist for
        ' every manual below nbr_of_manuals.
        For i = 0 To nbr_of_manuals - 1
            ' The sum is reset for each manual, so one manual's ranks never count toward the next.
            isTremulant = 0
            ' The inner loop visits every rank index for every manual. stopRank therefore has to
            ' cover nbr_of_manuals by nbr_Of_Ranks entries, even where a manual has fewer real
            ' ranks.
            For j = 0 To nbr_Of_Ranks - 1
                ' The IDs are summed rather than tested one by one, so ranks 0, 0 and 3 give 3 and
                ' a tremulant, while values that add up to zero or less give none.
                isTremulant += stopRank(i, j).tremulantID
            Next
            ' Every manual gets need_Tremulant_Knob set either way, so no value from an earlier
            ' run survives this loop.
            If isTremulant > 0 Then
                ' The flag is set before the entry is written, so it is already True when
                ' write_tremulant runs for this manual.
                manual(i).need_Tremulant_Knob = True
                write_tremulant(i)
            Else
                manual(i).need_Tremulant_Knob = False
            End If
        Next
        ' The list is closed even when no manual needed a tremulant, which leaves an empty
        ' ObjectList. No blank CRLF lines follow, unlike the close of write_general.
        FormODF.RTB.Text &= vbLf & "</ObjectList>"

    End Sub

    ' ---------------------------------------------------

    Private Sub write_enclosure(ByVal idx As Integer)

        ' When either forced coordinate is above zero, both replace the computed position, so
        ' forcedX 120 with forcedY 0 places the box at (120, 0). The overwrite stays in
        ' manual(idx) and is seen by any later reader of swellBoxX and swellBoxY.
        If manual(idx).swellBoxForcedX > 0 Or manual(idx).swellBoxForcedY > 0 Then

            ' Both coordinates are copied together. A forced X with a zero forced Y therefore
            ' moves the box to Y 0, rather than keeping its computed Y.
            manual(idx).swellBoxX = manual(idx).swellBoxForcedX
            manual(idx).swellBoxY = manual(idx).swellBoxForcedY
        End If

        ' Each entry is preceded by a line holding only "--", the same marker the label and
        ' tremulant entries start with.
        FormODF.RTB.Text &= vbLf & "--"
        ' No ObjectList is written here, so the caller must open and close the enclosure list
        ' around the calls.
        FormODF.RTB.Text &= vbLf & "<enclosure>"

        ' General
        FormODF.RTB.Text += vbLf & "<EnclosureCode>" & swBoxID(idx) & "</EnclosureCode>"
        ' The name comes from the raw index, so index 2 gives "Exp.2" and the first manual gives
        ' "Exp.0".
        FormODF.RTB.Text += vbLf & "<Name>" & "Exp." & idx & "</Name>"
        ' Shutter inertia, the wind model and the 2 percent pressure rise are the same fixed
        ' values for every enclosure. None of them is read from the manual.
        FormODF.RTB.Text += vbLf & "<EnableShutterInertiaModel>Y</EnableShutterInertiaModel>"
        FormODF.RTB.Text += vbLf & "<WindModel_Enable>Y</WindModel_Enable>"
        FormODF.RTB.Text += vbLf & "<WindModel_BoxPressureRisePctAtMaxLoadWhenClosed>2</WindModel_BoxPressureRisePctAtMaxLoadWhenClosed>"
        ' GUI
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"


        ' The menu item picks control style 3 for the enclosure; otherwise style 36 is used.
        If FenverexPedalMenuItem.Checked = True Then
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_ControlStyleID>3</CustomDisplay1_ControlStyleID>"
        Else
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_ControlStyleID>36</CustomDisplay1_ControlStyleID>"
        End If

        ' The position is read after the possible override above, so forced values win over the
        ' computed swellBoxX and swellBoxY.
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_X>" & manual(idx).swellBoxX & "</CustomDisplay1_PosPixels_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_Y>" & manual(idx).swellBoxY & "</CustomDisplay1_PosPixels_Y>"
        ' The second display fields are written empty, including the positions, whereas
        ' write_tremulant writes 0 for its second display position.
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_PosPixels_X></CustomDisplay2_PosPixels_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_PosPixels_Y></CustomDisplay2_PosPixels_Y>"

        FormODF.RTB.Text &= vbLf & "</enclosure>" ' 2.5.0

        ' This entry ends with two CRLF blank lines, while the other entries here end with vbLf
        ' only.
        FormODF.RTB.Text &= vbCrLf & vbCrLf

    End Sub

    ' ---------------------------------------------------

    Private Sub write_tremulant(ByVal idx As Integer)

        ' Same override rule as the enclosure: either forced coordinate above zero copies both,
        ' and tremulant(idx) keeps the forced values afterwards.
        If tremulant(idx).forcedX > 0 Or tremulant(idx).forcedY > 0 Then

            ' As with the enclosure, a forced X above zero with forcedY 0 puts the switch at
            ' (forcedX, 0).
            tremulant(idx).x = tremulant(idx).forcedX
            tremulant(idx).y = tremulant(idx).forcedY
        End If


        ' General

        FormODF.RTB.Text &= vbLf & "--"
        ' No wrapper is written here. The entry only fits between the ObjectList open and close
        ' that search_tremulant writes around its loop.
        FormODF.RTB.Text &= vbLf & "<tremulant>"

        ' The code comes from manual(idx).tremID, while style and position come from
        ' tremulant(idx). Both arrays must be indexed by the same manual number.
        FormODF.RTB.Text += vbLf & "<TremulantCode>" & manual(idx).tremID & "</TremulantCode>"
        ' Numbering follows the manual index, so the first manual gives "Tremulant 0".
        FormODF.RTB.Text += vbLf & "<Name>" & "Tremulant " & idx & "</Name>"
        ' The name shown on the switch is the fixed word TREMULANT for every manual, unlike the
        ' numbered Name above.
        FormODF.RTB.Text += vbLf & "<DisplayName>TREMULANT</DisplayName>"
        ' The switch starts off, latches, is stored in both divisional and general combinations,
        ' and is available to MIDI. This holds for every tremulant written here.
        FormODF.RTB.Text += vbLf & "<DefaultToEngaged>N</DefaultToEngaged>"
        FormODF.RTB.Text += vbLf & "<SwitchIsLatching>Y</SwitchIsLatching>"
        FormODF.RTB.Text += vbLf & "<StoreInDivisionalCombinations>Y</StoreInDivisionalCombinations>"
        FormODF.RTB.Text += vbLf & "<StoreInGeneralCombinations>Y</StoreInGeneralCombinations>"
        FormODF.RTB.Text += vbLf & "<AccessibleForMIDIInputAndOutput>Y</AccessibleForMIDIInputAndOutput>"
        FormODF.RTB.Text += vbLf & "<TremulantCodeFromWhichToCopyState></TremulantCodeFromWhichToCopyState>"

        ' Cannot have a 0 Freq value in Hauptwerk
        FormODF.RTB.Text += vbLf & "<FrequencyHz>" & manual(idx).tremulantFreq & "</FrequencyHz>"
        ' The frequency is written as stored; nothing in this method keeps it above zero, so
        ' tremulantFreq must already be set by the caller's data.
        FormODF.RTB.Text += vbLf & "<MaxFrequencyRandomisationPct>15</MaxFrequencyRandomisationPct>"
        ' Both frequency and depth randomisation are fixed at 15 percent for every tremulant.
        FormODF.RTB.Text += vbLf & "<MaxDepthRandomisationPct>15</MaxDepthRandomisationPct>"
        ' No sound effect ranks are attached: each rank ID is written empty and each MIDI note
        ' number is 0.
        FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_RankID></PercussiveEngagingSoundEffect_RankID>"
        FormODF.RTB.Text += vbLf & "<PercussiveEngagingSoundEffect_MIDINoteNumber>0</PercussiveEngagingSoundEffect_MIDINoteNumber>"
        FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_RankID></PercussiveDisengagingSoundEffect_RankID>"
        FormODF.RTB.Text += vbLf & "<PercussiveDisengagingSoundEffect_MIDINoteNumber>0</PercussiveDisengagingSoundEffect_MIDINoteNumber>"
        FormODF.RTB.Text += vbLf & "<SustainingSoundEffect_RankID></SustainingSoundEffect_RankID>"
        FormODF.RTB.Text += vbLf & "<SustainingSoundEffect_MIDINoteNumber>0</SustainingSoundEffect_MIDINoteNumber>"

        ' GUI
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_Text>TREMULANT</CustomDisplay1_Text>"
        ' The control style is read per manual from tremulant(idx), unlike the enclosure, which
        ' picks 3 or 36 from the menu item.
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_ControlStyleID>" & tremulant(idx).controlStyleID & "</CustomDisplay1_ControlStyleID>"
        ' The position is read after the forced override, so tremulant(idx).x and y already hold
        ' the forced values when either was above zero.
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_X>" & tremulant(idx).x & "</CustomDisplay1_PosPixels_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_PosPixels_Y>" & tremulant(idx).y & "</CustomDisplay1_PosPixels_Y>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Text></CustomDisplay2_Text>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_PosPixels_X>0</CustomDisplay2_PosPixels_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_PosPixels_Y>0</CustomDisplay2_PosPixels_Y>"

        ' The entry ends without any CRLF. The next entry's leading vbLf and "--" line, or the
        ' list close, starts on a fresh line.
        FormODF.RTB.Text &= vbLf & "</tremulant>"

    End Sub

#End Region

    ''' <summary>
    ''' The button only calls Save_the_ODF, so any check or preparation before saving has to happen
    ''' there.
    ''' </summary>
    Private Sub Button_Save_ODF_Click(sender As Object, e As EventArgs) Handles Button_Save_ODF.Click
        Save_the_ODF()
    End Sub
End Class
