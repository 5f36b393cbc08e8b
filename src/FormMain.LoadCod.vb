' Loads a saved custom organ layout from a .COD file the user picks, and pushes its values into
' the form's shared arrays, fields and controls. The file is shown in RTBox, then read key by key
' through read_ini: console settings, background and drawstop styles, then the positions of stop,
' coupler and tremulant knobs, manuals, labels and swell boxes. Next the pattern named in the file
' is compared, upper-cased, with the loaded patternName. Only on a match does it read ranks, stops
' and couplers and repaint the panels. Otherwise it alerts and calls init_All_New and
' init_remaining, so the matching pattern must be loaded before this handler is used.
Imports System.Media
Imports VB = Microsoft.VisualBasic
Imports IO = System.IO
Imports System.Math
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Sub Load_CustomOrgan_Setting(sender As Object, e As System.EventArgs) Handles Menu_Load_Custom_Organ_Setting.Click
        ' The loop counters and read_ini arguments are Object, so they are late-bound: i.ToString
        ' and Format(i, "00") build key and section names from whatever numeric value the loops
        ' store.
        Dim i As Object
        Dim j As Object
        Dim section As Object
        Dim keyName As Object
        Dim defaultValue As Object
        Dim valueFromIni As Object
        Dim cod_File As String
        cod_File = String.Empty
        ' Plain text keeps LoadFile from trying to parse the .COD content as RTF.
        Dim RichTextBoxFileType As System.Windows.Forms.RichTextBoxStreamType = RichTextBoxStreamType.PlainText ' load plain text file
        Dim manualIsActived As String
        Dim nbr_of_divisionals As Integer

        ' The dialog opens in the "COD files" folder under the application's start-up path and
        ' offers only *.COD files.
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\COD files"
        OpenFileDialog1.DefaultExt = "COD"
        OpenFileDialog1.FileName = "Fenverex.cod"
        OpenFileDialog1.Filter = "Custom Organ Data (*.COD)|*.COD"
        ' Cancelling the dialog also takes the Else branch, so the message shows and the handler
        ' exits before any setting is touched.
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            cod_File = OpenFileDialog1.FileName
            ' RTBox only displays the file. The settings below are read by passing the path
            ' cod_File to read_ini, not from the box's text.
            RTBox.LoadFile(cod_File, RichTextBoxFileType)
        Else
            MsgBox("Fenverex cannot open this file")
            Exit Sub
        End If
        ' Both buttons are recoloured before any parsing, so they stay IndianRed even when the
        ' pattern check below fails.
        Button_Edit_ODF.BackColor = Color.IndianRed
        Button_Save_ODF.BackColor = Color.IndianRed

        '   GET CONSOLE PARAMETERS
        section = "CONSOLE"
        '
        ' load organ name
        '
        keyName = "name"
        ' If the CONSOLE section has no "name" key, the organ name box shows this default.
        defaultValue = "NoName"
        TextBoxOrganName.Text = read_ini(cod_File, section, keyName, defaultValue)
        '
        '   load number of active manuals and if the manual is activated
        '
        For j = 0 To nbr_of_manuals - 1

            ' The default key count is a character code: Asc(" ") gives 32 for the pedal and
            ' Asc("1") gives 49 for every other manual. A file without "key(j)" therefore yields
            ' 32 or 49 keys.
            If j = Pedal Then defaultValue = Asc(" ") Else defaultValue = Asc("1")
            ' j is concatenated straight into the key name, so manual 2 reads "key(2)".
            keyName = "key(" & j & ")"
            manual(j).numberOfKeys = read_ini(cod_File, section, keyName, defaultValue)
            ' The activation key is built from the manual's name field, so manual(j).name must
            ' already be set before loading.
            keyName = manual(j).name & "_Actived"
            defaultValue = "N"
            ' Anything other than "y" or "Y", including a missing key (default "N"), leaves the
            ' manual deactivated.
            manualIsActived = read_ini(cod_File, section, keyName, defaultValue).ToString
            If manualIsActived.ToUpper = "Y" Then
                manual(j).is_Actived = True
            Else
                manual(j).is_Actived = False
            End If
            '
            '   get divisionals
            '
            keyName = manual(j).name & "_Divisionals"
            defaultValue = "10"
            ' The string result is converted implicitly to Integer, e.g. the default "10" becomes
            ' 10. A non-numeric value would fail this conversion.
            nbr_of_divisionals = read_ini(cod_File, section, keyName, defaultValue).ToString
            ' Each manual index is matched against the constants Pedal, Great, Swell, Positive and
            ' choir. An index that matches none of them reads its divisionals but updates no
            ' NumericUpDown.
            If j = Pedal Then NumericPedal.Value = nbr_of_divisionals
            If j = Great Then NumericGreat.Value = nbr_of_divisionals
            If j = Swell Then NumericSwell.Value = nbr_of_divisionals
            If j = Positive Then NumericPositive.Value = nbr_of_divisionals
            If j = choir Then NumericChoir.Value = nbr_of_divisionals
        Next
        '
        '   GET SCREEN PARAMETERS
        '
        '
        keyName = "screenH"
        ' Screen values are still read from the CONSOLE section set above; the default height is
        ' 680.
        defaultValue = 680
        screenH = read_ini(cod_File, section, keyName, defaultValue)
        NumericScreenH.Value = screenH
        '
        keyName = "screenW"
        defaultValue = 1016
        screenW = read_ini(cod_File, section, keyName, defaultValue)
        NumericScreenw.Value = screenW
        ' Only a width different from the default 1016 ticks the lock box. A width of 1016 leaves
        ' the checkbox as it was rather than clearing it.
        If screenW <> 1016 Then CheckBoxLockScreenSize.Checked = True
        '
        keyName = "bkgroundImg"
        defaultValue = 1
        ' Styles 2 to 6 call their own picture-box click handler. Every other value, including a
        ' missing key (default 1) or an unknown number, falls to style 1.
        bkGroundStyle = read_ini(cod_File, section, keyName, defaultValue).ToString
        Select Case bkGroundStyle
            Case 2
                PictureBoxBkGrnd2_Click(Nothing, Nothing)
            Case 3
                PictureBoxBkGrnd3_Click(Nothing, Nothing)
            Case 4
                PictureBoxBkGrnd4_Click(Nothing, Nothing)
            Case 5
                PictureBoxBkGrnd5_Click(Nothing, Nothing)
            Case 6
                PictureBoxBkGrnd6_Click(Nothing, Nothing)
            Case Else
                PictureBoxBkGrnd1_Click(Nothing, Nothing)
        End Select
        ' For style 6 the PictureBoxBkGrnd6 handler has already run in the Select above. The
        ' custom image is then loaded over it.
        If bkGroundStyle = 6 Then
            ' read the custom image
            keyName = "imagePackage"
            defaultValue = "001154"
            ' The empty defaultValue set for imageFolder is also reused for imageFile and
            ' imageName, so any missing key gives an empty string.
            customImage.required = read_ini(cod_File, section, keyName, defaultValue).ToString
            keyName = "imageFolder"
            defaultValue = ""
            customImage.folder = read_ini(cod_File, section, keyName, defaultValue).ToString
            keyName = "imageFile"
            customImage.file = read_ini(cod_File, section, keyName, defaultValue).ToString
            keyName = "imageName"
            customImage.name = read_ini(cod_File, section, keyName, defaultValue).ToString
            Try
                ' Bitmap.FromFile throws when the file is missing or is not a readable image,
                ' including an empty path. The Catch then reports it and falls back to style 1 by
                ' setting bkGroundStyle and calling the style-1 handler.
                PictureBoxBkGrnd6.Image = Bitmap.FromFile(customImage.file)
                backImgObj = PictureBoxBkGrnd6
            Catch
                MsgBox("Fenverex does not find your image " & customImage.name & vbCrLf & "in the folder " & customImage.folder)
                bkGroundStyle = 1
                PictureBoxBkGrnd1_Click(Nothing, Nothing)
            End Try
        End If

        '
        '   GET KNOBS PARAMETERS
        '
        '
        keyName = "drawstopStyle"
        defaultValue = 0
        ' Values 0 to 10 each apply one drawstop style through its handler. Any other value
        ' matches no Case, so no style handler is called.
        knobSelectedStyle = read_ini(cod_File, section, keyName, defaultValue)
        Select Case knobSelectedStyle
            Case 0
                WhiteSmall(Nothing, Nothing)
            Case 1
                WhiteLarge(Nothing, Nothing)
            Case 2
                WoodSmall(Nothing, Nothing)
            Case 3
                WoodLarge(Nothing, Nothing)
            Case 4
                RectangleWhite(Nothing, Nothing)
            Case 5
                RectangleWood(Nothing, Nothing)
            Case 6
                WhiteVeryLarge(Nothing, Nothing)
            Case 7
                WoodVeryLarge(Nothing, Nothing)
            Case 8
                WhiteTab(Nothing, Nothing)
            Case 9
                RedTab(Nothing, Nothing)
            Case 10
                YellowTab(Nothing, Nothing)
        End Select

        '   read the location of the knobs
        '
        section = "STOPKNOBS"
        For i = 0 To nbr_Of_Ranks - 1
            ' defaultValue is reset to 0 on each pass because the style read at the end of the
            ' previous pass left it at 2.
            defaultValue = 0
            ' x
            keyName = "SK_X" & i.ToString
            ' Val parses the leading number of the text and gives 0 for an empty string, e.g.
            ' "120px" becomes 120. The y coordinate is not passed through Val, so it depends on
            ' the implicit conversion of what read_ini returns.
            stopKnob(i).x = Val(read_ini(cod_File, section, keyName, defaultValue))
            stopKnob(i).forcedX = stopKnob(i).x
            'y
            keyName = "SK_Y" & i.ToString
            stopKnob(i).y = read_ini(cod_File, section, keyName, defaultValue)
            stopKnob(i).forcedY = stopKnob(i).y
            ' controlStyleID
            keyName = "SK_Style" & i.ToString
            ' Only the style key defaults to 2; missing coordinates default to 0.
            defaultValue = 2
            stopKnob(i).controlStyleID = read_ini(cod_File, section, keyName, defaultValue)
        Next

        section = "COUPLERKNOBS"
        ' One entry per coupler, from 0 to nbr_of_couplers - 1, using the CK_ prefix.
        For i = 0 To nbr_of_couplers - 1
            defaultValue = 0
            ' x
            keyName = "CK_X" & i.ToString
            coupler(i).x = Val(read_ini(cod_File, section, keyName, defaultValue))
            coupler(i).forcedX = coupler(i).x
            'y
            keyName = "CK_Y" & i.ToString
            coupler(i).y = read_ini(cod_File, section, keyName, defaultValue)
            coupler(i).forcedY = coupler(i).y
            ' controlStyleID
            defaultValue = 2
            keyName = "CK_Style" & i.ToString
            coupler(i).controlStyleID = read_ini(cod_File, section, keyName, defaultValue)
        Next
        ' Tremulants
        section = "TREMKNOBS"
        ' One tremulant per manual, so this loop uses nbr_of_manuals rather than a tremulant
        ' count.
        For i = 0 To nbr_of_manuals - 1
            defaultValue = 0
            ' x
            keyName = "TK_X" & i.ToString
            tremulant(i).x = Val(read_ini(cod_File, section, keyName, defaultValue))
            tremulant(i).forcedX = tremulant(i).x
            'y
            keyName = "TK_Y" & i.ToString
            tremulant(i).y = read_ini(cod_File, section, keyName, defaultValue)
            tremulant(i).forcedY = tremulant(i).y
            ' controlStyleID
            defaultValue = 2
            keyName = "TK_Style" & i.ToString
            tremulant(i).controlStyleID = read_ini(cod_File, section, keyName, defaultValue)
        Next
        '
        ' read the prefered location of manuals
        '
        section = "MANUALSPOS"
        ' Unlike the knobs, the manual style also defaults to 0, because defaultValue stays 0 for
        ' all three keys.
        For i = 0 To nbr_of_manuals - 1
            defaultValue = 0
            keyName = "Man_X" & i.ToString
            manual(i).x = Val(read_ini(cod_File, section, keyName, defaultValue))
            manual(i).forcedX = manual(i).x

            keyName = "Man_Y" & i.ToString
            manual(i).y = read_ini(cod_File, section, keyName, defaultValue)
            manual(i).forcedY = manual(i).y

            keyName = "Man_Style" & i.ToString
            manual(i).controlStyleID = read_ini(cod_File, section, keyName, defaultValue)
        Next
        '
        ' read the prefered location of the labels of the manuals
        '
        section = "LABELSPOS"
        ' Label positions are kept in manual(i) next to the manual's own position, with their own
        ' forced copies and style ID.
        For i = 0 To nbr_of_manuals - 1
            defaultValue = 0
            keyName = "Lab_X" & i.ToString
            manual(i).labelPosX = Val(read_ini(cod_File, section, keyName, defaultValue))
            manual(i).labelForcedX = manual(i).labelPosX

            keyName = "Lab_Y" & i.ToString
            manual(i).labelPosY = read_ini(cod_File, section, keyName, defaultValue)
            manual(i).labelForcedY = manual(i).labelPosY

            keyName = "Lab_Style" & i.ToString
            manual(i).labelControlStyleID = read_ini(cod_File, section, keyName, defaultValue)

        Next
        '
        ' read the prefered location of the swell box
        '
        section = "SWELLBOXPOS"
        For i = 0 To nbr_of_manuals - 1
            defaultValue = 0
            keyName = "Swe_X" & i.ToString
            manual(i).swellBoxX = Val(read_ini(cod_File, section, keyName, defaultValue))
            manual(i).swellBoxForcedX = manual(i).swellBoxX
            ' A positive X or Y marks the manual as needing a swell box. need_SwellBox is only
            ' ever set True here, never cleared, so a True value already held for that manual
            ' stays True when both coordinates are 0.
            If manual(i).swellBoxForcedX > 0 Then
                manual(i).need_SwellBox = True
            End If
            keyName = "Swe_Y" & i.ToString
            manual(i).swellBoxY = read_ini(cod_File, section, keyName, defaultValue)
            manual(i).swellBoxForcedY = manual(i).swellBoxY
            If manual(i).swellBoxForcedY > 0 Then
                manual(i).need_SwellBox = True
            End If
            keyName = "Swe_Style" & i.ToString
            manual(i).swellboxControlStyleID = read_ini(cod_File, section, keyName, defaultValue)
        Next
        '
        '   Check if the required pattern is the loaded one
        '
        section = "PATTERN"
        keyName = "RequiredPattern"
        ' A missing key leaves this sentence as the required pattern, which then fails the
        ' comparison unless a pattern carries that exact name.
        defaultValue = "error, the name of the pattern is missing"
        requiredPattern = read_ini(cod_File, section, keyName, defaultValue)
        requiredPattern = requiredPattern.ToUpper
        ' Both sides are upper-cased, so "Baroque" and "BAROQUE" match.
        If requiredPattern <> patternName.ToUpper Then
            ' The French flag selects the language of the alert.
            If French = True Then
                MsgBox("ALERTE ! Pour construire cet orgue vous devez charger d'abord le fichier Pat suivant  :" & vbCrLf & requiredPattern)
            Else
                MsgBox("ALERT ! To build this organ you needs to load first the following pattern  :" & vbCrLf & requiredPattern)
            End If

            ' On a mismatch the form is reinitialised, and the rank, stop and coupler sections of
            ' the file are not read at all.
            init_All_New()
            init_remaining()
        Else
            '
            '
            ' read the samplesets
            '
            For i = 0 To nbr_Of_Ranks - 1
                ' Format pads the index to two digits, so rank 3 reads section "RANK_03".
                section = "RANK_" & Format(i, "00")
                keyName = "sampleSet"
                defaultValue = ""
                Rank(i).sampleSet = read_ini(cod_File, section, keyName, defaultValue)
                keyName = "sampleFolder"
                defaultValue = ""
                Rank(i).rankFolder = read_ini(cod_File, section, keyName, defaultValue)
                keyName = "rankNumber"
                defaultValue = ""
                Rank(i).rankNumber = read_ini(cod_File, section, keyName, defaultValue)
                keyName = "rankName"
                defaultValue = ""
                Rank(i).rankName = read_ini(cod_File, section, keyName, defaultValue)
                keyName = "releaseFolder"
                defaultValue = ""
                Rank(i).NormalReleaseFolder = read_ini(cod_File, section, keyName, defaultValue)
                ' Each release kind is flagged with the string "Y" when its folder is non-empty.
                ' An empty folder does not write "N", so an earlier "Y" on that rank is kept.
                If Rank(i).NormalReleaseFolder <> "" Then Rank(i).withSeparateNormalRelease = "Y"

                keyName = "mediumReleaseFolder"
                Rank(i).mediumReleaseFolder = read_ini(cod_File, section, keyName, defaultValue)
                If Rank(i).mediumReleaseFolder <> "" Then
                    Rank(i).withSeparateMediumRelease = "Y"
                    keyName = "mediumDuration"
                    ' A duration is read only when its release folder is given. It is read with
                    ' defaultValue still "", so a missing duration key yields an empty value.
                    Rank(i).mediumDuration = read_ini(cod_File, section, keyName, defaultValue)
                End If

                keyName = "shortReleaseFolder"
                Rank(i).shortReleaseFolder = read_ini(cod_File, section, keyName, defaultValue)
                If Rank(i).shortReleaseFolder <> "" Then
                    Rank(i).withSeparateShortRelease = "Y"
                    keyName = "shortDuration"
                    Rank(i).shortDuration = read_ini(cod_File, section, keyName, defaultValue)
                End If
            Next
            ' load the stops
            totalStopsCount = 0
            ' totalStopsCount was reset just above and counts every checked stop across all
            ' manuals. Has_Stops is reset per manual and set again by any checked stop on it.
            For j = 0 To nbr_of_manuals - 1
                manual(j).Has_Stops = False
                ' The inner loop runs to nbr_Of_Ranks inclusive, one index past the rank loop
                ' above. That is the same index later assigned to activeRank.
                For i = 0 To nbr_Of_Ranks
                    ' The section name is the manual digit followed by the two-digit rank, e.g.
                    ' manual 1 and rank 7 give "STOP_107".
                    section = "STOP_" & Format(j, "0") & Format(i, "00")
                    keyName = "checked"
                    defaultValue = "N"
                    valueFromIni = read_ini(cod_File, section, keyName, defaultValue).ToString.ToUpper
                    If valueFromIni = "Y" Then
                        stopRank(j, i).boxChecked = True
                        manual(j).Has_Stops = True
                        totalStopsCount += 1
                    Else
                        stopRank(j, i).boxChecked = False
                    End If
                    keyName = "isStereo"
                    ' isStereo reuses the default "N" from "checked". Unlike "checked", its value
                    ' is not upper-cased before it is compared with "Y".
                    valueFromIni = read_ini(cod_File, section, keyName, defaultValue)
                    If valueFromIni = "Y" Then
                        stopRank(j, i).isStereo = True
                    Else
                        stopRank(j, i).isStereo = False
                    End If
                    keyName = "pipesLayout"
                    defaultValue = 1
                    stopRank(j, i).pipesLayout = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "displayedname"
                    ' A stop with no "displayedname" takes the rankName just read for rank i, so
                    ' the rank loop must run before this one.
                    defaultValue = Rank(i).rankName
                    stopRank(j, i).displayedName = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "volume36"
                    defaultValue = 0
                    stopRank(j, i).volume36 = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "volume96"
                    defaultValue = 0
                    stopRank(j, i).volume96 = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "pitch36"
                    defaultValue = 0
                    stopRank(j, i).pitch36 = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "pitch96"
                    defaultValue = 0
                    stopRank(j, i).pitch96 = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "transpo"
                    defaultValue = 0
                    stopRank(j, i).transpo = read_ini(cod_File, section, keyName, defaultValue)
                    keyName = "enclosure"
                    defaultValue = ""
                    ' Val turns an empty or missing enclosure into 0. The following numeric keys
                    ' go through Val in the same way.
                    stopRank(j, i).enclosure = Val(read_ini(cod_File, section, keyName, defaultValue))
                    keyName = "swellBoxModel"
                    defaultValue = 0
                    stopRank(j, i).swellBoxModel = Val(read_ini(cod_File, section, keyName, defaultValue))
                    keyName = "tremulant"
                    defaultValue = 0
                    stopRank(j, i).tremulantID = Val(read_ini(cod_File, section, keyName, defaultValue))
                    keyName = "tremulantAmp"
                    defaultValue = 0
                    ' The tremulant amplitude goes into the separate two-dimensional
                    ' stopTremulantAmp array, indexed like stopRank, not into a stopRank field.
                    stopTremulantAmp(j, i) = Val(read_ini(cod_File, section, keyName, defaultValue))
                    keyName = "tremulantModel"
                    defaultValue = 0
                    stopRank(j, i).tremulantModel = Val(read_ini(cod_File, section, keyName, defaultValue))
                    keyName = "reverbTail"
                    ' The default reverb tail is the current value of manualBasicCode, and Val
                    ' converts whichever value comes back to a number.
                    defaultValue = manualBasicCode
                    stopRank(j, i).reverbTail = Val(read_ini(cod_File, section, keyName, defaultValue))
                Next
            Next
            '
            '
            ' load the couplers
            PanelConsole_Paint(Nothing, Nothing)
            PanelSamples_Paint(Nothing, Nothing)
            section = "COUPLERS"
            defaultValue = "N"
            keyName = "c01"
            ' Keys c01 to c38 map one to one onto CheckBoxCoupler01 to 38. A box is only ever
            ' checked here, so a coupler already checked stays checked when the file says "N".
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler01.Checked = True
            keyName = "c02"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler02.Checked = True
            keyName = "c03"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler03.Checked = True
            keyName = "c04"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler04.Checked = True
            keyName = "c05"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler05.Checked = True
            keyName = "c06"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler06.Checked = True
            keyName = "c07"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler07.Checked = True
            keyName = "c08"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler08.Checked = True
            keyName = "c09"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler09.Checked = True
            keyName = "c10"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler10.Checked = True
            keyName = "c11"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler11.Checked = True
            keyName = "c12"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler12.Checked = True
            keyName = "c13"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler13.Checked = True
            keyName = "c14"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler14.Checked = True
            keyName = "c15"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler15.Checked = True
            keyName = "c16"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler16.Checked = True
            keyName = "c17"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler17.Checked = True
            keyName = "c18"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler18.Checked = True
            keyName = "c19"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler19.Checked = True
            keyName = "c20"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler20.Checked = True
            keyName = "c21"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler21.Checked = True
            keyName = "c22"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler22.Checked = True
            keyName = "c23"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler23.Checked = True
            keyName = "c24"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler24.Checked = True
            keyName = "c25"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler25.Checked = True
            keyName = "c26"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler26.Checked = True
            keyName = "c27"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler27.Checked = True
            keyName = "c28"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler28.Checked = True
            keyName = "c29"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler29.Checked = True
            keyName = "c30"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler30.Checked = True
            keyName = "c31"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler31.Checked = True
            keyName = "c32"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler32.Checked = True
            keyName = "c33"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler33.Checked = True
            keyName = "c34"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler34.Checked = True
            keyName = "c35"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler35.Checked = True
            keyName = "c36"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler36.Checked = True
            keyName = "c37"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler37.Checked = True
            keyName = "c38"
            If read_ini(cod_File, section, keyName, defaultValue).toupper = "Y" Then CheckBoxCoupler38.Checked = True

            ' After loading, the Great manual is made active and its radio button checked.
            ' activeRank is set to the extra index nbr_Of_Ranks that the stop loop also covers.
            activeManual = Great
            RadioButtonGreat.Checked = True
            activeRank = nbr_Of_Ranks
            '
            PanelConsole_Paint(Nothing, Nothing)
            PanelSamples_Paint(Nothing, Nothing)
            PanelRank_Paint(Nothing, Nothing)
            PanelParamStop_Paint(Nothing, Nothing)
            ' Compared in upper case, as the pattern check above.
            If requiredPattern <> patternName.ToUpper Then
                FormODF.RTB.Text = "Please, load the right pattern (" & requiredPattern & ") and try again.".ToUpper
            Else
                ' This instruction text is written to FormODF's RTB, upper-cased.
                FormODF.RTB.Text = "Please, check your organ (authorised manuals, number of notes, enclosures ...) then press ""CREATE CUSTOM ORGAN""".ToUpper
            End If
            ' The stop total is shown through an implicit Integer-to-String conversion.
            TextBoxNbTotalStops.Text = totalStopsCount
            ' The Save COD button is revealed only on this branch, where the pattern matched and
            ' the whole file was read.
            ButtonSaveCOD.Visible = True

        End If
    End Sub

End Class
