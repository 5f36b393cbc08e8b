Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports Melledex.structures

Public Class WiringTests

    ''' <summary>
    ''' Calls the protected Control.OnLostFocus through reflection, so a box's LostFocus handlers
    ''' run without the box ever holding focus. That is how the key-count test makes the form check
    ''' a typed value.
    ''' </summary>
    Private Shared Sub LeaveBox(ByVal box As Control)
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub LeftClickSetsAStopAndRightClickRemovesIt()
        Dim form = OpenMainForm()
        ' Box numbers are one-based and stop indices zero-based: CB57 is stopRank(Great, 56), just
        ' as cb05 is stopRank(1, 4) below.
        Press(form.CB57, MouseButtons.Left)
        Assert.True(stopRank(Melledex.FormMain.Great, 56).boxChecked)
        Assert.Equal(Color.Orange, form.CB57.BackColor)
        Assert.Equal("1", form.TextBoxNbTotalStops.Text)
        Press(form.CB57, MouseButtons.Right)
        Assert.False(stopRank(Melledex.FormMain.Great, 56).boxChecked)
        Assert.Equal(Color.LightGreen, form.CB57.BackColor)
        Assert.Equal("0", form.TextBoxNbTotalStops.Text)
    End Sub

    <Fact>
    Sub HeldStopPlaysASampleOfItsRankWhenSoundIsOn()
        Dim form = OpenMainForm()
        form.MenuOpenDefaultTemplate.PerformClick()
        Dim sampleSets = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N"))
        ' The sample folder is built as set, then rank: a sampleSet of "12" gives "000012", with
        ' the rank folder inside it.
        Dim folder = Path.Combine(sampleSets, Format(Val(Rank(0).sampleSet), "000000"), Rank(0).rankFolder)
        Directory.CreateDirectory(folder)
        ' a RIFF header of 8-bit mono PCM at 8000 Hz and 4 silent samples
        Dim wave As New MemoryStream
        Using writer As New BinaryWriter(wave)
            ' The RIFF size of 40 counts "WAVE" (4), the fmt chunk with its header (8 + 16) and
            ' the data chunk with its header (8 + 4).
            writer.Write("RIFF".ToCharArray) : writer.Write(40) : writer.Write("WAVEfmt ".ToCharArray) : writer.Write(16)
            ' In order: PCM format 1, one channel, 8000 samples per second, a byte rate of 8000 ×
            ' 1 × 1, a block align of 1 byte and 8 bits per sample.
            writer.Write(CShort(1)) : writer.Write(CShort(1)) : writer.Write(8000) : writer.Write(8000) : writer.Write(CShort(1)) : writer.Write(CShort(8))
            ' 128 is the midpoint of unsigned 8-bit samples, so all four samples are silent.
            writer.Write("data".ToCharArray) : writer.Write(4) : writer.Write(New Byte() {128, 128, 128, 128})
        End Using
        File.WriteAllBytes(Path.Combine(folder, "050-d.wav"), wave.ToArray)
        form.prefSampleSetFolder = sampleSets
        ' The sound menu item is clicked before the stop is pressed, and the test then expects
        ' soundOn to be True.
        form.SoundActivatedToolStripMenuItem.PerformClick()
        Press(form.cb01, MouseButtons.Left)
        Assert.True(form.soundOn)
        Assert.EndsWith("050-d.wav", form.soundFile)
    End Sub

    <Fact>
    Sub AnotherManualShowsItsOwnStops()
        Dim form = OpenMainForm()
        Press(form.cb03, MouseButtons.Left)
        ' Stop 3 is set while Great is shown. Showing Pedal must repaint the box from Pedal's own
        ' unset stop, and going back to Great must restore the orange.
        form.RadioButtonPedal.Checked = True
        Assert.Equal(Color.LightGreen, form.cb03.BackColor)
        form.RadioButtonGreat.Checked = True
        Assert.Equal(Color.Orange, form.cb03.BackColor)
    End Sub

    <Fact>
    Sub AddingOrRemovingAManualEnablesTheCouplersThatNeedIt()
        ' the manuals each coupler joins: 0 Pedal, 1 Great, 2 Swell, 3 Positive, 4 Choir
        Dim joins = {"", "0", "0", "0", "1", "1", "1", "01", "01", "01", "2", "2", "2", "02", "02", "02", "12", "12", "12", "13", "13", "13",
                     "14", "14", "14", "03", "23", "3", "34", "04", "24", "23", "23", "23", "0", "12", "01", "24", "02"}
        Dim form = OpenMainForm()
        For Each change In {New With {.box = form.CheckBox_Add_Swell, .on = True, .manual = 2},
                            New With {.box = form.CheckBox_Add_Positive, .on = True, .manual = 3},
                            New With {.box = form.CheckBox_Add_Choir, .on = True, .manual = 4},
                            New With {.box = form.CheckBox_Add_Pedal, .on = False, .manual = 0}}
            change.box.Checked = change.on
            ' Entry 0 of joins is empty and skipped, so couplers run from 1 to 38.
            For c = 1 To 38
                ' Only couplers that join the manual just added or removed are checked after each
                ' change.
                If joins(c).Contains(CStr(change.manual)) Then
                    ' A coupler should be enabled only when every manual it joins is active. For
                    ' example, once Pedal is removed, coupler 7 ("01") must be disabled.
                    Dim expected = joins(c).All(Function(m) manual(Val(m)).is_Actived)
                    ' Find searches all nested controls; Format pads the number, so coupler 7
                    ' becomes "CheckBoxCoupler07".
                    Assert.True(expected = CType(form.Controls.Find("CheckBoxCoupler" & Format(c, "00"), True)(0), CheckBox).Enabled, "coupler " & c)
                End If
            Next
        Next
    End Sub

    <Fact>
    Sub KeyCountsAreHeldToTheirRange()
        Dim form = OpenMainForm()
        form.TextBoxKeyGreat.Text = "80"
        LeaveBox(form.TextBoxKeyGreat)
        form.TextBoxKeyPedal.Text = "40"
        LeaveBox(form.TextBoxKeyPedal)
        form.TextBoxKeySwell.Text = "5"
        LeaveBox(form.TextBoxKeySwell)
        form.TextBoxKeyPosit.Text = "70"
        LeaveBox(form.TextBoxKeyPosit)
        form.TextBoxKeyChoir.Text = ""
        LeaveBox(form.TextBoxKeyChoir)
        ' The expected values follow the order Great, Pedal, Swell, Positive, Choir. Manuals are
        ' held to 12..61 keys and Pedal to at most 32: 80 becomes 61, 40 becomes 32, and both 5
        ' and an empty box become 12.
        Assert.Equal({61, 32, 12, 61, 12}, {manual(1).numberOfKeys, manual(0).numberOfKeys, manual(2).numberOfKeys, manual(3).numberOfKeys, manual(4).numberOfKeys})
        form.PanelConsole.Refresh()
        ' After the repaint, the Great box shows the clamped count rather than the typed 80.
        Assert.Equal("61", form.TextBoxKeyGreat.Text)
    End Sub

    <Fact>
    Sub PitchIsHeldWithin9000()
        Dim form = OpenMainForm()
        Press(form.cb05, MouseButtons.Left)
        ' Setting the text alone, with no focus loss, is expected to clamp the value: 12000
        ' becomes 9000 and -9500 becomes -9000.
        form.TextBoxPitch36.Text = "12000"
        form.TextBoxPitch96.Text = "-9500"
        Assert.Equal("9000", form.TextBoxPitch36.Text)
        Assert.Equal({9000, -9000}, {stopRank(1, 4).pitch36, stopRank(1, 4).pitch96})
    End Sub

    <Fact>
    Sub TranspositionAndTremulantComeBackWhenTheStopIsReselected()
        Dim form = OpenMainForm()
        Press(form.cb05, MouseButtons.Left)
        form.RadioButtonTranspo7.Checked = True
        form.RadioButtonTremGambe8.Checked = True
        ' Transposition 7 is stored as 1000. Gambe-8 tremulant is model 2 and takes its ID from
        ' the Great manual.
        Assert.Equal(1000, stopRank(1, 4).transpo)
        Assert.Equal({2, manual(1).tremID}, {stopRank(1, 4).tremulantModel, stopRank(1, 4).tremulantID})
        ' Selecting another stop must show that stop's own settings, so the transposition falls
        ' back to 0. Reselecting cb05 must bring back its saved choices.
        Press(form.cb06, MouseButtons.Left)
        Assert.True(form.RadioButtonTranspo0.Checked)
        Press(form.cb05, MouseButtons.Left)
        Assert.True(form.RadioButtonTranspo7.Checked)
        Assert.True(form.RadioButtonTremGambe8.Checked)
    End Sub

    <Fact>
    Sub EachHelpTopicShowsItsTextInTheUserInterfaceLanguage()
        Dim form = OpenMainForm()
        Dim topics = {form.MenuEnclosedManuals, form.TrebleAndBassPitchToolStripMenuItem, form.MenuPipesLayout, form.MenuSelectUnselectAStop,
                      form.MenuMixingStopsFromDifferentSamplesets, form.MenuShortMediumNormalRelease, form.MenuNoises, form.MenuTremulants}
        ' Each of the eight topics is clicked once, with one empty answer given per expected
        ' message. Eight distinct texts prove that no two topics share a text.
        Dim english = Answering(Sub() Array.ForEach(topics, Sub(topic) topic.PerformClick()), "", "", "", "", "", "", "", "")
        ' French is shared static state, so the Finally block resets it even if an assertion
        ' fails.
        structures.French = True
        Try
            Dim inFrench = Answering(Sub() form.MenuEnclosedManuals.PerformClick(), "")
            Assert.Equal(8, english.Distinct.Count)
            Assert.StartsWith("Vous pouvez enfermer", inFrench.Single)
        Finally
            structures.French = False
        End Try
    End Sub

    <Fact>
    Sub OptionsEncloseAndTremulateAWholeManual()
        Dim form = OpenMainForm()
        form.AllSwellIsEnclosedMenu.PerformClick()
        form.AllPositiveWithTremMenu.PerformClick()
        ' CObj lets the enclosure and the model, which have different types, be compared in one
        ' array. The eighth Swell stop should point at the Swell box and model 1.
        Assert.Equal({form.swBoxID(2), 1}, {CObj(stopRank(2, 7).enclosure), CObj(stopRank(2, 7).swellBoxModel)})
        Assert.Equal({manual(3).tremID, 1}, {stopRank(3, 7).tremulantID, stopRank(3, 7).tremulantModel})
    End Sub

    <Fact>
    Sub DrawstopStyleItemSelectsItsStyle()
        Dim form = OpenMainForm()
        form.WoodLargeMenuItem.PerformClick()
        ' Wood-large is style 3. Its check mark must replace the white-small one.
        Assert.Equal(3, knobSelectedStyle)
        Assert.True(form.WoodLargeMenuItem.Checked)
        Assert.False(form.WhiteSmallMenuItem.Checked)
    End Sub

    <Fact>
    Sub UniqueIDReachesTheOrgan()
        Dim form = OpenMainForm()
        ' The form starts at 890000. Typing a new ID changes it at once, without leaving the box.
        Assert.Equal(890000, form.uniqueID)
        form.TextBoxUniqueID.Text = "123456"
        Assert.Equal(123456, form.uniqueID)
    End Sub

End Class
