' Edits the parameters of a stop rank on the main form and loads organ patterns from .PAT files.
' Clicking a stop button lights or clears it, keeps the count of lit stops and sets the shared
' activeRank, then calls the parameter and sample panels' Paint handlers directly so they show
' that rank. The panels read from, and the track bars write back to, the per-manual, per-rank
' arrays indexed by activeManual and activeRank. Each background thumbnail handler sets
' bkGroundStyle, customImage and backImgObj. The File menu handlers reset the organ and call
' open_a_pattern, which sets iniFile before Load_Required_Infos and the other loaders read it.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    '---Stops Parameters Panel
    '--------------------------
    Private Sub PanelParamStop_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelParamStop.Paint

        ' Every value shown comes from the shared indexes activeManual and activeRank.
        ' StopsButtons_MouseDown also calls this handler directly with Nothing arguments, which
        ' works because sender and e are never used.
        LabelEditedStop.Text = Rank(activeRank).rankName             ' Hauptwerk Stop Name
        LabelEditedStop.BackColor = manual(activeManual).color       ' Couleurs du clavier dans Hauptwerk

        TextBoxDisplayedName.Text = stopRank(activeManual, activeRank).displayedName   ' Display Name


        ' Volumes bas et aigü 
        '-------------------

        TrackBarVolume36.Value = stopRank(activeManual, activeRank).volume36
        Labelvolume36.Text = "Bass Level " & stopRank(activeManual, activeRank).volume36

        TrackBarVolume96.Value = stopRank(activeManual, activeRank).volume96
        LabelVolume96.Text = "Treeble " & stopRank(activeManual, activeRank).volume96

        ' Tremulant profondeur
        '---------------------

        LabelTremDepth.Text = "Trem. Depth " & stopTremulantAmp(activeManual, activeRank)
        ' The label is set before the track bar, so an out-of-range depth still shows its text
        ' before the assignment throws.
        TrackBarTremulantDepth.Value = stopTremulantAmp(activeManual, activeRank)

        '---

        ' Percussif
        '----------

        CheckBoxIsPercussive.Checked = Rank(activeRank).isPercussive     'Is percussive Stop

        ' Nb de tubes par note
        '---------------------

        NumericPipesLayout.Value = stopRank(activeManual, activeRank).pipesLayout  ' Number of rows

        ' hauteur des sons
        '-----------------

        TextBoxPitch36.Text = stopRank(activeManual, activeRank).pitch36
        TextBoxPitch96.Text = stopRank(activeManual, activeRank).pitch96
        TextBoxSampleSet.Text = Rank(activeRank).sampleSet

        ' Variable d'etat du sample set
        ' Sample set
        If Rank(activeRank).withSeparateNormalRelease = "Y" Then
            ' The box is checked only for the exact string "Y". Any other value, including
            ' lowercase or empty, clears it, and the medium and short release flags below follow
            ' the same rule.
            CheckBoxNormalRelease.Checked = True
        Else
            CheckBoxNormalRelease.Checked = False
        End If

        If Rank(activeRank).withSeparateMediumRelease = "Y" Then
            CheckBoxMediumRelease.Checked = True
        Else
            CheckBoxMediumRelease.Checked = False
        End If
        If Rank(activeRank).withSeparateShortRelease = "Y" Then
            CheckBoxShortRelease.Checked = True
        Else
            CheckBoxShortRelease.Checked = False
        End If


        ' Display the transposition
        '--------------------------


        Select Case stopRank(activeManual, activeRank).transpo

            ' Only these six transpo values select a radio button. For any other value no button
            ' is changed, and the one checked for the previous rank stays checked.
            Case 0
                RadioButtonTranspo0.Checked = True
            Case 400
                RadioButtonTranspo3.Checked = True
            Case 700
                RadioButtonTranspo5.Checked = True
            Case 1000
                RadioButtonTranspo7.Checked = True
            Case 1200
                RadioButtonOctaveUp.Checked = True

            Case -1200
                RadioButtonOctaveDown.Checked = True

        End Select

        ' Stop enclosed?
        '---------------
        If stopRank(activeManual, activeRank).enclosure > 0 Then
            ' An enclosure number above zero marks the stop as enclosed. Zero or a negative number
            ' clears it, and the swell box value 0 then has to lie within the NumericUpDown range,
            ' or setting Value throws.
            CheckBoxIsEnclosed.Checked = True
            LabelEnclosure.Text = stopRank(activeManual, activeRank).enclosure
            NumericSwellBox.Value = stopRank(activeManual, activeRank).swellBoxModel
            NumericSwellBox.Enabled = True
        Else
            CheckBoxIsEnclosed.Checked = False
            LabelEnclosure.Text = ""
            NumericSwellBox.Value = 0
            NumericSwellBox.Enabled = False

        End If

    End Sub

    '---Coupleurs panel
    '------------------
    Private Sub PanelCouplers_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelCouplers.Paint

        ' Choir
        CheckBoxCoupler22.Enabled = CheckBox_Add_Choir.Checked
        ' The three choir couplers are enabled or disabled only when this panel repaints, so their
        ' state follows CheckBox_Add_Choir from one repaint to the next.
        CheckBoxCoupler23.Enabled = CheckBox_Add_Choir.Checked
        CheckBoxCoupler24.Enabled = CheckBox_Add_Choir.Checked

    End Sub

    Private Sub TextBoxFirstSample_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBoxLastSample_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBoxIncSample_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBoxPatternName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPatternName.TextChanged
        ' The handler writes the shared patternName back into the box, so anything typed is
        ' replaced by the loaded pattern name. Once the text equals patternName, setting it again
        ' raises no further TextChanged.
        TextBoxPatternName.Text = patternName
    End Sub

    Private Sub CheckBox_tremulant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The sender must be a CheckBox for this cast. A checked box links the rank to its
        ' manual's tremulant, and 0 is stored when the box is unchecked.
        If CType(sender, CheckBox).Checked Then
            stopRank(activeManual, activeRank).tremulantID = manual(activeManual).tremID
            LabelTremulant.Text = manual(activeManual).tremID.ToString
        Else
            stopRank(activeManual, activeRank).tremulantID = 0
            LabelTremulant.Text = ""
        End If

    End Sub


    Private Sub StopsButtons_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb02.MouseDown, cb03.MouseDown, cb04.MouseDown, cb05.MouseDown, cb06.MouseDown, _
        cb20.MouseDown, cb21.MouseDown, cb22.MouseDown, cb23.MouseDown, cb24.MouseDown, cb25.MouseDown, cb26.MouseDown, cb27.MouseDown, cb28.MouseDown, cb29.MouseDown, cb30.MouseDown, _
        cb31.MouseDown, cb32.MouseDown, cb33.MouseDown, cb34.MouseDown, cb35.MouseDown, cb36.MouseDown, cb37.MouseDown, cb38.MouseDown, cb39.MouseDown, cb40.MouseDown, _
        cb41.MouseDown, cb42.MouseDown, cb43.MouseDown, cb44.MouseDown, cb45.MouseDown, cb46.MouseDown, cb47.MouseDown, cb48.MouseDown, _
        cb01.MouseDown, cb07.MouseDown, cb08.MouseDown, cb09.MouseDown, cb10.MouseDown, cb11.MouseDown, cb12.MouseDown, cb13.MouseDown, cb14.MouseDown, cb15.MouseDown, cb16.MouseDown, cb17.MouseDown, cb18.MouseDown, cb19.MouseDown, _
        CB49.MouseDown, CB50.MouseDown, CB51.MouseDown, CB52.MouseDown, CB53.MouseDown, CB54.MouseDown, CB55.MouseDown, cb56.MouseDown, CB57.MouseDown, CB58.MouseDown, CB59.MouseDown, CB60.MouseDown, CB61.MouseDown, CB62.MouseDown, _
        CB63.MouseDown, CB64.MouseDown, CB65.MouseDown, CB66.MouseDown, CB67.MouseDown, CB68.MouseDown, CB69.MouseDown, CB70.MouseDown, CB71.MouseDown, CB72.MouseDown, CB73.MouseDown, CB74.MouseDown, CB75.MouseDown, CB76.MouseDown, _
        CB77.MouseDown, CB78.MouseDown, CB79.MouseDown, CB80.MouseDown, CB81.MouseDown, CB82.MouseDown, CB83.MouseDown, CB84.MouseDown, CB85.MouseDown, CB86.MouseDown, CB87.MouseDown, CB88.MouseDown, CB89.MouseDown, CB90.MouseDown


        ' The rank index comes from the last two characters of the button's name, so every button
        ' name must end in two digits. For example, "cb07" gives Val("07") - 1 = 6 and "CB90"
        ' gives 89. Because sender is typed Object, .name and .backcolor are resolved late, at run
        ' time.
        Dim idxRank As Double = Val(Strings.Right(sender.name, 2)) - 1  ' this is the active rank button


        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' The count goes up only when the button changes to orange, so left-clicking a button
            ' that is already lit does not count it twice.
            If CType(sender.backcolor, Color) <> Color.Orange Then
                totalStopsCount += 1 ' Nb total de reperes 
            End If

            sender.backcolor = Color.Orange ' If left button we illuminate the stop button

            ' If registred we change variables 
            stopRank(activeManual, idxRank).boxChecked = True ' pour les elmts du panel parametres 

            ' Playback
            If soundOn Then
                ' The index is passed to play_pipe explicitly because activeRank is updated only
                ' after playback starts.
                play_pipe(activeManual, idxRank)
            End If
            activeRank = idxRank

        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' The count goes down only when an orange button is cleared. Right-clicking a green
            ' button leaves the count as it is.
            If CType(sender.backcolor, Color) = Color.Orange Then
                totalStopsCount -= 1 ' Nb total de reperes
            End If

            sender.backcolor = Color.LightGreen

            ' If registred we change variables 
            stopRank(activeManual, idxRank).boxChecked = False ' pour les elmts du panel parametres 
            activeRank = idxRank
        End If

        ' These lines run for every mouse button, but only left and right clicks change the state.
        ' For a middle click they simply refresh the display with the unchanged activeRank.
        TextBoxNbTotalStops.Text = CStr(totalStopsCount)
        enclose_active_stops()            ' Affichage du swell

        ' The current reverb track bar value is copied into the active rank on every click. A
        ' newly selected rank therefore takes the value the bar showed for the previous rank.
        stopRank(activeManual, activeRank).reverbTail = TrackBarReverb.Value


        ' Actualiser le panel
        '--------------------
        PanelParamStop_Paint(Nothing, Nothing) ' on actualise le panel d'edition des parametres
        ' The Paint handlers are called directly instead of invalidating the panels, so both
        ' panels show the newly active rank before this handler returns.
        PanelSamples_Paint(Nothing, Nothing)   ' et le panel d'edition des fichiers


    End Sub

    Private Sub StopButtons_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb02.MouseUp, cb03.MouseUp, cb04.MouseUp, cb05.MouseUp, cb06.MouseUp, _
        cb20.MouseUp, cb21.MouseUp, cb22.MouseUp, cb23.MouseUp, cb24.MouseUp, cb25.MouseUp, cb26.MouseUp, cb27.MouseUp, cb28.MouseUp, cb29.MouseUp, _
         cb30.MouseUp, cb31.MouseUp, cb32.MouseUp, cb33.MouseUp, cb34.MouseUp, cb35.MouseUp, cb36.MouseUp, cb37.MouseUp, cb38.MouseUp, cb39.MouseUp, _
         cb40.MouseUp, cb41.MouseUp, cb42.MouseUp, cb43.MouseUp, cb44.MouseUp, cb45.MouseUp, cb46.MouseUp, cb47.MouseUp, cb48.MouseUp, _
        cb01.MouseUp, cb07.MouseUp, cb08.MouseUp, cb09.MouseUp, cb10.MouseUp, cb11.MouseUp, cb12.MouseUp, cb13.MouseUp, cb14.MouseUp, cb15.MouseUp, cb16.MouseUp, cb17.MouseUp, cb18.MouseUp, cb19.MouseUp, _
        CB49.MouseUp, CB50.MouseUp, CB51.MouseUp, CB52.MouseUp, CB53.MouseUp, CB54.MouseUp, CB55.MouseUp, cb56.MouseUp, CB57.MouseUp, CB58.MouseUp, CB59.MouseUp, CB60.MouseUp, CB61.MouseUp, CB62.MouseUp, _
        CB63.MouseUp, CB64.MouseUp, CB65.MouseUp, CB66.MouseUp, CB67.MouseUp, CB68.MouseUp, CB69.MouseUp, CB70.MouseUp, CB71.MouseUp, CB72.MouseUp, CB73.MouseUp, CB74.MouseUp, CB75.MouseUp, CB76.MouseUp, _
        CB77.MouseUp, CB78.MouseUp, CB79.MouseUp, CB80.MouseUp, CB81.MouseUp, CB82.MouseUp, CB83.MouseUp, CB84.MouseUp, CB85.MouseUp, CB86.MouseUp, CB87.MouseUp, CB88.MouseUp, CB89.MouseUp, CB90.MouseUp

        If soundOn Then
            ' Audio.Play starts the preview in the background, so releasing any stop button cuts
            ' off whatever sound is playing, not only the one this button started.
            My.Computer.Audio.Stop()
        End If

    End Sub

    Private Sub TrackBarTremulantDepth_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTremulantDepth.Scroll

        LabelTremDepth.Text = "Trem. Depth " & TrackBarTremulantDepth.Value
        ' This writes back to the same array element that PanelParamStop_Paint reads, so the
        ' slider and the stored depth stay in step for the active rank.
        stopTremulantAmp(activeManual, activeRank) = TrackBarTremulantDepth.Value

    End Sub


    ' ==============================================
    ' Jouer les sons
    ' ==============================================

    Public Sub play_pipe(ByVal manual As Object, ByVal idxrank As Object)


        ' The handler finds the first WAV that exists in the rank's sample folder from a fixed
        ' list of note files and plays it. The shared soundFile is cleared first, so if no file is
        ' found nothing plays.
        Dim folder As Object
        Dim file As Object
        soundFile = ""

        ' The folder name is first tried with the sample set padded to six digits. For example, a
        ' sampleSet of "1154" gives prefSampleSetFolder\001154\<rankFolder>\.
        folder = prefSampleSetFolder & "\" & _
            Format(Val(Rank(idxrank).sampleSet), "000000") & "\" & _
            Rank(idxrank).rankFolder & "\"          ' Dossier par defaut pour recuperer wav

        If Not My.Computer.FileSystem.DirectoryExists(folder) Then
            ' If the padded folder does not exist, the unpadded number is used, for example
            ' "...\1154\<rankFolder>\". This second folder is not checked before the file search.
            folder = prefSampleSetFolder & "\" & _
           Val(Rank(idxrank).sampleSet) & "\" & _
           Rank(idxrank).rankFolder & "\"          ' Dossier par defaut pour recuperer wav

        End If


        ' Files are tried in this order: 048-c up to 053-F, then 060-c up to 063-d#. The first one
        ' that exists becomes soundFile and the rest are skipped.
        file = folder & "048-c.wav"

        ' Essaye de trouver les diffrents fichiers. S'il y en a on le selectionne et hop
        If My.Computer.FileSystem.FileExists(file) Then
            soundFile = file
        Else
            file = folder & "049-c#.wav"
            If My.Computer.FileSystem.FileExists(file) Then
                soundFile = file

            Else
                file = folder & "050-d.wav"
                If My.Computer.FileSystem.FileExists(file) Then

                    soundFile = file
                Else
                    file = folder & "051-d#.wav"
                    If My.Computer.FileSystem.FileExists(file) Then
                        soundFile = file
                    Else
                        file = folder & "052-e.wav"
                        If My.Computer.FileSystem.FileExists(file) Then
                            soundFile = file
                        Else
                            file = folder & "053-F.wav"
                            If My.Computer.FileSystem.FileExists(file) Then
                                soundFile = file

                            Else
                                file = folder & "060-c.wav"
                                If My.Computer.FileSystem.FileExists(file) Then
                                    soundFile = file
                                Else
                                    file = folder & "061-c#.wav"
                                    If My.Computer.FileSystem.FileExists(file) Then
                                        soundFile = file
                                    Else
                                        file = folder & "062-d.wav"
                                        If My.Computer.FileSystem.FileExists(file) Then
                                            soundFile = file
                                        Else
                                            file = folder & "063-d#.wav"
                                            If My.Computer.FileSystem.FileExists(file) Then
                                                soundFile = file

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End If


        If Not soundFile = "" Then
            ' Audio.Play with a file path plays the WAV asynchronously, so this method returns at
            ' once and StopButtons_MouseUp can stop the sound.
            My.Computer.Audio.Play(soundFile)
        End If

    End Sub

    Private Sub PictureBoxBkGrnd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBkGrnd1.Click

        ' Each of the six thumbnail handlers follows the same pattern: it records the style
        ' number, marks its own picture box as selected, and sets the image that will be required
        ' for the background.
        bkGroundStyle = 1

        ' The chosen thumbnail is drawn flat and all the others get the 3D border, so exactly one
        ' thumbnail looks different.
        PictureBoxBkGrnd1.BorderStyle = BorderStyle.None
        PictureBoxBkGrnd2.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd3.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd4.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd5.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd6.BorderStyle = BorderStyle.Fixed3D

        ' Default (always in registration version)
        customImage.required = "000001"
        customImage.folder = "HauptwerkStandardImages/"
        customImage.name = "SeamlessBackgrounds-WoodPanelling-HorizontalGrain-001.png"
        ' backImgObj records which thumbnail is currently selected. PictureBoxBkGrnd6_Click reads
        ' it to decide whether to overwrite customImage.name.
        backImgObj = PictureBoxBkGrnd1

    End Sub

    Private Sub PictureBoxBkGrnd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBkGrnd2.Click

        bkGroundStyle = 2

        PictureBoxBkGrnd2.BorderStyle = BorderStyle.None
        PictureBoxBkGrnd1.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd3.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd4.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd5.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd6.BorderStyle = BorderStyle.Fixed3D

        ' Default (always in registration version)
        customImage.required = "000001"
        customImage.folder = "HauptwerkStandardImages/"
        customImage.name = "SeamlessBackgrounds-WoodPanelling-HorizontalGrain-006.png"
        backImgObj = PictureBoxBkGrnd2


    End Sub

    Private Sub PictureBoxBkGrnd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBkGrnd3.Click

        bkGroundStyle = 3

        PictureBoxBkGrnd3.BorderStyle = BorderStyle.None
        PictureBoxBkGrnd1.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd2.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd4.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd5.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd6.BorderStyle = BorderStyle.Fixed3D

        ' Default
        customImage.required = "000001"
        customImage.folder = "HauptwerkStandardImages/"
        customImage.name = "SeamlessBackgrounds-WoodPanelling-HorizontalGrain-011.png"
        backImgObj = PictureBoxBkGrnd3

    End Sub

    Private Sub PictureBoxBkGrnd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBkGrnd4.Click

        bkGroundStyle = 4

        PictureBoxBkGrnd4.BorderStyle = BorderStyle.None
        PictureBoxBkGrnd1.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd2.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd3.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd5.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd6.BorderStyle = BorderStyle.Fixed3D


        ' DefautlNb 1 (always in registration version)
        customImage.required = "000001"
        customImage.folder = "HauptwerkStandardImages/"
        customImage.name = "SeamlessBackgrounds-WoodPanelling-HorizontalGrain-015.png"
        backImgObj = PictureBoxBkGrnd4

    End Sub

    Private Sub PictureBoxBkGrnd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBkGrnd5.Click

        bkGroundStyle = 5

        PictureBoxBkGrnd5.BorderStyle = BorderStyle.None
        PictureBoxBkGrnd1.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd2.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd3.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd4.BorderStyle = BorderStyle.Fixed3D

        PictureBoxBkGrnd6.BorderStyle = BorderStyle.Fixed3D

        ' DefautlNb 1 (always in registration version)
        customImage.required = "000001"
        customImage.folder = "HauptwerkStandardImages/"
        customImage.name = "SeamlessBlackMetalPanel01.png"
        backImgObj = PictureBoxBkGrnd5

    End Sub

    Private Sub PictureBoxBkGrnd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxBkGrnd6.Click

        bkGroundStyle = 6

        PictureBoxBkGrnd6.BorderStyle = BorderStyle.None
        PictureBoxBkGrnd1.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd2.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd3.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd4.BorderStyle = BorderStyle.Fixed3D
        PictureBoxBkGrnd5.BorderStyle = BorderStyle.Fixed3D

        ' Background 6 is the only one that requires package "001154" and uses the
        ' background_Images folder. The other five share "000001" and HauptwerkStandardImages/.
        customImage.required = "001154"
        customImage.folder = "background_Images/"

        ' Coming from backgrounds 1 to 5, their file name is swapped for this background's picture;
        ' a name already set for background 6 is kept.
        If backImgObj IsNot PictureBoxBkGrnd6 Then
            customImage.name = "Orgue St-Louis Invalides 1016-680.jpg"
        End If

        backImgObj = PictureBoxBkGrnd6

    End Sub

    '---------------- FILE Menu -------------------
    '----------------------------------------------

    Private Sub Open_Personal_Template(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenPersonalTemplate.Click

        Dim fileName As String

        fileName = System.String.Empty
        OpenFileDialog1.FileName = fileName
        ' The dialog opens in the "pat files" folder under the application directory and lists
        ' only .PAT files.
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\pat files"
        OpenFileDialog1.DefaultExt = "PAT"
        OpenFileDialog1.Filter = "Sample Set Pattern (*.PAT)|*.PAT"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The organ is reset only once a pattern is chosen, so cancelling keeps it.
            init_All_New()
            fileName = OpenFileDialog1.FileName
            ' SafeFileName has no path; open_a_pattern is given the full path of the chosen file.
            patternName = OpenFileDialog1.SafeFileName
            iniFile = fileName
        Else
            Exit Sub
        End If

        TextBoxPatternName.Text = patternName
        open_a_pattern(fileName)

        ' This runs after the pattern has been loaded, so in the unregistered build it overrides
        ' any value the loading steps left in allowCustomSamplesetODF.
        If registred = False Then allowCustomSamplesetODF = False 'In free version NO save to another organ than the default one


    End Sub

    Private Sub Open_Default_Template(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenDefaultTemplate.Click

        ' Unlike the personal-template handler, this one resets the organ before anything else,
        ' because there is no dialog to cancel.
        init_All_New()

        iniFile = Application.StartupPath & "\pat files\fenverex.pat"
        patternName = "FENVEREX 2013.pat"
        TextBoxPatternName.Text = patternName
        ' open_a_pattern rebuilds iniFile from the name it is given. Here that name is
        ' patternName, so the file read is <startup>\pat files\FENVEREX 2013.pat.
        open_a_pattern(patternName)

    End Sub

    Private Sub OpenFenverexExtendedTemplate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenFenverexExtendedTemplate.Click

        init_All_New()

        iniFile = Application.StartupPath & "\pat files\fenverex_extended.pat"
        patternName = "FENVEREX_Extended.pat"
        TextBoxPatternName.Text = patternName

        ' As above, the path that is read is built from patternName, "FENVEREX_Extended.pat",
        ' inside the pat files folder.
        open_a_pattern(patternName)

    End Sub
    Private Sub Menu_OpenStAnneMoseleyTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenStAnneMoseleyTemplate.Click
        init_All_New()

        iniFile = Application.StartupPath & "\pat files\STE-ANNE.pat"
        patternName = "STE-ANNE.pat"
        TextBoxPatternName.Text = patternName

        ' Here patternName matches the file name set in iniFile, so the rebuilt path points to the
        ' same STE-ANNE.pat.
        open_a_pattern(patternName)
    End Sub

    Private Sub Menu_Reset_All(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuResetAll.Click
        ' This clears the organ and runs init_remaining without loading any pattern, so the menus
        ' that open_a_pattern enables are not touched here.
        init_All_New()
        init_remaining()

    End Sub
    ''' <summary>
    ''' The End statement stops the process immediately. The form's FormClosing and FormClosed
    ''' events are not raised.
    ''' </summary>
    Private Sub Quit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuQuit.Click
        End
    End Sub

    Private Sub open_a_pattern(ByVal patName)
        ' A bare pattern name is looked up in the pat files folder, replacing any path the caller
        ' set before; a full path is kept as it is.
        iniFile = System.IO.Path.Combine(Application.StartupPath & "\pat files", patName)

        ' Load all datas
        '----------------
        Load_Required_Infos()
        ' The loaders run one after another using the iniFile set just above, starting with the
        ' required packages and ending with init_remaining.
        Load_Ranks_Infos_from_PAT_file()
        init_rank_textes()
        init_stops_Infos()
        init_enclosures()
        init_remaining()

        ' Toolstrip menus
        Menu_Load_Custom_Organ_Setting.Enabled = True
        ' The organ-setting, options, parameters and tools menus are enabled here, only after all
        ' the loaders have returned.
        Menu_Options.Enabled = True
        Menu_Parameters.Enabled = True
        Menu_Tools.Enabled = True

    End Sub


    Private Sub Load_Required_Infos()

        ' The method reads up to ten [requiredNN] sections of the pattern file into the package
        ' arrays and counts the packages that have a non-zero PackageID.
        Dim iSection As Object
        Dim Section As Object
        Dim key As Object
        Dim defVal As Object

        ' If the file does not exist, nothing is read and requiredCount keeps its previous value.
        If My.Computer.FileSystem.FileExists(iniFile) Then

            ' Read menu datas
            '-----------------
            requiredCount = 0
            ' Each section gets its own Try, so a bad section shows a message and the loop goes on
            ' to the next one.
            For iSection = 0 To 9
                Try


                    ' Section names are one-based and two-digit. For example, iSection 0 reads
                    ' [required01] and iSection 9 reads [required10].
                    Section = "required" & Format(iSection + 1, "00")
                    key = "PackageID"
                    defVal = 0
                    ' A missing PackageID returns the default 0, and the slot is then skipped. The
                    ' name and supplier arrays for that slot keep whatever values they held
                    ' before.
                    PackageID(iSection) = read_inifile.read_ini(iniFile, Section, key, defVal)

                    If PackageID(iSection) <> 0 Then
                        key = "name"
                        packageName(iSection) = read_inifile.read_ini(iniFile, Section, key, defVal)

                        key = "Shortname"
                        packageShortName(iSection) = read_inifile.read_ini(iniFile, Section, key, defVal)

                        key = "supplierID"
                        SupplierID(iSection) = read_inifile.read_ini(iniFile, Section, key, defVal)

                        key = "supplierName"
                        SupplierName(iSection) = read_inifile.read_ini(iniFile, Section, key, defVal)

                        key = "minimumVersion"
                        MinimumVersion(iSection) = read_inifile.read_ini(iniFile, Section, key, defVal)

                        ' requiredCount counts the packages found, not the slot they sit in. If
                        ' only required01 and required03 have IDs, the count is 2 and slot 1 is
                        ' left as it was.
                        requiredCount += 1

                    End If

                Catch
                    ' The error message is in French when the French flag is set and in English
                    ' otherwise.
                    If French Then
                        MsgBox("Votre fichier Pat comporte une erreur dans la section [Required]")
                    Else
                        MsgBox("There is an error in the section [Required] of your Pat file")
                    End If

                End Try

            Next iSection

        End If

    End Sub


End Class
