Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports Melledex.structures

''' <summary>
''' Round trip of a .COD settings file: an organ is built and saved, then a fresh main window loads
''' it back.
''' </summary>
Public Class CodTests

    ''' <summary>
    ''' Setting Value raises ValueChanged but not Scroll, so the protected OnScroll is invoked
    ''' through reflection to run any Scroll handler the form has.
    ''' </summary>
    Private Shared Sub Scroll(ByVal bar As TrackBar, ByVal value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Builds the same organ each time on the default template and saves its settings under a
    ''' unique temp name. The chosen PNG shares that name, so callers rebuild its path with
    ''' ChangeExtension.
    ''' </summary>
    Private Shared Function SavedOrgan(ByVal form As Melledex.FormMain) As String
        Dim file = Path.Combine(Path.GetTempPath, "Round-" & Guid.NewGuid.ToString("N") & ".COD")
        form.MenuOpenDefaultTemplate.PerformClick()
        form.TextBoxOrganName.Text = "Round"
        form.CheckBox_Add_Swell.Checked = True
        form.NumericGreat.Value = 4
        form.NumericScreenw.Value = 1200
        form.WoodLargeMenuItem.PerformClick()
        Dim picture = Path.ChangeExtension(file, ".png")
        ' The custom image dialog needs a real image file to pick.
        Using bitmap As New Bitmap(8, 8)
            bitmap.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Answering(Sub() form.MenuCustomImg.PerformClick(), picture)
        Press(form.cb02, MouseButtons.Left)
        ' These edits go to cb02 on the Great, the box just pressed. They come back in stopRank(1,
        ' 1), because box cbNN is rank slot NN - 1.
        form.TextBoxDisplayedName.Text = "Bourdon"
        form.TextBoxPitch36.Text = "15"
        form.RadioButtonTranspo5.Checked = True
        form.RadioButtonTremFlute8.Checked = True
        Scroll(form.TrackBarTremulantDepth, -10)
        Scroll(form.TrackBarReverb, 1500)
        ' Switching to the Swell first puts cb03's settings at stopRank(2, 2).
        form.RadioButtonSwell.Checked = True
        Press(form.cb03, MouseButtons.Left)
        form.CheckBoxIsEnclosed.Checked = True
        form.NumericSwellBox.Value = 2
        Scroll(form.TrackBarVolume96, -6)
        form.CheckBoxCoupler04.Checked = True
        form.CheckBoxCoupler35.Checked = True
        ' The ODF is created before saving so that the first test can check its background image.
        form.Button_create_ODF.PerformClick()
        Answering(Sub() form.Menu_Save_Custom_Organ_Settings.PerformClick(), file)
        Return file
    End Function

    <Fact>
    Sub SavedSettingsComeBackOnTheSamePattern()
        ' stopKnob is module state, so its x is read now, before the second window overwrites it.
        Dim file = SavedOrgan(OpenMainForm())
        Dim knobX = stopKnob(0).x
        Dim picture = Path.ChangeExtension(file, ".png")
        Assert.Contains("<BackgroundImageFilename>background_Images/" & Path.GetFileName(picture) & "</BackgroundImageFilename>", Melledex.My.MyProject.Forms.FormODF.RTB.Text)
        Assert.Contains("imageFile=" & picture, System.IO.File.ReadAllLines(file))
        Dim form = OpenMainForm()
        ' The template is opened first so that the settings load onto the pattern they were saved
        ' from.
        form.MenuOpenDefaultTemplate.PerformClick()
        Answering(Sub() form.Menu_Load_Custom_Organ_Setting.PerformClick(), file)

        Assert.Equal("Round", form.TextBoxOrganName.Text)
        Assert.True(manual(2).is_Actived)
        Assert.Equal(4D, form.NumericGreat.Value)
        Assert.Equal(1200D, form.NumericScreenw.Value)
        Assert.True(form.WoodLargeMenuItem.Checked)
        Assert.Equal(6, form.bkGroundStyle)
        Assert.True(knobX > 0)
        Assert.Equal(knobX, stopKnob(0).forcedX)
        With stopRank(1, 1)
            Assert.True(.boxChecked)
            ' Comparing everything as strings in one array reports every mismatching field at
            ' once.
            Assert.Equal({"Bourdon", "15", "700", "1", "-10", "1500"}, {.displayedName, .pitch36.ToString, .transpo.ToString, .tremulantModel.ToString, form.stopTremulantAmp(1, 1).ToString, .reverbTail.ToString})
            Assert.Equal(manual(1).tremID, .tremulantID)
        End With
        With stopRank(2, 2)
            Assert.True(.boxChecked)
            ' CObj lets values of different types sit in one Object array.
            Assert.Equal({form.swBoxID(2), 2, -6}, {CObj(.enclosure), CObj(.swellBoxModel), CObj(.volume96)})
        End With
        Assert.True(form.CheckBoxCoupler04.Checked And form.CheckBoxCoupler35.Checked)
        Assert.Equal("2", form.TextBoxNbTotalStops.Text)
        Assert.Equal(Color.Orange, form.cb02.BackColor)
        ' After a load, the editor begins with a warning rather than a rebuilt ODF.
        Assert.StartsWith("PLEASE, CHECK YOUR ORGAN", Melledex.My.MyProject.Forms.FormODF.RTB.Text)
    End Sub

    <Fact>
    Sub SettingsForAnotherPatternAlertAndReset()
        Dim file = SavedOrgan(OpenMainForm())
        Dim form = OpenMainForm()
        form.MenuOpenStAnneMoseleyTemplate.PerformClick()
        ' The file answers the open dialog; the empty answer cancels a second file dialog if one
        ' opens. The single alert names the pattern the settings were saved from.
        Dim messages = Answering(Sub() form.Menu_Load_Custom_Organ_Setting.PerformClick(), file, "")
        Assert.Contains("FENVEREX 2013.PAT", messages.Single)
        Assert.False(stopRank(1, 1).boxChecked)
        Assert.Equal("0", form.TextBoxNbTotalStops.Text)
    End Sub

End Class
