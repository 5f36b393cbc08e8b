' Builds a custom organ settings file as plain text inside the RTBox control and then saves it
' through a file dialog. It also handles marking the active stop rank as enclosed in its manual's
' swell box. Prepare_CustomOrgan_Settings runs the writers in a fixed order.
' write_Custom_Organ_Settings clears RTBox and writes the [CONSOLE] and [PATTERN] sections. The
' rank, stop, knob-position and coupler writers each append their own bracketed sections.
' save_COD_File then writes whatever RTBox holds at that moment, so the writers must finish before
' it runs.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    '*****************************************************************
    Private Sub enclose_active_stops()

        ' Each block below applies only when that division's "all enclosed" menu item is checked
        ' and the active manual matches it. It sets the active stop rank's enclosure to that
        ' manual's swell box ID.
        If AllSwellIsEnclosedMenu.Checked = True And activeManual = Swell Then
            stopRank(activeManual, activeRank).enclosure = swBoxID(activeManual)
            ' Ticking the checkbox raises CheckedChanged when the value actually changes, and that
            ' handler also updates the label and the swell box number. Refresh repaints the
            ' checkbox straight away.
            CheckBoxIsEnclosed.Checked = True
            CheckBoxIsEnclosed.Refresh()
        End If
        If AllPositiveIsEnclosedMenu.Checked = True And activeManual = Positive Then
            stopRank(activeManual, activeRank).enclosure = swBoxID(activeManual)
            CheckBoxIsEnclosed.Checked = True
            CheckBoxIsEnclosed.Refresh()
        End If
        If AllChoirIsEnclosedMenu.Checked = True And activeManual = choir Then
            stopRank(activeManual, activeRank).enclosure = swBoxID(activeManual)
            CheckBoxIsEnclosed.Checked = True
            CheckBoxIsEnclosed.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Unchecking leaves the stop rank's enclosure value as
    ''' it was.
    ''' </summary>
    Private Sub CheckBoxIsEnclosed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxIsEnclosed.CheckedChanged

        If CheckBoxIsEnclosed.Checked = True Then
            stopRank(activeManual, activeRank).enclosure = swBoxID(activeManual)
            LabelEnclosure.Text = swBoxID(activeManual)
            NumericSwellBox.Enabled = True
            ' An enabled swell box control never shows 0. A value of 0 is bumped to 1.
            If NumericSwellBox.Value = 0 Then NumericSwellBox.Value = 1
        End If

    End Sub

    ''' <summary>
    ''' write_Custom_Organ_Settings must run first because it empties RTBox. Every later writer only
    ''' appends. Object locations are therefore written before couplers in the file.
    ''' </summary>
    Private Sub Prepare_CustomOrgan_Settings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Save_Custom_Organ_Settings.Click, ButtonSaveCOD.Click

        write_Custom_Organ_Settings()
        write_ranks_settings()
        write_stopranks_settings()
        write_Objects_Locations()
        write_couplers_settings()
        save_COD_File()

    End Sub

    Public Sub save_COD_File()
        ' PlainText makes RichTextBox.SaveFile write the raw key=value text rather than RTF
        ' markup.
        filetype = RichTextBoxStreamType.PlainText
        Dim time As String = Format(Now, "MMM-dd-yyyy h-mm")

        Try
            SaveFileDialog1.AddExtension = True
            ' The dialog starts in a "COD Files" folder under the program's folder, with the organ
            ' name offered as the file name.
            SaveFileDialog1.InitialDirectory = Application.StartupPath & "\COD Files"
            SaveFileDialog1.DefaultExt = "COD"
            SaveFileDialog1.Filter = "Custom Organ Data (*.COD)|*.COD"
            SaveFileDialog1.FileName = TextBoxOrganName.Text
            ' Cancelling the dialog returns without saving and without any message.
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim filepath As String = SaveFileDialog1.FileName
            RTBox.SaveFile(filepath, filetype)
        Catch
            ' Any exception from the dialog or from SaveFile ends up here. The failure message is
            ' shown in French or English depending on the French flag.
            If French = True Then
                MsgBox("Les réglages de votre orgue n'ont pas pu être sauvés.")
            Else
                MsgBox("Your Organ setup has not been saved !!!")
            End If
        End Try

    End Sub

    Private Sub write_Custom_Organ_Settings()
        Dim man As Object
        With RTBox
            ' Resets the buffer, so every save builds the file from scratch starting with the
            ' [CONSOLE] section.
            .Text = ""
            .Text += vbLf + "[CONSOLE]"
            .Text += vbLf + "name=" + TextBoxOrganName.Text
            For man = 0 To nbr_of_manuals - 1
                ' Numeric values are joined with & because VB's + between a string and a number
                ' attempts numeric addition. For example, manual 0 with 61 keys gives "key(0)=61".
                .Text += vbLf + "key(" & man & ")=" & manual(man).numberOfKeys
                ' Keys are prefixed with the manual's own name, so a manual named X gives
                ' "X_Actived=Y". The divisional count is written only for active manuals.
                If manual(man).is_Actived Then
                    .Text += vbLf + manual(man).name + "_Actived=Y"
                    .Text += vbLf + manual(man).name + "_Divisionals=" + manual(man).numberOfDivisionals.ToString
                Else
                    .Text += vbLf + manual(man).name + "_Actived=N"
                End If
            Next
            .Text += vbLf + "screenH=" & screenH
            .Text += vbLf + "screenW=" & screenW
            .Text += vbLf + "drawstopStyle=" & knobSelectedStyle
            .Text += vbLf + "bkgroundImg=" & bkGroundStyle
            .Text += vbLf + "imagePackage=" + customImage.required
            .Text += vbLf + "imageFolder=" + customImage.folder
            .Text += vbLf + "imageFile=" + customImage.file
            .Text += vbLf + "imageName=" + customImage.name
            ' Empty appends leave a blank line that separates this section from the next one.
            .Text += vbLf + ""
            .Text += vbLf + "[PATTERN]"
            .Text += vbLf + "RequiredPattern=" + patternName
            .Text += vbLf + "NumberOfRanks=" & nbrRankInTheSet
            .Text += vbLf + ""

        End With

    End Sub

    Sub write_ranks_settings()
        With RTBox
            ' One [RANK_nn] block is written per rank in the set, with the index padded to two
            ' digits, so rank 3 becomes "[RANK_03]".
            For i = 0 To nbrRankInTheSet - 1
                .Text += vbLf + "[RANK_" + Format(i, "00") + "]"
                .Text += vbLf + "sampleSet=" + Rank(i).sampleSet
                .Text += vbLf + "samplefolder=" + Rank(i).rankFolder
                .Text += vbLf + "rankNumber=" & Rank(i).rankNumber
                .Text += vbLf + "rankName=" + Rank(i).rankName
                ' Each release folder line is written only when its matching flag is "Y", in
                ' either letter case. The medium and short variants also carry their duration.
                If Rank(i).withSeparateNormalRelease.ToUpper = "Y" Then .Text += vbLf + "releaseFolder=" & Rank(i).NormalReleaseFolder
                If Rank(i).withSeparateMediumRelease.ToUpper = "Y" Then
                    .Text += vbLf + "mediumReleaseFolder=" + Rank(i).mediumReleaseFolder
                    .Text += vbLf + "mediumDuration=" & Rank(i).mediumDuration
                End If
                If Rank(i).withSeparateShortRelease.ToUpper = "Y" Then
                    .Text += vbLf + "shortReleaseFolder=" + Rank(i).shortReleaseFolder
                    .Text += vbLf + "shortDuration=" & Rank(i).shortDuration
                End If
                ' Each rank block ends with a CR LF pair.
                .Text += vbCrLf
            Next
        End With
    End Sub

    Sub write_stopranks_settings()
        Dim man As Integer, r As Integer
        With RTBox
            For man = 0 To nbr_of_manuals - 1
                For r = 0 To nbr_Of_Ranks - 1
                    ' Only stop ranks whose box is checked are saved, which is why every written
                    ' block carries "checked= Y".
                    If stopRank(man, r).boxChecked Then
                        .Text += vbLf
                        ' The section name joins a one-digit-format manual index with a two-digit
                        ' rank index, so manual 2, rank 5 gives "[STOP_205]".
                        .Text += vbLf + "[STOP_" + Format(man, "0") + Format(r, "00") + "]"
                        If stopRank(man, r).isStereo Then
                            .Text += vbLf + "isStereo=Y"
                        Else
                            .Text += vbLf + "isStereo=N"
                        End If
                        .Text += vbLf + "pipesLayout=" & stopRank(man, r).pipesLayout
                        .Text += vbLf + "checked= Y"
                        .Text += vbLf + "displayedName=" + stopRank(man, r).displayedName
                        .Text += vbLf + "volume36=" & stopRank(man, r).volume36
                        .Text += vbLf + "volume96=" & stopRank(man, r).volume96
                        .Text += vbLf + "pitch36=" & stopRank(man, r).pitch36
                        .Text += vbLf + "pitch96=" & stopRank(man, r).pitch96
                        .Text += vbLf + "transpo=" & stopRank(man, r).transpo
                        ' An enclosure of 0 means not enclosed here. Both the enclosure and the
                        ' swell box model lines are left out in that case.
                        If stopRank(man, r).enclosure <> 0 Then
                            .Text += vbLf + "enclosure=" & stopRank(man, r).enclosure
                            .Text += vbLf + "swellBoxModel=" & stopRank(man, r).swellBoxModel
                        End If
                        ' Tremulant lines appear only for a positive tremulant ID. The amplitude
                        ' comes from the separate stopTremulantAmp array, not from stopRank.
                        If stopRank(man, r).tremulantID > 0 Then
                            .Text += vbLf + "tremulant=" & stopRank(man, r).tremulantID
                            .Text += vbLf + "tremulantAmp=" & stopTremulantAmp(man, r)
                            .Text += vbLf + "tremulantModel=" & stopRank(man, r).tremulantModel
                        End If
                        ' The reverb tail is written only when it differs from manualBasicCode. An
                        ' omitted value therefore stands for that default.
                        If stopRank(man, r).reverbTail <> manualBasicCode Then
                            .Text += vbLf + "reverbTail=" & stopRank(man, r).reverbTail
                        End If
                        .Text += vbLf
                    End If
                Next
            Next
        End With
    End Sub

    Sub write_couplers_settings()
        With RTBox
            .Text += vbLf
            .Text += vbLf + "[COUPLERS]"
            ' Only checked couplers produce a line. Unchecked ones such as c05 are simply absent
            ' rather than written as N.
            If CheckBoxCoupler01.Checked = True Then .Text += vbLf + "c01=Y"
            If CheckBoxCoupler02.Checked = True Then .Text += vbLf + "c02=Y"
            If CheckBoxCoupler03.Checked = True Then .Text += vbLf + "c03=Y"
            If CheckBoxCoupler04.Checked = True Then .Text += vbLf + "c04=Y"
            If CheckBoxCoupler05.Checked = True Then .Text += vbLf + "c05=Y"
            If CheckBoxCoupler06.Checked = True Then .Text += vbLf + "c06=Y"
            If CheckBoxCoupler07.Checked = True Then .Text += vbLf + "c07=Y"
            If CheckBoxCoupler08.Checked = True Then .Text += vbLf + "c08=Y"
            If CheckBoxCoupler09.Checked = True Then .Text += vbLf + "c09=Y"
            If CheckBoxCoupler10.Checked = True Then .Text += vbLf + "c10=Y"
            If CheckBoxCoupler11.Checked = True Then .Text += vbLf + "c11=Y"
            If CheckBoxCoupler12.Checked = True Then .Text += vbLf + "c12=Y"
            If CheckBoxCoupler13.Checked = True Then .Text += vbLf + "c13=Y"
            If CheckBoxCoupler14.Checked = True Then .Text += vbLf + "c14=Y"
            If CheckBoxCoupler15.Checked = True Then .Text += vbLf + "c15=Y"
            If CheckBoxCoupler16.Checked = True Then .Text += vbLf + "c16=Y"
            If CheckBoxCoupler17.Checked = True Then .Text += vbLf + "c17=Y"
            If CheckBoxCoupler18.Checked = True Then .Text += vbLf + "c18=Y"
            If CheckBoxCoupler19.Checked = True Then .Text += vbLf + "c19=Y"
            If CheckBoxCoupler20.Checked = True Then .Text += vbLf + "c20=Y"
            If CheckBoxCoupler21.Checked = True Then .Text += vbLf + "c21=Y"
            If CheckBoxCoupler22.Checked = True Then .Text += vbLf + "c22=Y"
            If CheckBoxCoupler23.Checked = True Then .Text += vbLf + "c23=Y"
            If CheckBoxCoupler24.Checked = True Then .Text += vbLf + "c24=Y"
            If CheckBoxCoupler25.Checked = True Then .Text += vbLf + "c25=Y"
            If CheckBoxCoupler26.Checked = True Then .Text += vbLf + "c26=Y"
            If CheckBoxCoupler27.Checked = True Then .Text += vbLf + "c27=Y"
            If CheckBoxCoupler28.Checked = True Then .Text += vbLf + "c28=Y"
            If CheckBoxCoupler29.Checked = True Then .Text += vbLf + "c29=Y"
            If CheckBoxCoupler30.Checked = True Then .Text += vbLf + "c30=Y"
            If CheckBoxCoupler31.Checked = True Then .Text += vbLf + "c31=Y"
            If CheckBoxCoupler32.Checked = True Then .Text += vbLf + "c32=Y"
            If CheckBoxCoupler33.Checked = True Then .Text += vbLf + "c33=Y"
            If CheckBoxCoupler34.Checked = True Then .Text += vbLf + "c34=Y"
            If CheckBoxCoupler35.Checked = True Then .Text += vbLf + "c35=Y"
            If CheckBoxCoupler36.Checked = True Then .Text += vbLf + "c36=Y"
            If CheckBoxCoupler37.Checked = True Then .Text += vbLf + "c37=Y"
            If CheckBoxCoupler38.Checked = True Then .Text += vbLf + "c38=Y"
            .Text += vbLf
        End With
    End Sub

    ''' <summary>
    ''' Appends six position sections: stop knobs, coupler knobs, tremulant knobs, manuals, manual
    ''' labels and swell boxes. Each entry's key carries the item's index, so stop knob 12 gives
    ''' "SK_X12=".
    ''' </summary>
    Sub write_Objects_Locations()

        Dim rk As Integer
        With RTBox
            .Text += vbLf
            .Text += vbLf + "[STOPKNOBS]"

            For rk = 0 To nbr_Of_Ranks - 1
                ' A knob is saved only when both coordinates are above 0. One with x or y at 0 is
                ' treated as unplaced and omitted.
                If stopKnob(rk).x > 0 And stopKnob(rk).y > 0 Then
                    .Text += vbLf + "SK_X" + rk.ToString + "=" & stopKnob(rk).x
                    .Text += vbLf + "SK_Y" + rk.ToString + "=" & stopKnob(rk).y
                    .Text += vbLf + "SK_style" + rk.ToString + "=" & stopKnob(rk).controlStyleID
                End If
            Next
        End With

        With RTBox
            .Text += vbLf
            .Text += vbLf + "[COUPLERKNOBS]"

            For rk = 0 To nbr_of_couplers - 1
                If coupler(rk).x > 0 And coupler(rk).y > 0 Then
                    .Text += vbLf + "CK_X" + rk.ToString + "=" & coupler(rk).x
                    .Text += vbLf + "CK_Y" + rk.ToString + "=" & coupler(rk).y
                    .Text += vbLf + "CK_style" + rk.ToString + "=" & coupler(rk).controlStyleID
                End If
            Next
        End With

        With RTBox
            .Text += vbLf
            .Text += vbLf + "[TREMKNOBS]"

            ' Tremulant knobs are indexed per manual, not per rank.
            For rk = 0 To nbr_of_manuals - 1
                If tremulant(rk).x > 0 And tremulant(rk).y > 0 Then
                    .Text += vbLf + "TK_X" + rk.ToString + "=" & tremulant(rk).x
                    .Text += vbLf + "TK_Y" + rk.ToString + "=" & tremulant(rk).y
                    .Text += vbLf + "TK_style" + rk.ToString + "=" & tremulant(rk).controlStyleID
                End If
            Next
        End With

        With RTBox
            .Text += vbCrLf
            .Text += vbCrLf + "[MANUALSPOS]"

            For rk = 0 To nbr_of_manuals - 1
                ' Manual positions, like label positions below, are written only for active
                ' manuals.
                If manual(rk).is_Actived Then
                    .Text += vbLf + "Man_X" + rk.ToString + "=" & manual(rk).x
                    .Text += vbLf + "Man_Y" + rk.ToString + "=" & manual(rk).y
                End If
            Next
        End With

        ' les positions des descriptions de manuels
        With RTBox
            .Text += vbCrLf
            .Text += vbCrLf + "[LABELSPOS]"

            For rk = 0 To nbr_of_manuals - 1
                If manual(rk).is_Actived Then
                    .Text += vbLf + "Lab_X" + rk.ToString + "=" & manual(rk).labelPosX
                    .Text += vbLf + "Lab_Y" + rk.ToString + "=" & manual(rk).labelPosY
                End If
            Next
        End With

        With RTBox
            .Text += vbCrLf
            .Text += vbCrLf + "[SWELLBOXPOS]"

            For rk = 0 To nbr_of_manuals - 1
                ' Swell box positions are written only for manuals flagged as needing a swell box.
                If manual(rk).need_SwellBox Then
                    .Text += vbLf + "Swe_X" + rk.ToString + "=" & manual(rk).swellBoxX
                    .Text += vbLf + "Swe_Y" + rk.ToString + "=" & manual(rk).swellBoxY
                End If
            Next
        End With

    End Sub

End Class
