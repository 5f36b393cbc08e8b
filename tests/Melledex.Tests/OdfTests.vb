Imports System.IO
Imports System.Xml
Imports Melledex.structures

''' <summary>
''' Builds ODFs through the main window and checks them as XML parsed from the editor's text.
''' </summary>
Public Class OdfTests

    <Fact>
    Sub CreatedOrganHoldsItsStopsDivisionsEnclosureTremulantAndCouplers()
        Dim form = OpenMainForm()
        form.MenuOpenDefaultTemplate.PerformClick()
        ' The ampersand and angle brackets must be escaped, or ParsedODF fails to load the text.
        form.TextBoxOrganName.Text = "Bach & Sons <1>"
        ' Two backgrounds are picked in turn, yet the ODF is expected to hold a single background
        ' file.
        For Each background In {form.PictureBoxBkGrnd2, form.PictureBoxBkGrnd6}
            background.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(background, {EventArgs.Empty})
        Next
        form.CheckBox_Add_Swell.Checked = True
        Press(form.cb02, MouseButtons.Left)
        Press(form.cb03, MouseButtons.Left)
        ' The tremulant applies to cb03, the last box pressed, so only the second rank carries a
        ' tremulant code.
        form.RadioButtonTremFlute8.Checked = True
        form.RadioButtonSwell.Checked = True
        Press(form.cb04, MouseButtons.Left)
        form.CheckBoxIsEnclosed.Checked = True
        form.NumericPipesLayout.Value = 4
        form.CheckBoxCoupler08.Checked = True
        form.CheckBoxCoupler17.Checked = True

        Answering(Sub() form.Button_create_ODF.PerformClick())

        Dim doc = ParsedODF()
        Assert.Equal({"Bach & Sons <1>"}, Values(doc, "_general/ShortName"))
        Assert.Equal({"background_Images/Orgue St-Louis Invalides 1016-680.jpg"}, Values(doc, "customdisplaypage/BackgroundImageFilename"))
        ' Stop codes follow the order in which the boxes were set, and the stop and stoprank lists
        ' must agree one for one.
        Assert.Equal({"2101", "2102", "2203"}, Values(doc, "stoprank/StopCode"))
        Assert.Equal(Values(doc, "stoprank/StopCode"), Values(doc, "stop/StopCode"))
        ' RankID is the rank's slot: cb02, cb03 and cb04 are slots 1, 2 and 3.
        Assert.Equal({"1", "2", "3"}, Values(doc, "rank/RankID"))
        Assert.Equal(Values(doc, "rank/RankID"), Values(doc, "stoprank/RankID"))
        Assert.Equal({"1", "2", "3"}, Values(doc, "division/DivisionCode"))
        ' Only the Swell is enclosed, so its rank alone names enclosure 3 and the other ranks
        ' leave the field empty.
        Assert.Equal({"3"}, Values(doc, "enclosure/EnclosureCode"))
        Assert.Equal({"", "", "3"}, Values(doc, "rank/Encl_EnclosureCode"))
        ' Pipes layout 4 is set while cb04 is selected; the other two ranks keep 1.
        Assert.Equal({"1", "1", "4"}, Values(doc, "rank/Position_LayoutOfPipesOnWindchestCode"))
        Assert.Equal({"2"}, Values(doc, "tremulant/TremulantCode"))
        Assert.Equal({"", "2", ""}, Values(doc, "rank/Trem_TremulantCode"))
        Assert.Equal({"1006", "1111"}, Values(doc, "coupler/CouplerCode"))
        AssertEveryStyleIsDefined(doc)
    End Sub

    <Fact>
    Sub OrganWithEveryOptionOnIsWellFormed()
        Dim form = OpenMainForm()
        form.MenuOpenDefaultTemplate.PerformClick()
        form.CheckBox_Add_Swell.Checked = True
        form.CheckBox_Add_Positive.Checked = True
        form.CheckBox_Add_Choir.Checked = True
        ' The three Ste-Anne menus add ranks 91, 92 and 93 beside pattern rank 1, and the stops
        ' refer to 91 and 92 as sound effects.
        form.MenuBlowerSteAnne.PerformClick()
        form.MenuStopActionSteAnne.PerformClick()
        form.MenuKeyActionSteAnne.PerformClick()
        form.FenverexPedalMenuItem.PerformClick()
        form.RadioButtonGenToePISTON.Checked = True
        form.RadioButtonDivRect.Checked = True
        form.PictureBoxLabel.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.PictureBoxLabel, {EventArgs.Empty})
        form.RadioButtonSwell.Checked = True
        Press(form.cb02, MouseButtons.Left)
        form.AllSwellIsEnclosedMenu.PerformClick()
        form.AllSwellWithTremMenu.PerformClick()

        Answering(Sub() form.Button_create_ODF.PerformClick())

        Dim doc = ParsedODF()
        Assert.Equal({"1", "2", "3", "4", "5", "6"}, Values(doc, "division/DivisionCode"))
        Assert.Equal({"1", "91", "92", "93"}, Values(doc, "rank/RankID"))
        ' Stops without an engaging effect leave the field empty, so empty values are dropped
        ' before comparing.
        Assert.Equal({"92"}, Values(doc, "stop/PercussiveEngagingSoundEffect_RankID").Distinct.Where(Function(v) v <> ""))
        Assert.Equal({"91"}, Values(doc, "stop/SustainingSoundEffect_RankID"))
        ' These style IDs follow the chosen generals, divisional and label options.
        ' AssertEveryStyleIsDefined then checks that each one has a definition.
        Assert.Equal({"3"}, Values(doc, "enclosure/CustomDisplay1_ControlStyleID"))
        Assert.Equal({"6"}, Values(doc, "_general/CustomDisplay1_Generals_ControlStyleID"))
        Assert.Equal({"5"}, Values(doc, "customdisplaylabel/CustomDisplay1_ControlStyleID").Distinct)
        Assert.Equal({"1"}, Values(doc, "division/CustomDisplay1_Divisionals_ControlStyleID").Distinct.Where(Function(v) v <> ""))
        AssertEveryStyleIsDefined(doc)
    End Sub

    <Fact>
    Sub UnregisteredPersonalPatternIsRefused()
        Dim form = OpenMainForm()
        ' The single rank in RANK_00 appears on cb01.
        Dim file = WritePersonalPattern("[RANK_00]" & vbLf & "rankName=Flute 8" & vbLf & "sampleSet=3001" & vbLf & "sampleFolder=Mine/Flute8" & vbLf)
        Try
            Answering(Sub() form.MenuOpenPersonalTemplate.PerformClick(), file)
            Press(form.cb01, MouseButtons.Left)

            Answering(Sub() form.Button_create_ODF.PerformClick())

            ' The refusal replaces the ODF text, and both Save buttons are disabled so nothing can
            ' be written.
            Assert.Equal("SORRY BUT WITH THIS UNREGISTRED VERSION YOU CANNOT CREATE THE ODF OF THIS ORGAN", Melledex.My.MyProject.Forms.FormODF.RTB.Text)
            Assert.False(form.Button_Save_ODF.Enabled)
            Assert.False(Melledex.My.MyProject.Forms.FormODF.Button_Save_ODF.Enabled)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Sub SavingTwiceKeepsThePreviousODFAsBack()
        Dim form = OpenMainForm()
        Dim folder = Path.Combine(Path.GetTempPath, "odf-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            form.MenuOpenDefaultTemplate.PerformClick()
            form.TextBoxOrganName.Text = "Test Organ"
            Press(form.cb02, MouseButtons.Left)
            Answering(Sub() form.Button_create_ODF.PerformClick())
            ' ODF_Path is pointed at a fresh folder after creation, and the saved file name
            ' follows the organ name.
            form.ODF_Path = folder
            Dim file = Path.Combine(folder, "Test Organ-(890000).CustomOrgan_Hauptwerk_xml")

            Dim messages = Answering(Sub() form.Button_Save_ODF.PerformClick())
            Assert.Contains(messages, Function(m) m.StartsWith("Your ODF has been saved as"))
            Dim first = IO.File.ReadAllText(file)
            Assert.Contains("<ShortName>Test Organ</ShortName>", first)

            ' The second save goes through the editor's button, which calls FormMain.Save_the_ODF.
            ' The file already there must be kept as file_back with its exact earlier text.
            form.Button_Edit_ODF.PerformClick()
            Dim editor = Melledex.My.MyProject.Forms.FormODF
            ' Setting RTB.Text goes through ODFTextBox, which turns each CRLF into LF.
            editor.RTB.Text = first.Replace("</Hauptwerk>", "<!-- edited --></Hauptwerk>")
            Answering(Sub() editor.Button_Save_ODF.PerformClick())

            Assert.Equal(first, IO.File.ReadAllText(file & "_back"))
            Assert.Contains("<!-- edited -->", IO.File.ReadAllText(file))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' LoadXml throws on text that is not well-formed XML, so the calling test fails at this point.
    ''' </summary>
    Private Function ParsedODF() As XmlDocument
        Dim doc As New XmlDocument
        doc.LoadXml(Melledex.My.MyProject.Forms.FormODF.RTB.Text)
        Return doc
    End Function

    ''' <summary>The texts of the elements at path inside the ObjectLists, in document order.</summary>
    Private Function Values(ByVal doc As XmlDocument, ByVal path As String) As String()
        ' The absolute path reaches only direct children of ObjectList, so "stoprank/StopCode"
        ' yields one StopCode per stoprank, in document order. A path that matches nothing yields
        ' an empty array.
        Return doc.SelectNodes("/Hauptwerk/ObjectList/" & path).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray
    End Function

    ''' <summary>
    ''' Makes three checks. First, no ControlStyleID is defined twice. Second, every non-empty
    ''' ControlStyleID reference outside the definitions names a defined style. Third, every
    ''' non-empty division keyboard style names a defined keyboard style. For example, a division
    ''' with Divisionals style 1, when no control style 1 is defined, fails at Assert.Contains.
    ''' </summary>
    Private Sub AssertEveryStyleIsDefined(ByVal doc As XmlDocument)
        Dim styles = Values(doc, "customdisplaycontrolstyle/ControlStyleID")
        Assert.Equal(styles.Length, styles.Distinct.Count)
        ' The local-name test catches every element whose name contains ControlStyleID, such as
        ' CustomDisplay1_Divisionals_ControlStyleID.
        For Each node As XmlNode In doc.SelectNodes("//*[contains(local-name(), 'ControlStyleID')]")
            If node.InnerText <> "" And node.ParentNode.Name <> "customdisplaycontrolstyle" Then Assert.Contains(node.InnerText, styles)
        Next
        Dim keyboards = Values(doc, "customdisplaykeyboardstyle/KeyboardStyleID")
        For Each node As XmlNode In doc.SelectNodes("//division/CustomDisplay1_Keyboard_KeyboardStyleID")
            If node.InnerText <> "" Then Assert.Contains(node.InnerText, keyboards)
        Next
    End Sub

End Class
