' Handles the main form's help menu, its duration and page-option controls, the console-look
' controls and the Options menu. Each help item builds a multi-line message in French or English,
' chosen by the French flag, and shows it in an OK-only message box without changing any data. The
' other handlers copy a control's current value into shared state: the duration fields of the rank
' picked by activeRank, the allow*Page flags, console style and position fields, divisionalStyle,
' labelstyle, and the tremulant fields of the stop at activeManual and activeRank. Picture boxes
' change no style themselves; they check a radio button, whose CheckedChanged handler stores the
' style number.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


#Region "ENCLOSED manuals"

    ''' <summary>
    ''' Shows help on enclosing manuals or single stops in a swell box. Both languages carry the
    ''' same four points, and the text names the valid swellbox models as 1, 2 and 3.
    ''' </summary>
    Private Sub help_EnclosedManuals(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEnclosedManuals.Click
        ' Declared as Object but only ever holds strings, so each += joins two strings and the
        ' message grows line by line.
        Dim message As Object
        If French = True Then
            message = "Vous pouvez enfermer dans une boîte d'expression, tout un clavier ou seulement quelques jeux."
            message += vbCrLf + "Pour enfermer un clavier entier, utilisez le menu Options ou cochez ""is enclosed"" " + _
                       "pour chaque jeu séparément."
            message += vbCrLf + "Il y a 3 modeles pré-reglés de swell box, le modèle normal est le n° 1."
            message += vbCrLf + "SVP, vérifiez toujours que chaque jeu enfermé utilise un modèle de swellbox égal à 1, 2 ou 3."
            ' The style 0& means a box with only an OK button, and the third argument is the box
            ' title.
            MsgBox(message, 0&, "CLAVIERS ENFERMES")
        Else
            message = "You can enclose any manual, or only enclose some stops."
            message += vbCrLf + "To enclose an entire manual, you can use the menu Options or check ""is enclosed"" " + _
                       "for each stop separately."
            message += vbCrLf + "They are 3 preset models of swell box, the normal one is number 1."
            message += vbCrLf + "Please check that each enclosed stop has its swellbox model equal to 1, 2 or 3."
            MsgBox(message, 0&, "ENCLOSED MANUALS")

        End If
    End Sub

#End Region

#Region "TREBLE AND BASS PITCH"
    ''' <summary>
    ''' Shows help on the bass and treble pitch fields (pitch36 and pitch96), which are measured in
    ''' cents, with the suggested range and the uses of small chorus values and transposing presets.
    ''' </summary>
    Private Sub help_TrebleAndBassPitch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrebleAndBassPitchToolStripMenuItem.Click
        Dim message As Object
        If French = True Then
            message = "Le Pitch (hauteur du son) est determiné dans le fichier pattern qui décrit chaque jeu d'un sample-set," + _
                      " mais il peut aussi etre changé dans Fenverex."
            message += vbCrLf + "Vous pouvez modifier le Pitch pour accorder un jeu, par exemple quand vous des jeux " + _
                       "venant de differents sample-sets."
            message += vbCrLf + "Vous pouvez aussi utiliser Pitch pour creer de nouveaux jeux ,comme des mutations, en transposant. " + _
                       "L'unité de Pitch est le cent."
            message += vbCrLf + "En principe, le pitch doit etre le même pour les basses (pitch36) et les notes hautes (pitch96)."
            message += vbCrLf + "Les Radio Boutons sont des valeurs préselectionnées de pitch pour creer des tierces, quintes, octaves etc."
            message += vbCrLf + "Des petites valeurs, comme 8, 9, 10, servent aussi à creer un effet de chorus comme pour la voix celeste."
            message += vbCrLf + "Les valeurs min et max conseillées sont -2400 et + 2400 (- ou + 2 octaves)."
            MsgBox(message, 0&, "TREBLE & BASS PITCH")
        Else
            message = "Pitch is set in the pattern file for each sample-set, but can be edited in Fenverex."
            message += vbCrLf + "You can use Pitch to tune a stop, for example when you mix stops from different " + _
                       "sample-sets."
            message += vbCrLf + "You can use Pitch to create new stops , as mutations, by transposing. " + _
                       "Pitch unit is the cent."
            message += vbCrLf + "Normally, the pitch value must be the same for the bass and hight notes."
            message += vbCrLf + "The Transpose Radio Buttons use preset values of the pitch to create 3rd, 5th, octave etc."
            message += vbCrLf + "Small values, like 8, 9, 10, are used to create a chorus effect like voix celeste."
            message += vbCrLf + "Suggested min and max values are -2400 and + 2400 (- or + 2 octaves)."
            MsgBox(message, 0&, "TREBLE & BASS PITCH")
        End If
    End Sub

#End Region

#Region "PIPES LAYOUT"
    ''' <summary>
    ''' Lists the six pipe-layout cases by number with their wording; it only explains the numbering
    ''' and sets nothing.
    ''' </summary>
    Private Sub help_PipesLayout(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPipesLayout.Click
        Dim message As Object
        If French = True Then
            message = "Case 1 : Division selon Ut,Ut# ,Ut à gauche, basses aux extrémités"
            message += vbCrLf + "Case 2 : Division selon Ut,Ut# ,Ut à droite, basses aux extrémités"
            message += vbCrLf + "Case 3 : Division selon Ut,Ut# ,Ut à gauche, basses au centre"
            message += vbCrLf + "Case 4 : Division selon Ut,Ut# ,Ut à droite, basses au centre"
            message += vbCrLf + "Case 5 : Lineaire, basses à gauche"
            message += vbCrLf + "Case 6 : Linéaire, basses à droite"
            MsgBox(message, 0&, "DISPOSITION DES TUYAUX")
        Else
            message = "Case 1 : C,C# divided,C left, bass outermost"
            message += vbCrLf + "Case 2 : C,C# divided,C right, bass outermost"
            message += vbCrLf + "Case 3 : C,C# divided,C left, bass innermost"
            message += vbCrLf + "Case 4 : C,C# divided,C right, bass innermost"
            message += vbCrLf + "Case 5 : Linear, bass on the left"
            message += vbCrLf + "Case 6 : Linear, bass on the right"
            MsgBox(message, 0&, "PIPES LAYOUT")
        End If

    End Sub
#End Region

#Region "Select Stop"
    ''' <summary>
    ''' Explains that a left click adds a stop to a manual and a right click removes it.
    ''' </summary>
    Private Sub help_SelectUnselectAStop(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSelectUnselectAStop.Click
        Dim message As String
        If French = True Then
            ' Because message starts empty and every line is added as vbCrLf plus text, the box
            ' opens with a blank first line.
            message = ""
            message = message + vbCrLf + "Pour ajouter un jeu à un clavier : click gauche"
            message = message + vbCrLf + "Pour enlever un jeu : click droit"
            MsgBox(message, 0&, "AJOUTER / ENLEVER UN JEU")
        Else
            message = ""
            message = message + vbCrLf + "To set a stop : click left"
            message = message + vbCrLf + "To remove a stop : click right"
            MsgBox(message, 0&, "Select /Unselect a stop")
        End If
    End Sub
#End Region

#Region "MIXING STOPS FROM DIFFERENT SAMPLE-SET"
    ''' <summary>
    ''' Explains how to merge the Pat files of several sample-sets into one file and renumber
    ''' clashing [Required] and [Rank] sections. It also covers balancing tuning with
    ''' Pitch36/Pitch96 and level with volume36/volume96, in decibels.
    ''' </summary>
    Private Sub help_MixingStopsFromDifferentSamplesets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMixingStopsFromDifferentSamplesets.Click
        Dim message As String
        If French = True Then
            message = ""
            message = message + vbCrLf + "Pour mélanger 2 ou plusieurs sample-sets vous devez créer un nouveau fichier Pat."
            message = message + vbCrLf + "Ce fichier Pat réunit en un seul fichier les fichiers Pat des sample-sets requis."
            message = message + vbCrLf + "Cela se fait facilement avec le bloc-note (notepad) et de simples opérations copier/coller."
            message = message + vbCrLf + "Il faudra ensuite changer le numéro de certaines sections [Required] et [Rank], car deux sections ne doivent pas avoir le meme nom."
            message = message + vbCrLf + "L'ordre des sections n'a aucune importance."
            message = message + vbCrLf + "Si les orgues mixés ne sont pas au même diapason, vous devrez utiliser/ajouter/modifier les parametres Pitch36 et Pitch96."
            message = message + vbCrLf + "Sinon, l'ajout ou la modification des paramètres de Pich n'est pas nécéssaire."
            message = message + vbCrLf + "De même, pour équilibrer les niveaux, utilisez si besoin volume36/volume96 (unité= déciBel)."
            MsgBox(message, 0&, "COMBINER DES JEUX DE DIFFERENTS SAMPLE-SETS")
        Else
            message = ""
            message = message + vbCrLf + "To mix stops from several different sample-sets, you must create a new Pat file."
            message = message + vbCrLf + "This Pat file merges in a new files the pat files of the required sample-sets. "
            message = message + vbCrLf + "This is done easily with a text editor (notepad), only using Copy and Paste."
            message = message + vbCrLf + "Then you will have to change the number of some [Required] and [Rank] sections, because no sections can share the same name."
            message = message + vbCrLf + "The order of the sections is not important."
            message = message + vbCrLf + "If the mixed stops are not tuned at the same pitch, use/add/edit the Pitch36 & Pitch96 parameters."
            message = message + vbCrLf + "Otherwise adding/editing Pitch parameters is not required."
            message = message + vbCrLf + "To balance amplitude levek, use volume36/volume96 (unit= deciBel.)"
            MsgBox(message, 0&, "MIXING STOPS FROM DIFFERENT SAMPLE-SETS")
        End If
    End Sub
#End Region

#Region "SHORT,MEDIUM, NORMAL RELEASE"
    ''' <summary>
    ''' Describes single-file and multi-release samples and notes that short and medium release need
    ''' maximum note durations in ms. Those durations are the values edited in TextBoxShortDuration
    ''' and TextBoxMediumDuration below.
    ''' </summary>
    Private Sub help_ShortMediumNormalRelease(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuShortMediumNormalRelease.Click
        Dim message As String
        If French = True Then
            message = ""
            message = message + "L'attaque, la boucle infinie et le release (relachement) d'une note peuvent être contenus dans un seul fichier."
            message = message + vbCrLf + "Mais le release normal peut être écrit dans un fichier séparé, un sample-set peut aussi être multi-release."
            message = message + vbCrLf + "Chaque jeu peut donc avoir un ou plusieurs dossiers pour stocker les releases de ses notes ."
            message = message + vbCrLf + "On peut avoir ainsi des releases courts pour des notes courtes, des releases moyens pour des notes de durée moyenne"
            message = message + vbCrLf + "Ces informations doivent être écrites dans le fichier PAT décrivant le sample-set."
            message = message + vbCrLf + "Si on utilise le short et/ou medium release, il faut aussi indiquer en ms la durée maximum des notes."
            message = message + vbCrLf + "Les 3 boites à cocher sont en lecture seule, mais les durées short et medium sont changeables dans Fenverex."
            MsgBox(message, 0&, "SHORT, MEDIUM, NORMAL RELEASE")
        Else
            message = ""
            ' Unlike the help texts above, the first line is added without a leading vbCrLf, so no
            ' blank line opens this box.
            message = message + "The attack, infinite loop and release of a note can be saved in a single udio file."
            message = message + vbCrLf + "But normal release can be written in a separate file, a sample-set may be also multi-release."
            message = message + vbCrLf + "So each stop may have several release folders :"
            message = message + vbCrLf + "a folder for short notes, a folder for medium duration notes, a folder for normal release"
            message = message + vbCrLf + "Such folders must be indicated in the PAT file describing the sample-set"
            message = message + vbCrLf + "Select some couplers, but only couplers relative to the manuals you have activated."
            message = message + vbCrLf + "When short and/or medium release are used, you must give the maximum durations of the notes, in ms.."
            message = message + vbCrLf + "The 3 check-boxes are read only, but the durations can be edited in Fenverex."
            MsgBox(message, 0&, "SHORT, MEDIUM, NORMAL RELEASE")
        End If
    End Sub
#End Region

#Region "NOISES"
    ''' <summary>
    ''' Explains the three kinds of optional noise (key action, stop action and blower) and that
    ''' other noise sources mean editing the &lt;Rank&gt; 91, 92 or 93 sections by hand.
    ''' </summary>
    Private Sub help_Noises(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNoises.Click
        Dim message As String
        If French = True Then
            message = ""
            message += "Il est possible d'ajouter à vos orgues trois types de bruitages : bruit des notes, des tirants, de la soufflerie."
            message += vbCrLf + "Ces bruits utilisent les bruits de l'orgue Ste-Anne Moseley."
            message += vbCrLf + "Vous pouvez utiliser les bruits d'un autre orgue en modifiant manuellement les sections <Rank> 91, 92 ou 93."
            MsgBox(message, 0&, "NOISES (bruitages)")
        Else
            message = ""
            message += "It is possible to add some noises to yours organs : key-action, stop-action and blower noise."
            message += vbCrLf + "These noises are Ste-Anne Moseley's noises."
            message += vbCrLf + "You can use noises from an other organ by editing manually the sections <Rank> 91, 92 or 93."
            MsgBox(message, 0&, "NOISES")
        End If
    End Sub
#End Region

#Region "TREMULANTS"
    ''' <summary>
    ''' Explains that a tremulant can be set per stop with the tremulant radio buttons, or for a
    ''' whole manual from the Options menu.
    ''' </summary>
    Private Sub help_Tremulants(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTremulants.Click
        Dim message As String
        If French = True Then
            message = ""
            message += "Un tremulant peu être mis/enlevé sur chaque jeu individuellementen choisissant un type de tremulant ou ""no tremulant""."
            message += vbCrLf + "Ces tremulants utilisent les fichiers wav de l'orgue Ste-Anne Moseley."
            message += vbCrLf + "Vous pouvez aussi mettre ou enlever le tremulant sur tout un clavier avec le menu ""Options""."
            MsgBox(message, 0&, "TREMULANTS")
        Else
            message = ""
            message += "A tremulant can be set/remove on each stop individually by selecting the tremulant type or ""no tremulant""."
            message += vbCrLf + "These tremulants use Ste-Anne Moseley's wav files."
            message += vbCrLf + "You can also set/remove the tremulant to all the stops of a manual with the menu ""Options""."
            MsgBox(message, 0&, "TREMULANTS")

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Runs when focus leaves the field. A non-empty value outside 1 to 1999 is cleared from the
    ''' box, but the stored mediumDuration is left untouched.
    ''' </summary>
    Private Sub TextBoxMediumDuration_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMediumDuration.Leave
        Dim duration As Integer
        If TextBoxMediumDuration.Text <> "" Then
            ' Val reads only the leading number in the text, so "150ms" gives 150 and text with no
            ' leading digits gives 0. CInt then rounds, so 12.6 becomes 13.
            duration = CInt(Val(TextBoxMediumDuration.Text))
            If duration < 1 Or duration > 1999 Then
                ' Clearing the text raises TextChanged with Val("") = 0, which that handler
                ' rejects, so mediumDuration keeps its last value in range. For example, typing
                ' 2500 stores 2, 25 and 250 as each key is pressed; 2500 is not stored, and on
                ' leaving the box is emptied while 250 remains.
                TextBoxMediumDuration.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and stores the number as soon as it lies between 1 and 1999. Empty,
    ''' zero, negative or larger values change nothing.
    ''' </summary>
    Private Sub TextBoxMediumDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMediumDuration.TextChanged
        Dim duration As Integer = CInt(Val(TextBoxMediumDuration.Text))
        If duration > 0 And duration < 2000 Then
            Rank(activeRank).mediumDuration = duration
        End If
    End Sub

    ''' <summary>
    ''' Applies the same 1 to 1999 check to the short-release field and empties the box when the
    ''' value falls outside it.
    ''' </summary>
    Private Sub TextBoxShortDuration_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxShortDuration.Leave
        Dim duration As Integer
        If TextBoxShortDuration.Text <> "" Then
            duration = CInt(Val(TextBoxShortDuration.Text))
            If duration < 1 Or duration > 1999 Then
                TextBoxShortDuration.Text = ""
            End If
        End If
    End Sub

    Private Sub TextBoxShortDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxShortDuration.TextChanged

    End Sub

    ''' <summary>
    ''' These four check boxes each copy their Checked state straight into a matching allow flag,
    ''' one flag per page: enclosure, wind, keyboard and control.
    ''' </summary>
    Private Sub CheckBoxEnclosurePage_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) Handles CheckBoxEnclosurePage.CheckedChanged
        allowEnclosurePage = CheckBoxEnclosurePage.Checked
    End Sub

    Private Sub CheckBoxWindPage_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles CheckBoxWindPage.CheckedChanged
        allowWindPage = CheckBoxWindPage.Checked
    End Sub

    Private Sub CheckBoxKeyboardPage_CheckedChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) Handles CheckBoxKeyboardPage.CheckedChanged
        allowKeyboardPage = CheckBoxKeyboardPage.Checked
    End Sub

    Private Sub CheckBoxControlPage_CheckedChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles CheckBoxControlPage.CheckedChanged
        allowControlPage = CheckBoxControlPage.Checked
    End Sub
    ''' <summary>
    ''' The chosen size is stored in Grid before the label is rewritten, so Grid always holds the
    ''' value shown.
    ''' </summary>
    Private Sub TrackBarGrid_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarGrid.Scroll
        ' The label shows the square grid. For example, 8 gives "8 x 8".
        Grid = TrackBarGrid.Value
        Me.LabelGrid.Text = Grid.ToString & " x " & Grid.ToString
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked. The Checked
    ''' test means only the newly selected general style writes generalStyle: 24 for this button, 6
    ''' for the toe-piston one.
    ''' </summary>
    Private Sub RadioButtonButtonID24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonGenButtonID24.CheckedChanged
        If RadioButtonGenButtonID24.Checked = True Then
            console.generalStyle = 24
        End If
    End Sub

    Private Sub RadioButtontoePISTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonGenToePISTON.CheckedChanged
        If RadioButtonGenToePISTON.Checked = True Then
            console.generalStyle = 6
        End If
    End Sub
    ''' <summary>
    ''' Clicking a picture only checks its radio button; the radio button's CheckedChanged handler
    ''' stores the style number. If that button is already checked, Checked is unchanged, so no
    ''' event fires and nothing is written again.
    ''' </summary>
    Private Sub PictureToePiston_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxToePiston.Click
        RadioButtonGenToePISTON.Checked = True
    End Sub


    Private Sub PictureBoxButtonRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxRound.Click
        RadioButtonGenButtonID24.Checked = True
    End Sub

    Private Sub PictureBoxDivRect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxDivRect.Click
        RadioButtonDivRect.Checked = True
    End Sub

    Private Sub PictureBoxDivRoundID28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxDivRound.Click
        RadioButtonDivRoundID28.Checked = True
    End Sub

    ''' <summary>
    ''' Same pattern for the divisional buttons: the guarded handler writes 1 for the rectangular
    ''' style and 28 for the round one.
    ''' </summary>
    Private Sub RadioButtonDivRect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDivRect.CheckedChanged
        If RadioButtonDivRect.Checked = True Then
            divisionalStyle = 1
        End If
    End Sub

    Private Sub RadioButtonDivRound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDivRoundID28.CheckedChanged
        If RadioButtonDivRoundID28.Checked = True Then
            divisionalStyle = 28
        End If
    End Sub


    ''' <summary>
    ''' Stores the general buttons' X position on every keystroke with no range check. Text that is
    ''' not a number becomes 0.
    ''' </summary>
    Private Sub TextBoxGenX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGenX.TextChanged
        console.generalsPosX = CInt(Val(TextBoxGenX.Text))
    End Sub

    ''' <summary>
    ''' Holds the general buttons' Y position to at most screenH - 40. For example, with screenH =
    ''' 768, typing 900 and leaving the box gives 728 in both the box and generalsPosY.
    ''' </summary>
    Private Sub TextBoxGenY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGenY.Leave
        If (Val(TextBoxGenY.Text) > screenH - 40) Then
            ' This assigns generalsPosY directly because the TextChanged handler, raised when the
            ' text is replaced next, stores only values below screenH - 40 and would skip 728.
            console.generalsPosY = screenH - 40
            TextBoxGenY.Text = (screenH - 40).ToString
        End If
    End Sub

    ''' <summary>
    ''' Stores Y as the user types, but only while it is below screenH - 40. Larger values wait for
    ''' the Leave handler to clamp them.
    ''' </summary>
    Private Sub TextBoxGenY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGenY.TextChanged
        If (Val(TextBoxGenY.Text) < screenH - 40) Then
            console.generalsPosY = CInt(Val(TextBoxGenY.Text))
        End If

    End Sub


    ''' <summary>
    ''' The three label pictures set labelstyle directly: 39, 41 and 5 for the three pictures. No
    ''' radio button is involved.
    ''' </summary>
    Private Sub PictureBoxLabel01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLabel01.Click
        labelstyle = 39
    End Sub

    Private Sub PictureBoxLabel03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLabel03.Click
        labelstyle = 41
    End Sub

    Private Sub PictureBoxLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLabel.Click
        labelstyle = 5
    End Sub

#Region "TREMULANTS"
    ''' <summary>
    ''' Each tremulant radio button writes a model number for the current stop: 1 flute, 2 gambe, 3
    ''' trumpet, 4 salicet, 5 piccolo. The stop is chosen by activeManual and activeRank.
    ''' </summary>
    Private Sub RadioButtonTremFlute8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTremFlute8.CheckedChanged
        stopRank(activeManual, activeRank).tremulantModel = 1
        ' The stop takes the tremulant ID of its manual. The label shows that ID.
        stopRank(activeManual, activeRank).tremulantID = manual(activeManual).tremID
        LabelTremulant.Text = manual(activeManual).tremID.ToString
    End Sub

    Private Sub RadioButtonTremGambe8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTremGambe8.CheckedChanged
        stopRank(activeManual, activeRank).tremulantModel = 2
        stopRank(activeManual, activeRank).tremulantID = manual(activeManual).tremID
        LabelTremulant.Text = manual(activeManual).tremID.ToString
    End Sub

    Private Sub RadioButtonTremTrumpet8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTremTrumpet8.CheckedChanged
        stopRank(activeManual, activeRank).tremulantModel = 3
        stopRank(activeManual, activeRank).tremulantID = manual(activeManual).tremID
        LabelTremulant.Text = manual(activeManual).tremID.ToString
    End Sub

    Private Sub RadioButtonTremSalicet4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTremSalicet4.CheckedChanged
        stopRank(activeManual, activeRank).tremulantModel = 4
        stopRank(activeManual, activeRank).tremulantID = manual(activeManual).tremID
        LabelTremulant.Text = manual(activeManual).tremID.ToString
    End Sub
    Private Sub RadioButtonTremPiccolo2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTremPiccolo2.CheckedChanged
        stopRank(activeManual, activeRank).tremulantModel = 5
        stopRank(activeManual, activeRank).tremulantID = manual(activeManual).tremID
        LabelTremulant.Text = manual(activeManual).tremID.ToString
    End Sub

    ''' <summary>
    ''' Model 0 means no tremulant. Here the ID is also reset to 0 and the label emptied, whereas
    ''' the model buttons above copy the manual's tremID.
    ''' </summary>
    Private Sub RadioButtonNoTremulant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonNoTremulant.CheckedChanged
        stopRank(activeManual, activeRank).tremulantModel = 0
        stopRank(activeManual, activeRank).tremulantID = 0
        LabelTremulant.Text = ""
    End Sub

#End Region

#Region "OPTIONS MENU"

    ''' <summary>
    ''' Applies one setting to every rank slot of the Swell manual, from 0 to nbr_Of_Ranks - 1.
    ''' Checked gives model 1, the same value the flute radio button sets; unchecked gives model 0.
    ''' </summary>
    Private Sub AllSwellWithTremMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllSwellWithTremMenu.Click
        Dim r As Integer
        Dim associateTremulant As Integer
        ' The check mark is flipped before it is read, so the branch below acts on the new state.
        AllSwellWithTremMenu.Checked = Not AllSwellWithTremMenu.Checked

        If AllSwellWithTremMenu.Checked = True Then
            associateTremulant = 1
        Else
            associateTremulant = 0
        End If
        For r = 0 To nbr_Of_Ranks - 1
            ' The manual's tremID is copied in both states, so unchecking sets the model to 0 but
            ' leaves the ID in place, unlike RadioButtonNoTremulant.
            stopRank(Swell, r).tremulantID = manual(Swell).tremID
            stopRank(Swell, r).tremulantModel = associateTremulant
        Next r
    End Sub
    ''' <summary>
    ''' Same as the Swell item above, applied to every rank slot of the Positive manual.
    ''' </summary>
    Private Sub AllPositiveWithTremMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllPositiveWithTremMenu.Click
        Dim r As Integer
        Dim associateTremulant As Integer
        AllPositiveWithTremMenu.Checked = Not AllPositiveWithTremMenu.Checked

        If AllPositiveWithTremMenu.Checked = True Then
            associateTremulant = 1
        Else
            associateTremulant = 0
        End If
        For r = 0 To nbr_Of_Ranks - 1
            stopRank(Positive, r).tremulantID = manual(Positive).tremID
            stopRank(Positive, r).tremulantModel = associateTremulant
        Next r

    End Sub

    ''' <summary>
    ''' These two pedal items always end in opposite states. A click on either one swaps both. For
    ''' example, if Ste-Anne is checked and Fenverex is not, clicking Ste-Anne leaves Fenverex checked.
    ''' </summary>
    Private Sub SteAnnePedalMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SteAnnePedalMenuItem.Click
        SteAnnePedalMenuItem.Checked = Not SteAnnePedalMenuItem.Checked
        ' This is computed from the value just flipped on the line above, not from the old state,
        ' which is what keeps the two items opposite.
        FenverexPedalMenuItem.Checked = Not SteAnnePedalMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Mirror of the handler above with the roles swapped: flip this item, then set the other to
    ''' its opposite.
    ''' </summary>
    Private Sub FenverexPedalMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FenverexPedalMenuItem.Click
        FenverexPedalMenuItem.Checked = Not FenverexPedalMenuItem.Checked
        SteAnnePedalMenuItem.Checked = Not FenverexPedalMenuItem.Checked

    End Sub
    ''' <summary>
    ''' These three noise items only flip their own check mark; nothing else is changed here.
    ''' </summary>
    Private Sub MenuBlowerSteAnne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBlowerSteAnne.Click
        MenuBlowerSteAnne.Checked = Not MenuBlowerSteAnne.Checked
    End Sub

    Private Sub MenuStopActionSteAnne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuStopActionSteAnne.Click
        MenuStopActionSteAnne.Checked = Not MenuStopActionSteAnne.Checked
    End Sub

    Private Sub MenuKeyActionSteAnne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuKeyActionSteAnne.Click
        MenuKeyActionSteAnne.Checked = Not MenuKeyActionSteAnne.Checked
    End Sub
#End Region

End Class
