Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' French must be set before init_All_New runs, because loaders such as Load_Required_Infos
    ''' choose the language of their error messages from it.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        version = My.Application.Info.Version.ToString
        ' Only a UI culture whose two-letter code is "fr" gives French messages; every other
        ' culture gives English.
        French = (Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "fr")
        ' the same reset as Files > Reset All, which sizes the arrays before the first paint
        init_All_New()
        ' These are the same two calls, in the same order, that Menu_Reset_All makes.
        init_remaining()
    End Sub

    Private Sub TextBoxUniqueID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxUniqueID.TextChanged
        ' Val reads only the leading number and stops at the first character that is not part of
        ' it, so "12ab" gives 12, and empty or non-numeric text gives 0.
        uniqueID = Val(TextBoxUniqueID.Text)
    End Sub

    Private Sub NumericSwellBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericSwellBox.ValueChanged
        ' PanelParamStop_Paint also sets this box, which raises this event: for a rank that is not
        ' enclosed, a repaint writes 0 into its swellBoxModel.
        stopRank(activeManual, activeRank).swellBoxModel = NumericSwellBox.Value
    End Sub

    Private Sub NumericPipesLayout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericPipesLayout.ValueChanged
        ' The value goes to the rank in activeRank, so that rank must be updated before the box
        ' changes.
        stopRank(activeManual, activeRank).pipesLayout = NumericPipesLayout.Value
    End Sub

    ' Options > Load background image: a picture of one's own as background 6, as the .COD loader
    ' restores it from imageFile.
    Private Sub MenuCustomImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCustomImg.Click
        ' Cleared so the dialog does not offer the name from its last use, which other menus also
        ' set.
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.DefaultExt = "jpg"
        OpenFileDialog1.Filter = "Pictures (*.jpg;*.png;*.bmp)|*.jpg;*.jpeg;*.png;*.bmp"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The click handler runs first because, when coming from backgrounds 1 to 5, it
            ' replaces customImage.name with its default picture; the next two lines then
            ' overwrite that name with the chosen file.
            PictureBoxBkGrnd6_Click(Nothing, Nothing)
            customImage.file = OpenFileDialog1.FileName
            customImage.name = OpenFileDialog1.SafeFileName
            ' Bitmap.FromFile keeps the picture file open for as long as the image is in use.
            PictureBoxBkGrnd6.Image = Bitmap.FromFile(customImage.file)
        End If
    End Sub

    Private Sub SoundActivated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundActivatedToolStripMenuItem.Click
        SoundActivatedToolStripMenuItem.Checked = Not SoundActivatedToolStripMenuItem.Checked
        ' StopsButtons_MouseDown plays a sample, and StopButtons_MouseUp stops audio, only while
        ' this flag is set.
        soundOn = SoundActivatedToolStripMenuItem.Checked
    End Sub

    Private Sub WhereAreYourPaths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhereAreYourPathsToolStripMenuItem.Click
        If FolderBrowserSampleSet.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' play_pipe builds each rank's sample folder under this path from the sample set ID
            ' and the rank folder.
            prefSampleSetFolder = FolderBrowserSampleSet.SelectedPath
        End If
    End Sub

    '---------------- Drawstop styles (Parameters > Drawstop Style) -------------------

    Private Sub WhiteSmall(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteSmallMenuItem.Click
        ' The styles are numbered 0 to 10 in the order of these handlers, and the number is what
        ' is stored in knobSelectedStyle.
        select_drawstop_style(0, WhiteSmallMenuItem)
    End Sub

    Private Sub WhiteLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteLargeMenuItem.Click
        select_drawstop_style(1, WhiteLargeMenuItem)
    End Sub

    Private Sub WoodSmall(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoodSmallMenuItem.Click
        select_drawstop_style(2, WoodSmallMenuItem)
    End Sub

    Private Sub WoodLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoodLargeMenuItem.Click
        select_drawstop_style(3, WoodLargeMenuItem)
    End Sub

    Private Sub RectangleWhite(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleWhiteMenuItem.Click
        select_drawstop_style(4, RectangleWhiteMenuItem)
    End Sub

    Private Sub RectangleWood(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleWoodMenuItem.Click
        select_drawstop_style(5, RectangleWoodMenuItem)
    End Sub

    Private Sub WhiteVeryLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteVeryLargeMenuItem.Click
        select_drawstop_style(6, WhiteVeryLargeMenuItem)
    End Sub

    Private Sub WoodVeryLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoodVeryLargeMenuItem.Click
        select_drawstop_style(7, WoodVeryLargeMenuItem)
    End Sub

    Private Sub WhiteTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteTabMenuItem.Click
        select_drawstop_style(8, WhiteTabMenuItem)
    End Sub

    Private Sub RedTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedTabMenuItem.Click
        select_drawstop_style(9, RedTabMenuItem)
    End Sub

    Private Sub YellowTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YellowTabMenuItem.Click
        select_drawstop_style(10, YellowTabMenuItem)
    End Sub

    ' Only the item of the selected style stays checked.
    Private Sub select_drawstop_style(ByVal style As Integer, ByVal item As ToolStripMenuItem)
        knobSelectedStyle = style
        ' Entries that are not menu items, such as separators, are skipped; the item is matched by
        ' reference, so a click on any style leaves exactly that one checked.
        For Each styleItem As ToolStripItem In MenuDrawstopStyle.DropDownItems
            If TypeOf styleItem Is ToolStripMenuItem Then CType(styleItem, ToolStripMenuItem).Checked = styleItem Is item
        Next
    End Sub

End Class
