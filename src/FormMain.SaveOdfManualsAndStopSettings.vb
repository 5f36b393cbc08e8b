' Saves the generated organ definition text from the editor form to disk, and holds the main
' form's handlers that copy control values into the shared manual, Rank and stopRank arrays.
' Saving builds a file name from the organ name and uniqueID, asks for a folder when ODF_Path does
' not exist, and keeps one earlier copy under a _back suffix before writing the RichTextBox text
' as plain text. The manual radio buttons set activeManual, and the trackbar, pitch and
' transposition handlers write into stopRank(activeManual, activeRank), so the manual must be
' selected before those edits land in the intended slot. The manual check boxes keep each coupler
' check box enabled only while every manual it joins is active.
Option Strict Off
Option Explicit On

Imports System.IO


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saving also changes the button colour: orange while writing, red if the first write throws,
    ''' and forest green once the size loop ends.
    ''' </summary>
    Public Sub Save_the_ODF()

        Dim message As String = ""

        ' PlainText makes SaveFile write the control's text without RTF formatting codes, so the
        ' file holds the bare XML.
        filetype = RichTextBoxStreamType.PlainText
        ' Example: an organ name of " MyOrgan " with uniqueID 42 gives "MyOrgan-(42)" followed by
        ' the fixed extension, so each organ ID gets its own file name.
        ODF_Name = Trim(TextBoxOrganName.Text) + "-(" + uniqueID.ToString + ")" + ".CustomOrgan_Hauptwerk_xml"


        ' If the saved folder is gone, the user must pick a new one; cancelling the dialog leaves
        ' the routine before anything is written or renamed.
        If My.Computer.FileSystem.DirectoryExists(ODF_Path) Then
        Else

            '-         Update the organ path
            '           get the top installation path
            If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' The chosen folder is kept in ODF_Path, so later saves reuse it without asking again.
            ODF_Path = FolderBrowserDialog1.SelectedPath
        End If

        Dim ODF_path_and_name As String
        ' A "/" separator is added unless the path already ends with one, so "C:\Organs" becomes
        ' "C:\Organs/" plus the file name.
        If Not Microsoft.VisualBasic.Right(ODF_Path, 1) = "/" Then
            ODF_path_and_name = ODF_Path & "/" & ODF_Name
        Else
            ODF_path_and_name = ODF_Path & ODF_Name
        End If

        '-         test if file exist on disk
        If My.Computer.FileSystem.FileExists(ODF_path_and_name) Then
            ' Only one backup is kept: an older _back file is deleted first, because RenameFile
            ' fails when the target name already exists.
            If My.Computer.FileSystem.FileExists(ODF_path_and_name & "_back") Then My.Computer.FileSystem.DeleteFile(ODF_path_and_name + "_back")

            ' RenameFile takes a bare new name, not a path, so the backup stays in the same folder
            ' as the original.
            My.Computer.FileSystem.RenameFile(ODF_path_and_name, ODF_Name & "_back")
            If French Then
                ' The message is built here but is never shown by this routine.
                message = "Votre ODF précedent : " & ODF_Name & " a été renommé : " & ODF_path_and_name & "_back" & vbCrLf
            Else
                message = "Previous ODF : " & ODF_Name & " has been renamed : " & ODF_path_and_name & "_back" & vbCrLf
            End If
        End If

        ' These two checks only show a warning; the save below still runs, even with empty text.
        If FormODF.RTB.Text = "" Then
            MsgBox("no ODF")
        End If


        If FormODF.RTB.Text = Nothing Then
            MsgBox("ODF empty")
        End If


        '-     Save the actual ODF file

        Try
            Button_Save_ODF.BackColor = Color.Orange
            ' This first write is the only one guarded by Try; a failure here turns the button red
            ' and stops before the size loop.
            FormODF.RTB.SaveFile(ODF_path_and_name, filetype)

        Catch ex As Exception
            Button_Save_ODF.BackColor = Color.Red
            MsgBox("Your ODF has not been saved !!!")
            Exit Sub
        End Try

        ' Len counts characters while the file size below counts bytes, so text with accented
        ' characters can give a file longer than textLength.
        Dim textLength As Integer = Len(FormODF.RTB.Text)
        Dim fileLength As Integer = 0


        ' fileLength starts at 0, so any non-empty text is written again at least once. The size
        ' shown in the final message comes from this loop. Empty text skips the loop and reports
        ' 0. The loop compares the character count of the text with the byte size of the file.
        While fileLength < textLength


            ' Each pass overwrites the same file and then reads its size back from disk.
            FormODF.RTB.SaveFile(ODF_path_and_name, filetype)
            Dim info As FileInfo = My.Computer.FileSystem.GetFileInfo(ODF_path_and_name)
            ' FileInfo.Length is a Long and is narrowed to Integer here under Option Strict Off.
            fileLength = info.Length
            ' The progress bar's maximum is the character count of the text, and each rewrite
            ' moves it forward by one step.
            ProgressBar.Maximum = Len(FormODF.RTB.Text)
            ProgressBar.Value += 1
            ' DoEvents lets the form repaint, so the orange button and the progress bar update
            ' while the loop runs.
            Application.DoEvents()
        End While

        Button_Save_ODF.BackColor = Color.ForestGreen

        Button_Save_ODF.BackColor = Color.ForestGreen
        If French Then
            ' The reported size is the last size read in the loop, and the line count comes from
            ' the editor, not from the file.
            MsgBox("Votre ODF a été sauvegardé comme : " + vbCrLf + ODF_path_and_name + vbCrLf + "Taille du fichier ODF = " + fileLength.ToString + vbCrLf & FormODF.RTB.Lines.Count & " lignes de code XML.")
        Else
            MsgBox("Your ODF has been saved as : " + vbCrLf + ODF_path_and_name + vbCrLf + "ODF length = " + fileLength.ToString + vbCrLf & FormODF.RTB.Lines.Count & " lines of XML code.")


        End If
    End Sub


    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked; only the newly checked button sets
    ''' activeManual, but every firing repaints and resets activeRank.
    ''' </summary>
    Private Sub RadioButtonGreat_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonGreat.CheckedChanged

        If RadioButtonGreat.Checked Then

            activeManual = Great
        End If
        ' The paint routine is called directly with Nothing for sender and arguments, not through
        ' a paint event.
        PanelRank_Paint(Nothing, Nothing)
        ' activeRank becomes nbr_Of_Ranks, one past the indices 0 to nbr_Of_Ranks - 1 that the
        ' enclosure loops below visit.
        activeRank = nbr_Of_Ranks
    End Sub


    ''' <summary>
    ''' Same pattern as the Great button: set activeManual when checked, then repaint and reset
    ''' activeRank.
    ''' </summary>
    Private Sub RadioButtonswell_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonswell.CheckedChanged
        If RadioButtonSwell.Checked Then
            activeManual = Swell
        End If
        PanelRank_Paint(Nothing, Nothing)
        activeRank = nbr_Of_Ranks

    End Sub


    Private Sub RadioButtonpositive_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonpositive.CheckedChanged
        If RadioButtonPositive.Checked Then

            activeManual = Positive
        End If
        PanelRank_Paint(Nothing, Nothing)
        activeRank = nbr_Of_Ranks

    End Sub


    Private Sub RadioButtonChoir_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonChoir.CheckedChanged
        If RadioButtonChoir.Checked Then

            activeManual = choir
        End If
        PanelRank_Paint(Nothing, Nothing)
        activeRank = nbr_Of_Ranks

    End Sub


    Private Sub RadioButtonPedal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonPedal.CheckedChanged
        If RadioButtonPedal.Checked Then

            activeManual = Pedal
        End If
        PanelRank_Paint(Nothing, Nothing)
        activeRank = nbr_Of_Ranks
    End Sub


    ''' <summary>
    ''' Adding or removing a manual also turns its radio button on or off, so an inactive manual
    ''' cannot become activeManual through this button.
    ''' </summary>
    Private Sub CheckBox_Add_Swell_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox_Add_Swell.CheckedChanged

        If CheckBox_Add_Swell.Checked Then
            manual(Swell).is_Actived = True
            CheckBox_Add_Swell.BackColor = Color.DarkGreen

            RadioButtonSwell.Enabled = True
        Else
            manual(Swell).is_Actived = False
            CheckBox_Add_Swell.BackColor = Color.LightGreen
            RadioButtonSwell.Enabled = False

        End If

        ' The key-count box takes the check box colour, dark when the manual is active and light
        ' when it is not.
        TextBoxKeySwell.BackColor = CheckBox_Add_Swell.BackColor

        ' Couplers 10 to 12 depend on the Swell alone, so they follow its state directly.
        CheckBoxCoupler10.Enabled = manual(Swell).is_Actived
        CheckBoxCoupler11.Enabled = manual(Swell).is_Actived
        CheckBoxCoupler12.Enabled = manual(Swell).is_Actived

        ' Two-manual couplers are set in the handlers of both manuals they join; for example
        ' Coupler13 is also set in the Pedal handler, so it is enabled only when both boxes are
        ' checked, whichever was clicked last.
        CheckBoxCoupler13.Enabled = manual(Swell).is_Actived And manual(Pedal).is_Actived
        CheckBoxCoupler14.Enabled = manual(Swell).is_Actived And manual(Pedal).is_Actived
        CheckBoxCoupler15.Enabled = manual(Swell).is_Actived And manual(Pedal).is_Actived

        CheckBoxCoupler16.Enabled = manual(Swell).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler17.Enabled = manual(Swell).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler18.Enabled = manual(Swell).is_Actived And manual(Great).is_Actived

        CheckBoxCoupler26.Enabled = manual(Swell).is_Actived And manual(Positive).is_Actived

        CheckBoxCoupler30.Enabled = manual(Swell).is_Actived And manual(choir).is_Actived

        CheckBoxCoupler31.Enabled = manual(Swell).is_Actived And manual(Positive).is_Actived
        CheckBoxCoupler32.Enabled = manual(Swell).is_Actived And manual(Positive).is_Actived
        CheckBoxCoupler33.Enabled = manual(Swell).is_Actived And manual(Positive).is_Actived

        CheckBoxCoupler35.Enabled = manual(Swell).is_Actived And manual(Great).is_Actived


        CheckBoxCoupler37.Enabled = manual(Swell).is_Actived And manual(choir).is_Actived


        CheckBoxCoupler38.Enabled = manual(Swell).is_Actived And manual(Pedal).is_Actived

    End Sub


    ''' <summary>
    ''' Same pattern as the Swell handler for the Positive manual and the couplers that involve it.
    ''' </summary>
    Private Sub CheckBox_Add_Positive_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox_Add_Positive.CheckedChanged
        If CheckBox_Add_Positive.Checked Then
            manual(Positive).is_Actived = True
            CheckBox_Add_Positive.BackColor = Color.DarkBlue
            RadioButtonPositive.Enabled = True
        Else
            manual(Positive).is_Actived = False
            CheckBox_Add_Positive.BackColor = Color.LightSteelBlue
            RadioButtonPositive.Enabled = False

        End If

        TextBoxKeyPosit.BackColor = CheckBox_Add_Positive.BackColor


        CheckBoxCoupler19.Enabled = manual(Positive).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler20.Enabled = manual(Positive).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler21.Enabled = manual(Positive).is_Actived And manual(Great).is_Actived


        CheckBoxCoupler25.Enabled = manual(Positive).is_Actived And manual(Pedal).is_Actived


        CheckBoxCoupler26.Enabled = manual(Positive).is_Actived And manual(Swell).is_Actived

        ' Coupler27 is the only Positive coupler here that needs no second manual.
        CheckBoxCoupler27.Enabled = manual(Positive).is_Actived


        CheckBoxCoupler28.Enabled = manual(Positive).is_Actived And manual(choir).is_Actived

        CheckBoxCoupler31.Enabled = manual(Positive).is_Actived And manual(Swell).is_Actived
        CheckBoxCoupler32.Enabled = manual(Positive).is_Actived And manual(Swell).is_Actived
        CheckBoxCoupler33.Enabled = manual(Positive).is_Actived And manual(Swell).is_Actived

    End Sub


    ''' <summary>
    ''' Choir has no single-manual coupler; every coupler it touches also needs Great, Positive,
    ''' Pedal or Swell.
    ''' </summary>
    Private Sub CheckBox_Add_Choir_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox_Add_Choir.CheckedChanged
        If CheckBox_Add_Choir.Checked Then
            manual(choir).is_Actived = True
            CheckBox_Add_Choir.BackColor = Color.DarkMagenta
            RadioButtonChoir.Enabled = True
        Else
            manual(choir).is_Actived = False
            CheckBox_Add_Choir.BackColor = Color.Plum
            RadioButtonChoir.Enabled = False
        End If


        TextBoxKeyChoir.BackColor = CheckBox_Add_Choir.BackColor

        CheckBoxCoupler22.Enabled = manual(choir).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler23.Enabled = manual(choir).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler24.Enabled = manual(choir).is_Actived And manual(Great).is_Actived

        CheckBoxCoupler28.Enabled = manual(choir).is_Actived And manual(Positive).is_Actived

        CheckBoxCoupler29.Enabled = manual(choir).is_Actived And manual(Pedal).is_Actived


        CheckBoxCoupler30.Enabled = manual(choir).is_Actived And manual(Swell).is_Actived

        CheckBoxCoupler37.Enabled = manual(choir).is_Actived And manual(Swell).is_Actived

        ' Unlike the other manual handlers, this one also redraws the coupler panel afterwards.
        PanelCouplers_Paint(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Great and Pedal copy the check state straight into is_Actived and change no colours or radio
    ''' buttons.
    ''' </summary>
    Private Sub CheckBox_Add_Great_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox_Add_Great.CheckedChanged
        manual(Great).is_Actived = CheckBox_Add_Great.Checked


        CheckBoxCoupler04.Enabled = manual(Great).is_Actived
        CheckBoxCoupler05.Enabled = manual(Great).is_Actived
        CheckBoxCoupler06.Enabled = manual(Great).is_Actived

        CheckBoxCoupler07.Enabled = manual(Great).is_Actived And manual(Pedal).is_Actived
        CheckBoxCoupler08.Enabled = manual(Great).is_Actived And manual(Pedal).is_Actived
        CheckBoxCoupler09.Enabled = manual(Great).is_Actived And manual(Pedal).is_Actived

        CheckBoxCoupler16.Enabled = manual(Great).is_Actived And manual(Swell).is_Actived
        CheckBoxCoupler17.Enabled = manual(Great).is_Actived And manual(Swell).is_Actived
        CheckBoxCoupler18.Enabled = manual(Great).is_Actived And manual(Swell).is_Actived

        CheckBoxCoupler19.Enabled = manual(Great).is_Actived And manual(Positive).is_Actived
        CheckBoxCoupler20.Enabled = manual(Great).is_Actived And manual(Positive).is_Actived
        CheckBoxCoupler21.Enabled = manual(Great).is_Actived And manual(Positive).is_Actived

        CheckBoxCoupler22.Enabled = manual(Great).is_Actived And manual(choir).is_Actived
        CheckBoxCoupler23.Enabled = manual(Great).is_Actived And manual(choir).is_Actived
        CheckBoxCoupler24.Enabled = manual(Great).is_Actived And manual(choir).is_Actived

        CheckBoxCoupler35.Enabled = manual(Great).is_Actived And manual(Swell).is_Actived


        CheckBoxCoupler36.Enabled = manual(Great).is_Actived And manual(Pedal).is_Actived


    End Sub


    ''' <summary>
    ''' Couplers 01 to 03 and 34 depend on the Pedal alone; the rest also need a second manual.
    ''' </summary>
    Private Sub CheckBox_Add_Pedal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox_Add_Pedal.CheckedChanged
        manual(Pedal).is_Actived = CheckBox_Add_Pedal.Checked


        CheckBoxCoupler01.Enabled = manual(Pedal).is_Actived
        CheckBoxCoupler02.Enabled = manual(Pedal).is_Actived
        CheckBoxCoupler03.Enabled = manual(Pedal).is_Actived

        CheckBoxCoupler07.Enabled = manual(Pedal).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler08.Enabled = manual(Pedal).is_Actived And manual(Great).is_Actived
        CheckBoxCoupler09.Enabled = manual(Pedal).is_Actived And manual(Great).is_Actived


        CheckBoxCoupler13.Enabled = manual(Pedal).is_Actived And manual(Swell).is_Actived
        CheckBoxCoupler14.Enabled = manual(Pedal).is_Actived And manual(Swell).is_Actived
        CheckBoxCoupler15.Enabled = manual(Pedal).is_Actived And manual(Swell).is_Actived

        CheckBoxCoupler25.Enabled = manual(Pedal).is_Actived And manual(Positive).is_Actived

        CheckBoxCoupler29.Enabled = manual(Pedal).is_Actived And manual(choir).is_Actived


        CheckBoxCoupler34.Enabled = manual(Pedal).is_Actived

        CheckBoxCoupler36.Enabled = manual(Pedal).is_Actived And manual(Great).is_Actived


        CheckBoxCoupler38.Enabled = manual(Pedal).is_Actived And manual(Swell).is_Actived

    End Sub


    Private Sub TrackBarVolume36_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TrackBarVolume36.Scroll

        Labelvolume36.Text = "Bass Level " + CStr(TrackBarVolume36.Value)
        ' The value goes to the rank at activeManual and activeRank, so it only reaches the
        ' intended stop if that pair was selected first.
        stopRank(activeManual, activeRank).volume36 = TrackBarVolume36.Value

    End Sub


    Private Sub TrackBarVolume96_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TrackBarVolume96.Scroll

        LabelVolume96.Text = "Treeble " + CStr(TrackBarVolume96.Value)
        stopRank(activeManual, activeRank).volume96 = TrackBarVolume96.Value

    End Sub


    Private Sub TrackBarReverb_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TrackBarReverb.Scroll

        LabelReverb.Text = CStr(TrackBarReverb.Value) + " (ms)"
        ' The label shows the value in milliseconds, and the same number is stored as reverbTail.
        stopRank(activeManual, activeRank).reverbTail = TrackBarReverb.Value

    End Sub


    Private Sub TextBoxPitch36_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxPitch36.TextChanged

        ' Val reads the leading number and gives 0 for text without one; for example "12000" is
        ' replaced by "9000".
        If Val(TextBoxPitch36.Text) > 9000 Then
            ' Setting Text here raises TextChanged again, and that second run finds the value in
            ' range and stores it.
            TextBoxPitch36.Text = 9000
        End If
        If Val(TextBoxPitch36.Text) < -9000 Then
            TextBoxPitch36.Text = -9000
        End If

        ' The stored pitch is always within -9000 to 9000 because of the clamps above.
        stopRank(activeManual, activeRank).pitch36 = Val(TextBoxPitch36.Text)

    End Sub


    Private Sub TextBoxPitch96_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxPitch96.TextChanged

        If Val(TextBoxPitch96.Text) > 9000 Then
            TextBoxPitch96.Text = 9000
        End If
        If Val(TextBoxPitch96.Text) < -9000 Then
            TextBoxPitch96.Text = -9000
        End If
        ' Same clamping and storing as the bass pitch box, applied to pitch96.
        stopRank(activeManual, activeRank).pitch96 = Val(TextBoxPitch96.Text)

    End Sub


    Private Sub TrackBarTuningError_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TrackBarTuningError.Scroll
        ' The / operator gives a Double, so a trackbar value of 7 yields 1.4 before it is
        ' assigned.
        maxTuningError = TrackBarTuningError.Value / 5
        LabelTuningError.Text = maxTuningError.ToString

    End Sub


    ''' <summary>
    ''' Checked only when the box loses focus, so the user can type freely; the range is 12 to 61
    ''' keys.
    ''' </summary>
    Private Sub TextBoxKeyGreat_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxKeyGreat.LostFocus
        ' value is read once, so for "70" the box becomes 61, and for empty or non-numeric text
        ' Val gives 0, which becomes 12.
        Dim value As Double = Val(TextBoxKeyGreat.Text)
        If value > 61 Then
            TextBoxKeyGreat.Text = 61
        End If
        If value < 12 Then
            TextBoxKeyGreat.Text = 12
        End If
        ' numberOfKeys is read back from the box after clamping, so it always matches what the
        ' user sees.
        manual(Great).numberOfKeys = Val(TextBoxKeyGreat.Text)
    End Sub


    ''' <summary>
    ''' Same 12 to 61 range for the Positive manual.
    ''' </summary>
    Private Sub TextBoxKeyPosit_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxKeyPosit.LostFocus
        Dim value As Double = Val(TextBoxKeyPosit.Text)
        If value > 61 Then
            TextBoxKeyPosit.Text = 61
        End If
        If value < 12 Then
            TextBoxKeyPosit.Text = 12
        End If
        manual(Positive).numberOfKeys = Val(TextBoxKeyPosit.Text)

    End Sub


    ''' <summary>
    ''' Same 12 to 61 range for the Swell manual.
    ''' </summary>
    Private Sub TextBoxKeySwell_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxKeySwell.LostFocus
        Dim value As Double = Val(TextBoxKeySwell.Text)
        If value > 61 Then
            TextBoxKeySwell.Text = 61
        End If
        If value < 12 Then
            TextBoxKeySwell.Text = 12
        End If
        manual(Swell).numberOfKeys = Val(TextBoxKeySwell.Text)
    End Sub


    ''' <summary>
    ''' Same 12 to 61 range for the Choir manual.
    ''' </summary>
    Private Sub TextBoxKeyChoir_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxKeyChoir.LostFocus
        Dim value As Double = Val(TextBoxKeyChoir.Text)
        If value > 61 Then
            TextBoxKeyChoir.Text = 61
        End If
        If value < 12 Then
            TextBoxKeyChoir.Text = 12
        End If
        manual(choir).numberOfKeys = Val(TextBoxKeyChoir.Text)
    End Sub

    ''' <summary>
    ''' The pedalboard uses a smaller upper bound of 32 keys, with the same lower bound of 12.
    ''' </summary>
    Private Sub TextBoxKeyPedal_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxKeyPedal.LostFocus

        Dim value As Double = Val(TextBoxKeyPedal.Text)
        If value > 32 Then
            TextBoxKeyPedal.Text = 32
        End If
        If value < 12 Then
            TextBoxKeyPedal.Text = 12
        End If
        manual(Pedal).numberOfKeys = Val(TextBoxKeyPedal.Text)
    End Sub


    Private Sub Button_Show_Edit_ODF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Edit_ODF.Click

        ' The buffer is copied in only when the editor is empty, so text already edited in the
        ' editor is never overwritten here.
        If FormODF.RTB.Text = "" And Not ODF_Buffer = "" Then FormODF.RTB.Text = ODF_Buffer
        FormODF.Show()
    End Sub


    Private Sub TextBoxSampleFolder_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxSampleSet.TextChanged
        ' This writes to Rank indexed by activeRank alone, not to stopRank, so it does not depend
        ' on activeManual; non-numeric text stores 0.
        Rank(activeRank).sampleSet = Val(TextBoxSampleSet.Text)
    End Sub


    Private Sub CheckBoxRelease_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBoxMediumRelease.CheckedChanged
        If CheckBoxMediumRelease.Checked Then
            ' The flag is kept as the strings "Y" or "N" rather than a Boolean.
            Rank(activeRank).withSeparateMediumRelease = "Y"
        Else
            Rank(activeRank).withSeparateMediumRelease = "N"
        End If
    End Sub

    ''' <summary>
    ''' The transposition values are 100 per semitone: 4, 0, 7, 10 and 12 semitones up, and 12 down.
    ''' </summary>
    Private Sub RadioButton_Transpo3rd(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonTranspo3.CheckedChanged
        ' These handlers do not test Checked, so each one runs whenever its button is checked or
        ' unchecked.
        stopRank(activeManual, activeRank).transpo = 400
    End Sub
    Private Sub RadioButton_Transpo0(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonTranspo0.CheckedChanged
        stopRank(activeManual, activeRank).transpo = 0


    End Sub
    Private Sub RadioButton_Transpo5th(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonTranspo5.CheckedChanged
        stopRank(activeManual, activeRank).transpo = 700

    End Sub
    Private Sub RadioButton_Transpo7th(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonTranspo7.CheckedChanged
        stopRank(activeManual, activeRank).transpo = 1000
    End Sub
    Private Sub RadioButton_OctaveUp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonOctaveUp.CheckedChanged
        stopRank(activeManual, activeRank).transpo = 1200
    End Sub
    Private Sub RadioButton_OctaveDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonOctaveDown.CheckedChanged
        stopRank(activeManual, activeRank).transpo = -1200

    End Sub

    Private Sub TextBoxDisplayedName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxDisplayedName.TextChanged
        ' Every keystroke copies the whole box text into the current stop's displayedName.
        stopRank(activeManual, activeRank).displayedName = TextBoxDisplayedName.Text
    End Sub


    ''' <summary>
    ''' The menu item is toggled by hand here; only switching it on changes the ranks, and switching
    ''' it off leaves their enclosure values as they were.
    ''' </summary>
    Private Sub AllSwellIsEnclosed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllSwellIsEnclosedMenu.Click

        AllSwellIsEnclosedMenu.Checked = Not AllSwellIsEnclosedMenu.Checked
        If AllSwellIsEnclosedMenu.Checked Then
            For i As Integer = 0 To nbr_Of_Ranks - 1
                ' Each rank slot of the Swell manual, from 0 to nbr_Of_Ranks - 1, is tied to the
                ' Swell's box ID, whether or not the slot is in use.
                stopRank(Swell, i).enclosure = swBoxID(Swell)
                ' A model of 0 is raised to 1 so an enclosed rank always has a box model; models
                ' already set are kept.
                If stopRank(Swell, i).swellBoxModel = 0 Then stopRank(Swell, i).swellBoxModel = 1
            Next
            ' The swell box counter is raised to at least 1 once any manual is fully enclosed.
            If NumericSwellBox.Value = 0 Then NumericSwellBox.Value = 1
        End If
    End Sub


    ''' <summary>
    ''' Same as the Swell menu, using the Positive manual's box ID.
    ''' </summary>
    Private Sub AllPositiveIsEnclosed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllPositiveIsEnclosedMenu.Click
        AllPositiveIsEnclosedMenu.Checked = Not AllPositiveIsEnclosedMenu.Checked
        If AllPositiveIsEnclosedMenu.Checked Then
            For i As Integer = 0 To nbr_Of_Ranks - 1
                stopRank(Positive, i).enclosure = swBoxID(Positive)
                If stopRank(Positive, i).swellBoxModel = 0 Then stopRank(Positive, i).swellBoxModel = 1
            Next
            ' All three enclosure menus share this one counter control.
            If NumericSwellBox.Value = 0 Then NumericSwellBox.Value = 1
        End If
    End Sub


    ''' <summary>
    ''' Same as the Swell menu, using the Choir manual's box ID.
    ''' </summary>
    Private Sub AllChoirIsEnclosed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllChoirIsEnclosedMenu.Click
        AllChoirIsEnclosedMenu.Checked = Not AllChoirIsEnclosedMenu.Checked
        If AllChoirIsEnclosedMenu.Checked Then
            For i As Integer = 0 To nbr_Of_Ranks - 1
                stopRank(choir, i).enclosure = swBoxID(choir)
                If stopRank(choir, i).swellBoxModel = 0 Then stopRank(choir, i).swellBoxModel = 1
            Next
            If NumericSwellBox.Value = 0 Then NumericSwellBox.Value = 1
        End If
    End Sub

End Class
