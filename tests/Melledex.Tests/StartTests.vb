Imports System.IO

''' <summary>
''' Checks the main window at start and the INI reader.
''' </summary>
Public Class StartTests

    <Fact>
    Sub MainWindowOpensWithStopBoxesAndMenus()
        Dim form = OpenMainForm()
        Assert.Equal("MAKE YOUR CUSTOM ORGAN 2012", form.Text)
        Dim panelRank = form.PanelRank
        For n = 1 To 90
            ' Each of the 90 boxes must exist under its two-digit name, in either letter case.
            Assert.True(panelRank.Controls.ContainsKey("cb" & Format(n, "00")) Or panelRank.Controls.ContainsKey("CB" & Format(n, "00")), "stop box " & n)
        Next
        Dim menus = form.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToList
        Assert.Contains("Organs", menus)
        Assert.Contains("Options", menus)
        Assert.Contains("Parameters", menus)
    End Sub

    <Fact>
    Sub ReadIniMatchesAnyCaseTrimsAndFallsBack()
        Dim file = Path.GetTempFileName
        ' "SK_style = 3 " tests trimming of both the key and the value, and key=9 sits in another
        ' section.
        IO.File.WriteAllText(file, "[Console]" & vbLf & "SK_style = 3 " & vbLf & "[other]" & vbLf & "key=9" & vbLf)
        Assert.Equal("3", Melledex.read_inifile.read_ini(file, "CONSOLE", "sk_Style", "0"))
        ' key exists only under [other], so the default comes back.
        Assert.Equal("none", Melledex.read_inifile.read_ini(file, "CONSOLE", "key", "none"))
        Assert.Equal("none", Melledex.read_inifile.read_ini(file, "missing", "key", "none"))
        Assert.Equal("none", Melledex.read_inifile.read_ini(file & ".gone", "CONSOLE", "SK_style", "none"))
    End Sub

End Class
