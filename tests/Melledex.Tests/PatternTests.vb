Imports System.Drawing
Imports System.IO
Imports Melledex.structures

''' <summary>
''' Checks the bundled templates against their own .pat files, and checks how stop boxes are reset
''' and replaced.
''' </summary>
Public Class PatternTests

    <Fact>
    Sub EachTemplateFillsTheStopBoxesWithItsRanks()
        Dim form = OpenMainForm()
        For Each item In {form.MenuOpenDefaultTemplate, form.MenuOpenFenverexExtendedTemplate, form.MenuOpenStAnneMoseleyTemplate}
            ' Cleared before each template so that a True left by the previous template cannot
            ' pass the final check.
            allowCustomSamplesetODF = False
            item.PerformClick()
            ' The file is read independently with read_ini, then compared with what the form
            ' loaded.
            Dim file = Path.Combine(Application.StartupPath, "pat files", form.patternName)
            Assert.True(IO.File.Exists(file), file)
            ' The default of 0 makes a missing PackageID compare as 0.
            Assert.Equal(CLng(read_inifile.read_ini(file, "required01", "PackageID", 0)), form.PackageID(0))
            Dim count = 0
            ' Section RANK_nn maps to box cb(nn + 1) and to Rank(nn): RANK_00 is cb01 and Rank(0).
            For i = 0 To nbr_Of_Ranks - 1
                Dim section = "RANK_" & Format(i, "00")
                Dim name As String = read_inifile.read_ini(file, section, "rankName", "")
                Assert.Equal(name, form.PanelRank.Controls("cb" & Format(i + 1, "00")).Text)
                Assert.Equal(name, Rank(i).rankName)
                If name <> "" Then
                    ' count ends as one past the last named section. Names up to RANK_04 give 5
                    ' even with a gap before it, and count must match nbrRankInTheSet.
                    count = i + 1
                    Assert.Equal(read_inifile.read_ini(file, section, "sampleSet", ""), Rank(i).sampleSet)
                    Assert.Equal(read_inifile.read_ini(file, section, "sampleFolder", ""), Rank(i).rankFolder)
                    Assert.Equal(read_inifile.read_ini(file, section, "releaseFolder", ""), Rank(i).NormalReleaseFolder)
                    ' The pattern's volume96 is applied to the Great's stop settings.
                    Assert.Equal(CInt(read_inifile.read_ini(file, section, "volume96", 0)), stopRank(Melledex.FormMain.Great, i).volume96)
                    ' A missing isPercussive defaults to "N", and only "Y" makes the flag True.
                    Assert.Equal(read_inifile.read_ini(file, section, "isPercussive", "N") = "Y", Rank(i).isPercussive)
                End If
            Next
            Assert.True(count >= 5, form.patternName)
            Assert.Equal(count, form.nbrRankInTheSet)
            Assert.True(allowCustomSamplesetODF, form.patternName)
        Next
    End Sub

    <Fact>
    Sub ResetAllClearsTheStopsThatWereSet()
        Dim form = OpenMainForm()
        form.MenuOpenDefaultTemplate.PerformClick()
        Press(form.cb02, MouseButtons.Left)
        Press(form.cb03, MouseButtons.Left)
        ' cb04 is set on the Pedal so that the reset must clear stops on more than one manual.
        form.RadioButtonPedal.Checked = True
        Press(form.cb04, MouseButtons.Left)
        Assert.Equal(Color.Orange, form.cb04.BackColor)
        Assert.Equal("3", form.TextBoxNbTotalStops.Text)

        form.MenuResetAll.PerformClick()

        Assert.True(form.RadioButtonGreat.Checked)
        ' The reset empties each box's name and restores LightGreen.
        For n = 1 To nbr_Of_Ranks
            Dim box = form.PanelRank.Controls("cb" & Format(n, "00"))
            Assert.Equal(Color.LightGreen, box.BackColor)
            Assert.Equal("", box.Text)
        Next
        For m = 0 To nbr_of_manuals - 1
            ' r runs up to nbr_Of_Ranks so that the spare slot is checked too.
            For r = 0 To nbr_Of_Ranks
                Assert.False(stopRank(m, r).boxChecked)
            Next
        Next
        Assert.Equal("0", form.TextBoxNbTotalStops.Text)
        Assert.Equal(0, form.totalStopsCount)
    End Sub

    <Fact>
    Sub UnregisteredPersonalPatternCannotBeBuiltIntoAnODF()
        Dim form = OpenMainForm()
        Dim file = WritePersonalPattern("[RANK_00]" & vbLf & "rankName=Flute 8" & vbLf & "sampleSet=3001" & vbLf & "sampleFolder=Mine/Flute8" & vbLf)
        Try
            form.MenuOpenDefaultTemplate.PerformClick()
            Press(form.cb02, MouseButtons.Left)
            ' Cancelling the personal pattern dialog keeps the previous pattern and its Great
            ' stop.
            Answering(Sub() form.MenuOpenPersonalTemplate.PerformClick(), "")
            Assert.True(stopRank(Melledex.FormMain.Great, 1).boxChecked)
            Assert.Equal("FENVEREX 2013.pat", form.patternName)
            Answering(Sub() form.MenuOpenPersonalTemplate.PerformClick(), file)
            Assert.Equal(Path.GetFileName(file), form.patternName)
            Assert.Equal("Flute 8", form.cb01.Text)
            ' A personal pattern leaves both flags False.
            Assert.False(registred)
            Assert.False(allowCustomSamplesetODF)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Sub RankWithoutReleaseFolderHasItsReleaseFlagOff()
        Dim form = OpenMainForm()
        form.MenuOpenStAnneMoseleyTemplate.PerformClick()
        ' Release flags that a template set to "Y" must be overwritten by the next pattern.
        Assert.Equal("Y", Rank(0).withSeparateNormalRelease)
        Assert.Equal("Y", Rank(0).withSeparateMediumRelease)
        Dim file = WritePersonalPattern("[RANK_00]" & vbLf & "rankName=Flute 8" & vbLf & "sampleSet=3001" & vbLf & "sampleFolder=Mine/Flute8" & vbLf &
                                        "[RANK_01]" & vbLf & "rankName=Gamba 8" & vbLf & "sampleSet=3001" & vbLf & "sampleFolder=Mine/Gamba8" & vbLf & "releaseFolder=Mine/Gamba8/Rel" & vbLf)
        Try
            Answering(Sub() form.MenuOpenPersonalTemplate.PerformClick(), file)
            ' Rank 0 has no releaseFolder, so every release flag turns "N"; rank 1 has a folder,
            ' so it gets "Y" and keeps that folder.
            Assert.Equal("N", Rank(0).withSeparateNormalRelease)
            Assert.Equal("N", Rank(0).withSeparateMediumRelease)
            Assert.Equal("N", Rank(0).withSeparateShortRelease)
            Assert.Equal("Y", Rank(1).withSeparateNormalRelease)
            Assert.Equal("Mine/Gamba8/Rel", Rank(1).NormalReleaseFolder)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class
