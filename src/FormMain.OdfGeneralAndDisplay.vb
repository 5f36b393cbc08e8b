' Appends the sections of an organ definition file, as XML-like text, to FormODF.RTB: the general
' settings, the custom console page, a drawstop button style, labels, tabs, an expression pedal
' and piston buttons. Every routine here only appends and never clears or rewrites, so the caller
' sets the file's layout by the order in which it calls them. Values come from a text box and a
' menu item on the form, from the shared structures object, from the fields uniqueID, screenW and
' screenH, and from resource texts pasted in as stored. Each += on the Text property reads the
' whole current text and assigns back a longer string.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "ODF_file_generation"


    '--------------------------------------------------------------------------
    'ECRIT LA SECTION GENERAL DE L'ODF
    '--------------------------------------------------------------------------
    Private Sub write_general()
        ' strTemp is reused for each of the four page flags and is set on both arms of every If
        ' before use, so no value from a previous flag carries into the next tag.
        Dim strTemp As String


        ' Chr(34) supplies the double quotes around the attribute value. Each piece starts with
        ' vbLf, so every tag sits on its own line and the list starts on a fresh line after the
        ' text already in the box.
        FormODF.RTB.Text += vbLf & "<ObjectList ObjectType = " & Chr(34) & "_general" & Chr(34) & ">"
        FormODF.RTB.Text += vbLf & "<_general>"

        ' The _general object always gets ID 1, so a second call in one file would emit a second
        ' _general object with the same ID.
        FormODF.RTB.Text += vbLf & "<Sys_ObjectID>1</Sys_ObjectID>"
        ' uniqueID is written as it stands, with no escaping.
        FormODF.RTB.Text += vbLf & "<UniqueOrganID>" & uniqueID & "</UniqueOrganID>"
        ' SecurityElement.Escape replaces <, >, &, quotes and apostrophes with entities, so a name
        ' such as "A & B" becomes "A &amp; B" and cannot break the markup. The fixed suffix goes
        ' only into Name, while ShortName keeps the bare escaped name.
        FormODF.RTB.Text += vbLf & "<Name>" & System.Security.SecurityElement.Escape(TextBoxOrganName.Text) & " [Make Your Custom Organ]</Name>"
        FormODF.RTB.Text += vbLf & "<ShortName>" & System.Security.SecurityElement.Escape(TextBoxOrganName.Text) & "</ShortName>"
        ' From here to the info file name the values are constant text, written the same for every
        ' organ whatever the user entered.
        FormODF.RTB.Text += vbLf & "<OrganDefinitionFilenameExcludingExtension>FENVEREX 2013</OrganDefinitionFilenameExcludingExtension>"
        FormODF.RTB.Text += vbLf & "<CurrentHauptwerkVersion>4</CurrentHauptwerkVersion>"
        FormODF.RTB.Text += vbLf & "<SampleRateCode>2</SampleRateCode>"
        FormODF.RTB.Text += vbLf & "<VisualAppearanceCode>1</VisualAppearanceCode>"
        FormODF.RTB.Text += vbLf & "<CustomOrganInfo_InstallationPackageID>1154</CustomOrganInfo_InstallationPackageID>"
        FormODF.RTB.Text += vbLf & "<CustomOrganInfo_InfoFilename>infos.pdf</CustomOrganInfo_InfoFilename>"
        ' The console size comes from the form fields screenW and screenH, turned into text by the
        ' & operator with no escaping, so they are expected to hold plain numbers.
        FormODF.RTB.Text += vbLf & "<CustomDisplay_ConsoleWidthPixels>" & screenW & "</CustomDisplay_ConsoleWidthPixels>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay_ConsoleHeightPixels>" & screenH & "</CustomDisplay_ConsoleHeightPixels>"


        ' Each of the four page flags turns a Boolean into the Y or N the format expects: True
        ' gives Y, and anything else gives N.
        If structures.allowControlPage = True Then strTemp = "Y" Else strTemp = "N"
        FormODF.RTB.Text += vbLf & "<CustomDisplay_EnableStdPages_Controls>" & strTemp & "</CustomDisplay_EnableStdPages_Controls>"

        If structures.allowKeyboardPage = True Then strTemp = "Y" Else strTemp = "N"
        FormODF.RTB.Text += vbLf & "<CustomDisplay_EnableStdPages_Keyboards>" & strTemp & "</CustomDisplay_EnableStdPages_Keyboards>"

        If structures.allowWindPage = True Then strTemp = "Y" Else strTemp = "N"
        FormODF.RTB.Text += vbLf & "<CustomDisplay_EnableStdPages_Wind>" & strTemp & "</CustomDisplay_EnableStdPages_Wind>"

        If structures.allowEnclosurePage = True Then strTemp = "Y" Else strTemp = "N"
        FormODF.RTB.Text += vbLf & "<CustomDisplay_EnableStdPages_Enclosures>" & strTemp & "</CustomDisplay_EnableStdPages_Enclosures>"

        ' Page 1 is the only custom page written here, so the default page, the generals and both
        ' switches all point at it.
        FormODF.RTB.Text += vbLf & "<CustomDisplay_DefaultDisplayPageID>1</CustomDisplay_DefaultDisplayPageID>"


        '----------------------------------------------------------------
        'generals
        FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_NumberDisplayed>" & structures.console.nbrOfGenerals & "</CustomDisplay1_Generals_NumberDisplayed>"
        ' Any count of zero or below takes the Else branch. The count tag still shows the number,
        ' the piston fields stay empty, and the cancel and setter switches are written in both
        ' branches.
        If structures.console.nbrOfGenerals > 0 Then

            ' The pistons lie on one row: the first and last piston share generalsPosY and differ
            ' only in X, from generalsPosX to generalsPosX2.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_DisplayPageID>1</CustomDisplay1_Generals_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_ControlStyleID>" & structures.console.generalStyle & "</CustomDisplay1_Generals_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_FirstDisplayedPistonPos_X>" & structures.console.generalsPosX & "</CustomDisplay1_Generals_FirstDisplayedPistonPos_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_FirstDisplayedPistonPos_Y>" & structures.console.generalsPosY & "</CustomDisplay1_Generals_FirstDisplayedPistonPos_Y>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_LastDisplayedPistonPos_X>" & structures.console.generalsPosX2 & "</CustomDisplay1_Generals_LastDisplayedPistonPos_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_LastDisplayedPistonPos_Y>" & structures.console.generalsPosY & "</CustomDisplay1_Generals_LastDisplayedPistonPos_Y>"

            'cancel switch
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_DisplayPageID>1</CustomDisplay1_GeneralCancel_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_Text>C</CustomDisplay1_GeneralCancel_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_ControlStyleID>" & structures.console.generalStyle & "</CustomDisplay1_GeneralCancel_ControlStyleID>"
            ' In VB, + binds tighter than &, so the sum is computed before it is joined to the
            ' text. With generalsPosX2 at 300 the cancel switch lands at X 344, 44 pixels right of
            ' the last piston.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_PosPixels_X>" & structures.console.generalsPosX2 + 44 & "</CustomDisplay1_GeneralCancel_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_PosPixels_Y>" & structures.console.generalsPosY & "</CustomDisplay1_GeneralCancel_PosPixels_Y>"

            'set switch
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_DisplayPageID>1</CustomDisplay1_SetterSwitch_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_Text>Set</CustomDisplay1_SetterSwitch_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_ControlStyleID>" & structures.console.generalStyle & "</CustomDisplay1_SetterSwitch_ControlStyleID>"
            ' The setter switch sits at a fixed X of 42 whatever the piston positions are, on the
            ' same row Y as the pistons.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_PosPixels_X>42</CustomDisplay1_SetterSwitch_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_PosPixels_Y>" & structures.console.generalsPosY & "</CustomDisplay1_SetterSwitch_PosPixels_Y>"

        Else
            ' The fields are written empty rather than left out, so each one is still present,
            ' with no page, style or piston position.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_DisplayPageID></CustomDisplay1_Generals_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_ControlStyleID></CustomDisplay1_Generals_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_FirstDisplayedPistonPos_X></CustomDisplay1_Generals_FirstDisplayedPistonPos_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_FirstDisplayedPistonPos_Y></CustomDisplay1_Generals_FirstDisplayedPistonPos_Y>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_LastDisplayedPistonPos_X></CustomDisplay1_Generals_LastDisplayedPistonPos_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Generals_LastDisplayedPistonPos_Y></CustomDisplay1_Generals_LastDisplayedPistonPos_Y>"


            'cancel switch
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_DisplayPageID>1</CustomDisplay1_GeneralCancel_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_Text>C</CustomDisplay1_GeneralCancel_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_ControlStyleID>" & structures.console.generalStyle & "</CustomDisplay1_GeneralCancel_ControlStyleID>"
            ' With no last piston to anchor to, the cancel switch is placed 44 pixels right of the
            ' first piston position, so a generalsPosX of 100 gives X 144.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_PosPixels_X>" & structures.console.generalsPosX + 44 & "</CustomDisplay1_GeneralCancel_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_GeneralCancel_PosPixels_Y>" & structures.console.generalsPosY & "</CustomDisplay1_GeneralCancel_PosPixels_Y>"

            'set switch
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_DisplayPageID>1</CustomDisplay1_SetterSwitch_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_Text>Set</CustomDisplay1_SetterSwitch_Text>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_ControlStyleID>" & structures.console.generalStyle & "</CustomDisplay1_SetterSwitch_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_PosPixels_X>42</CustomDisplay1_SetterSwitch_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_SetterSwitch_PosPixels_Y>" & structures.console.generalsPosY & "</CustomDisplay1_SetterSwitch_PosPixels_Y>"

        End If
        '----------------------------------------------------------------
        'Divisionals
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_DisplayPageID></CustomDisplay2_Generals_DisplayPageID>"
        ' The second display block is always written with zero pistons, zero positions and empty
        ' page and style IDs, and it uses no value from structures.
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_NumberDisplayed>0</CustomDisplay2_Generals_NumberDisplayed>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_ControlStyleID></CustomDisplay2_Generals_ControlStyleID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_FirstDisplayedPistonPos_X>0</CustomDisplay2_Generals_FirstDisplayedPistonPos_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_FirstDisplayedPistonPos_Y>0</CustomDisplay2_Generals_FirstDisplayedPistonPos_Y>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_LastDisplayedPistonPos_X>0</CustomDisplay2_Generals_LastDisplayedPistonPos_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_Generals_LastDisplayedPistonPos_Y>0</CustomDisplay2_Generals_LastDisplayedPistonPos_Y>"

        'cancel switch
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_GeneralCancel_DisplayPageID></CustomDisplay2_GeneralCancel_DisplayPageID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_GeneralCancel_Text></CustomDisplay2_GeneralCancel_Text>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_GeneralCancel_ControlStyleID></CustomDisplay2_GeneralCancel_ControlStyleID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_GeneralCancel_PosPixels_X>0</CustomDisplay2_GeneralCancel_PosPixels_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_GeneralCancel_PosPixels_Y>0</CustomDisplay2_GeneralCancel_PosPixels_Y>"

        'set switch
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_SetterSwitch_DisplayPageID></CustomDisplay2_SetterSwitch_DisplayPageID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_SetterSwitch_Text></CustomDisplay2_SetterSwitch_Text>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_SetterSwitch_ControlStyleID></CustomDisplay2_SetterSwitch_ControlStyleID>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_SetterSwitch_PosPixels_X>0</CustomDisplay2_SetterSwitch_PosPixels_X>"
        FormODF.RTB.Text += vbLf & "<CustomDisplay2_SetterSwitch_PosPixels_Y>0</CustomDisplay2_SetterSwitch_PosPixels_Y>"

        ' The closing tags come in the reverse order of the opening ones, _general before
        ' ObjectList, so the list nests correctly.
        FormODF.RTB.Text += vbLf & "</_general>"
        FormODF.RTB.Text += vbLf & "</ObjectList>"
        ' Two CR LF pairs leave a blank gap before whatever section the next routine appends.
        FormODF.RTB.Text += vbCrLf & vbCrLf

    End Sub

    '--------------------------------------------------------------------------
    'ECRIT LA SECTION  display TIRAGE / custom display page
    '--------------------------------------------------------------------------
    Private Sub write_custom_display_page()
        ' This attribute has no spaces around the equals sign, unlike the _general list, and both
        ' forms are valid XML attribute syntax.
        FormODF.RTB.Text += vbLf & "<ObjectList ObjectType=" & Chr(34) & "customdisplaypage" & Chr(34) & ">"
        FormODF.RTB.Text += vbLf & "<customdisplaypage>"
        FormODF.RTB.Text += vbLf & "<DisplayPageID>1</DisplayPageID>"
        FormODF.RTB.Text += vbLf & "<Name>Console</Name>"
        ' Folder and name are joined with no separator added, so a non-empty folder must already
        ' end in a path separator. For example, "img/" and "bg.png" give "img/bg.png". Neither
        ' part is escaped.
        FormODF.RTB.Text += vbLf & "<BackgroundImageFilename>" & structures.customImage.folder & structures.customImage.name & "</BackgroundImageFilename>"
        ' The image's required field is written unchanged as the installation package ID of the
        ' background file.
        FormODF.RTB.Text += vbLf & "<BackgroundImageFileInstallationPackageID>" & structures.customImage.required & "</BackgroundImageFileInstallationPackageID>"
        FormODF.RTB.Text += vbLf & "</customdisplaypage>"
        FormODF.RTB.Text += vbLf & "</ObjectList>"
        FormODF.RTB.Text += vbCrLf & vbCrLf
    End Sub

    '--------------------------------------------------------------------------
    'ECRIT LA SECTION  customdisplaycontrolstyle ID2 = REGISTRES
    '--------------------------------------------------------------------------
    Private Sub write_custom_display_control_ID_2(ByVal idx As Integer)
        ' idx must be a valid index into structures.customButton; it picks the images, sizes,
        ' colour and text box used below.
        ' Writes one customdisplaycontrolstyle element with no ObjectList wrapper, so it only fits
        ' inside a list opened and closed around this call.
        FormODF.RTB.Text += vbLf & "<customdisplaycontrolstyle>"
        ' The style ID is fixed at 2, so two calls in one list would give two styles with the same
        ' ID. The generals and switches above take their style ID from
        ' structures.console.generalStyle, which is a separate value.
        FormODF.RTB.Text += vbLf & "<ControlStyleID>2</ControlStyleID>"
        FormODF.RTB.Text += vbLf & "<!--switches des registres-->"
        FormODF.RTB.Text += vbLf & "<Name>Button002 Drawstops</Name>"
        FormODF.RTB.Text += vbLf & "<ImageFileInstallationPackageID>000001</ImageFileInstallationPackageID>"
        ' The clickable area runs from the control's top-left corner to the button's width and
        ' height, so the whole image responds. A 40 by 20 button gives a box from 0,0 to 40,20.
        FormODF.RTB.Text += vbLf & "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>"
        FormODF.RTB.Text += vbLf & "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>"
        FormODF.RTB.Text += vbLf & "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & structures.customButton(idx).w & "</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>"
        FormODF.RTB.Text += vbLf & "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & structures.customButton(idx).h & "</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>"
        ' Each image name is joined to the fixed standard image folder prefix, so the customButton
        ' entries are expected to hold bare file names rather than full paths.
        FormODF.RTB.Text += vbLf & "<Image_TransparencyMaskFilename>HauptwerkStandardImages/" & structures.customButton(idx).imgMask & "</Image_TransparencyMaskFilename>"
        ' With two stages, stage 00 is the off image and stage 01 the on image. The slots up to
        ' stage 15 are written empty so that every stage field is present.
        FormODF.RTB.Text += vbLf & "<Image_NumberOfStages>2</Image_NumberOfStages>"
        FormODF.RTB.Text += vbLf & "<Image_Stage00_ImageFilename>HauptwerkStandardImages/" & structures.customButton(idx).imgOff & "</Image_Stage00_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage01_ImageFilename>HauptwerkStandardImages/" & structures.customButton(idx).imgOn & "</Image_Stage01_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>"
        FormODF.RTB.Text += vbLf & "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>"
        ' Text is always on, with a fixed face, weight, no italic and no underline, and only the
        ' font height comes from the chosen button.
        FormODF.RTB.Text += vbLf & "<Text_HasText>Y</Text_HasText>"
        FormODF.RTB.Text += vbLf & "<Text_Font_FaceName>Verdana</Text_Font_FaceName>"
        FormODF.RTB.Text += vbLf & "<Text_Font_HeightPixels>" & structures.customButton(idx).txtSize & "</Text_Font_HeightPixels>"
        FormODF.RTB.Text += vbLf & "<Text_Font_WeightCode>2</Text_Font_WeightCode>"
        FormODF.RTB.Text += vbLf & "<Text_Font_IsItalic>N</Text_Font_IsItalic>"
        FormODF.RTB.Text += vbLf & "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>"
        ' The colour channels are written as stored, with no range check against the 0 to 255 span
        ' of an RGB channel.
        FormODF.RTB.Text += vbLf & "<Text_RGBColour_Red>" & structures.customButton(idx).r & "</Text_RGBColour_Red>"
        FormODF.RTB.Text += vbLf & "<Text_RGBColour_Green>" & structures.customButton(idx).g & "</Text_RGBColour_Green>"
        FormODF.RTB.Text += vbLf & "<Text_RGBColour_Blue>" & structures.customButton(idx).b & "</Text_RGBColour_Blue>"
        ' The text box is measured from the image's top-left corner, and all four edges come from
        ' the same customButton entry as the image and click area.
        FormODF.RTB.Text += vbLf & "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & structures.customButton(idx).txtLeft & "</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>"
        FormODF.RTB.Text += vbLf & "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & structures.customButton(idx).TxtTop & "</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>"
        FormODF.RTB.Text += vbLf & "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & structures.customButton(idx).TxtRight & "</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>"
        FormODF.RTB.Text += vbLf & "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & structures.customButton(idx).TxtBottom & "</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>"
        FormODF.RTB.Text += vbLf & "</customdisplaycontrolstyle>"
        ' Only one CR LF follows, not the blank line the list routines leave, so styles written
        ' one after another inside a list stay next to each other.
        FormODF.RTB.Text += vbCrLf

    End Sub

    '--------------------------------------------------------------------------
    'ECRIT LA SECTION  LABELS
    '--------------------------------------------------------------------------
    Private Sub write_custom_display_labels()
        ' Both resources are appended as stored, with no separator added, so any line break
        ' between or after them must be inside the resource text.
        FormODF.RTB.Text += My.Resources.label01_ID39
        FormODF.RTB.Text += My.Resources.label03_ID41
    End Sub


    '--------------------------------------------------------------------------
    'ECRIT LA SECTION  display TIRAGE / Tabs pedal pour Ste Marie de la Mer
    '--------------------------------------------------------------------------
    Private Sub write_custom_display_Tabs()
        ' The base tab definitions are always written. The supplement and the extra buttons are
        ' added only when structures.registred is True, and each is preceded by a CR LF so it
        ' starts on a new line.
        FormODF.RTB.Text += My.Resources.definition_des_Tabs
        If structures.registred = True Then
            FormODF.RTB.Text += vbCrLf & My.Resources.definition_des_Tabs_supplement
            FormODF.RTB.Text += vbCrLf & My.Resources.button04_supplement
        End If
    End Sub

    '--------------------------------------------------------------------------
    'ECRIT LA SECTION  Expression pedal
    '--------------------------------------------------------------------------
    Private Sub write_custom_expression_pedal()

        ' The menu item's check state picks one of two prebuilt pedal definitions, and only that
        ' one is written to the file.
        If FenverexPedalMenuItem.Checked = True Then
            FormODF.RTB.Text += My.Resources.r14_exp_pedal
        Else
            FormODF.RTB.Text += My.Resources.ExpressPedalSteAnne
        End If

    End Sub


    '--------------------------------------------------------------------------
    'ECRIT LA SECTION  display TIRAGE / divisionals et performance pour Ste marie de la Mer
    '--------------------------------------------------------------------------
    Private Sub write_divisionals_generals_buttons()
        ' The piston button section is one prebuilt resource, appended with no separator and no
        ' values from structures.
        FormODF.RTB.Text += My.Resources.button03_15x15
    End Sub


#End Region


End Class
