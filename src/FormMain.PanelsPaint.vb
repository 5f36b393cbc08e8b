' Copies the organ model's current state into three panels of the main form whenever one of them
' repaints, so the controls reflect the data at drawing time. PanelConsole_Paint mirrors each
' manual's active flag and key count. PanelRank_Paint colours ninety register boxes from the
' active manual's stopRank entries. PanelSamples_Paint shows the active rank's release sample
' settings and tremulant, and both of these read the shared fields activeManual and activeRank.
' All three write only to controls, never back to manual, stopRank or Rank, and none draws with
' e.Graphics, so code that changes the model must get the panel repainted before the display
' catches up.
Option Strict Off
Option Explicit On
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every repaint of PanelConsole and pushes each manual's settings into the console
    ''' controls, indexing manual with Pedal, Great, Swell, Positive and choir, each of which must
    ''' be valid for that array or the handler throws mid-paint. Because the controls are reloaded
    ''' from manual every time, anything typed or ticked in them is overwritten on the next repaint
    ''' unless it has been stored into manual first.
    ''' </summary>
    Private Sub PanelConsole_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelConsole.Paint

        ' PIPE ORGAN CONSOLE MANUALS AND PEDAL DEFINITION

        ' DEFINE MANUALS and TICK DEFINITIVE MANUALS
        CheckBox_Add_Pedal.Checked = manual(Pedal).is_Actived
        ' Assigning Checked raises CheckedChanged only when the new value differs from the current
        ' one, so any handler attached to these boxes can run during painting; when the value
        ' already matches, no event fires.
        CheckBox_Add_Great.Checked = manual(Great).is_Actived
        CheckBox_Add_Swell.Checked = manual(Swell).is_Actived
        CheckBox_Add_Positive.Checked = manual(Positive).is_Actived
        CheckBox_Add_Choir.Checked = manual(choir).is_Actived

        ' MANUAL KEYS
        TextBoxKeyPedal.Text = manual(Pedal).numberOfKeys
        ' These key-count boxes, the pedal one included, are rewritten with the stored value on
        ' every repaint; under Option Strict Off a numeric numberOfKeys is turned into its string
        ' form, for example 61 becomes "61".
        TextBoxKeyGreat.Text = manual(Great).numberOfKeys
        TextBoxKeySwell.Text = manual(Swell).numberOfKeys
        TextBoxKeyPosit.Text = manual(Positive).numberOfKeys
        TextBoxKeyChoir.Text = manual(choir).numberOfKeys

    End Sub

    ''' <summary>
    ''' Colours the ninety check boxes cb01 to CB90 from stopRank(activeManual, i).boxChecked,
    ''' Orange for True and LightGreen for False, with box number n always reading index n - 1. Only
    ''' the active manual's row is read, so changing activeManual and repainting recolours every box
    ''' for the new manual, and stopRank must accept indices 0 through 89 for that manual. Only
    ''' BackColor is set here; the boxes' Checked state is left untouched, so colour and tick can
    ''' disagree.
    ''' </summary>
    Private Sub PanelRank_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelRank.Paint

        ' TINT REGISTER CHECK BOXES IN ACTIVE COLOR, ACCORDING TO THE LOADED RANK

        Dim flagBoxChecked As Boolean

        ' CHECK BOXES ARE TINTED TOGHETER WITH THE LOADED RANK, ONLY IN PANEL RANK (NOT IN NOTE DRAWER)

        flagBoxChecked = stopRank(activeManual, 0).boxChecked
        ' Worked example: if stopRank(activeManual, 0).boxChecked is True, cb01 turns Orange, and
        ' if it is False, LightGreen. Both branches assign a colour, so a box never keeps a colour
        ' left over from a previously shown manual.
        If flagBoxChecked Then
            cb01.BackColor = Color.Orange
        Else
            cb01.BackColor = Color.LightGreen
        End If

        ' flagBoxChecked is overwritten before each test, so every block depends only on its own
        ' index and can be changed on its own without affecting the others; the same pattern
        ' repeats through index 89.
        flagBoxChecked = stopRank(activeManual, 1).boxChecked
        If flagBoxChecked Then
            cb02.BackColor = Color.Orange
        Else
            cb02.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 2).boxChecked
        If flagBoxChecked Then
            cb03.BackColor = Color.Orange
        Else
            cb03.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 3).boxChecked
        If flagBoxChecked Then
            cb04.BackColor = Color.Orange
        Else
            cb04.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 4).boxChecked
        If flagBoxChecked Then
            cb05.BackColor = Color.Orange
        Else
            cb05.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 5).boxChecked
        If flagBoxChecked Then
            cb06.BackColor = Color.Orange
        Else
            cb06.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 6).boxChecked
        If flagBoxChecked Then
            cb07.BackColor = Color.Orange
        Else
            cb07.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 7).boxChecked
        If flagBoxChecked Then
            cb08.BackColor = Color.Orange
        Else
            cb08.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 8).boxChecked
        If flagBoxChecked Then
            cb09.BackColor = Color.Orange
        Else
            cb09.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 9).boxChecked
        If flagBoxChecked Then
            cb10.BackColor = Color.Orange
        Else
            cb10.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 10).boxChecked
        If flagBoxChecked Then
            cb11.BackColor = Color.Orange
        Else
            cb11.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 11).boxChecked
        If flagBoxChecked Then
            cb12.BackColor = Color.Orange
        Else
            cb12.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 12).boxChecked
        If flagBoxChecked Then
            cb13.BackColor = Color.Orange
        Else
            cb13.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 13).boxChecked
        If flagBoxChecked Then
            cb14.BackColor = Color.Orange
        Else
            cb14.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 14).boxChecked
        If flagBoxChecked Then
            cb15.BackColor = Color.Orange
        Else
            cb15.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 15).boxChecked
        If flagBoxChecked Then
            cb16.BackColor = Color.Orange
        Else
            cb16.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 16).boxChecked
        If flagBoxChecked Then
            cb17.BackColor = Color.Orange
        Else
            cb17.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 17).boxChecked
        If flagBoxChecked Then
            cb18.BackColor = Color.Orange
        Else
            cb18.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 18).boxChecked
        If flagBoxChecked Then
            cb19.BackColor = Color.Orange
        Else
            cb19.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 19).boxChecked
        If flagBoxChecked Then
            cb20.BackColor = Color.Orange
        Else
            cb20.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 20).boxChecked
        If flagBoxChecked Then
            cb21.BackColor = Color.Orange
        Else
            cb21.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 21).boxChecked
        If flagBoxChecked Then
            cb22.BackColor = Color.Orange
        Else
            cb22.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 22).boxChecked
        If flagBoxChecked Then
            cb23.BackColor = Color.Orange
        Else
            cb23.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 23).boxChecked
        If flagBoxChecked Then
            cb24.BackColor = Color.Orange
        Else
            cb24.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 24).boxChecked
        If flagBoxChecked Then
            cb25.BackColor = Color.Orange
        Else
            cb25.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 25).boxChecked
        If flagBoxChecked Then
            cb26.BackColor = Color.Orange
        Else
            cb26.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 26).boxChecked
        If flagBoxChecked Then
            cb27.BackColor = Color.Orange
        Else
            cb27.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 27).boxChecked
        If flagBoxChecked Then
            cb28.BackColor = Color.Orange
        Else
            cb28.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 28).boxChecked
        If flagBoxChecked Then
            cb29.BackColor = Color.Orange
        Else
            cb29.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 29).boxChecked
        If flagBoxChecked Then
            cb30.BackColor = Color.Orange
        Else
            cb30.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 30).boxChecked
        If flagBoxChecked Then
            cb31.BackColor = Color.Orange
        Else
            cb31.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 31).boxChecked
        If flagBoxChecked Then
            cb32.BackColor = Color.Orange
        Else
            cb32.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 32).boxChecked
        If flagBoxChecked Then
            cb33.BackColor = Color.Orange
        Else
            cb33.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 33).boxChecked
        If flagBoxChecked Then
            cb34.BackColor = Color.Orange
        Else
            cb34.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 34).boxChecked
        If flagBoxChecked Then
            cb35.BackColor = Color.Orange
        Else
            cb35.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 35).boxChecked
        If flagBoxChecked Then
            cb36.BackColor = Color.Orange
        Else
            cb36.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 36).boxChecked
        If flagBoxChecked Then
            cb37.BackColor = Color.Orange
        Else
            cb37.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 37).boxChecked
        If flagBoxChecked Then
            cb38.BackColor = Color.Orange
        Else
            cb38.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 38).boxChecked
        If flagBoxChecked Then
            cb39.BackColor = Color.Orange
        Else
            cb39.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 39).boxChecked
        If flagBoxChecked Then
            cb40.BackColor = Color.Orange
        Else
            cb40.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 40).boxChecked
        If flagBoxChecked Then
            cb41.BackColor = Color.Orange
        Else
            cb41.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 41).boxChecked
        If flagBoxChecked Then
            cb42.BackColor = Color.Orange
        Else
            cb42.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 42).boxChecked
        If flagBoxChecked Then
            cb43.BackColor = Color.Orange
        Else
            cb43.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 43).boxChecked
        If flagBoxChecked Then
            cb44.BackColor = Color.Orange
        Else
            cb44.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 44).boxChecked
        If flagBoxChecked Then
            cb45.BackColor = Color.Orange
        Else
            cb45.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 45).boxChecked
        If flagBoxChecked Then
            cb46.BackColor = Color.Orange
        Else
            cb46.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 46).boxChecked
        If flagBoxChecked Then
            cb47.BackColor = Color.Orange
        Else
            cb47.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 47).boxChecked
        If flagBoxChecked Then
            cb48.BackColor = Color.Orange
        Else
            cb48.BackColor = Color.LightGreen
        End If

        ' From here most names are written in capitals; Visual Basic identifiers are not
        ' case-sensitive, so cb49 and CB49 name the same control and the casing carries no
        ' meaning.
        flagBoxChecked = stopRank(activeManual, 48).boxChecked
        If flagBoxChecked Then
            CB49.BackColor = Color.Orange
        Else
            CB49.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 49).boxChecked
        If flagBoxChecked Then
            CB50.BackColor = Color.Orange
        Else
            CB50.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 50).boxChecked
        If flagBoxChecked Then
            CB51.BackColor = Color.Orange
        Else
            CB51.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 51).boxChecked
        If flagBoxChecked Then
            CB52.BackColor = Color.Orange
        Else
            CB52.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 52).boxChecked
        If flagBoxChecked Then
            CB53.BackColor = Color.Orange
        Else
            CB53.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 53).boxChecked
        If flagBoxChecked Then
            CB54.BackColor = Color.Orange
        Else
            CB54.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 54).boxChecked
        If flagBoxChecked Then
            CB55.BackColor = Color.Orange
        Else
            CB55.BackColor = Color.LightGreen
        End If

        ' cb56 keeps lower-case letters among the CB names but is matched to index 55 exactly like
        ' its neighbours, since identifiers ignore case.
        flagBoxChecked = stopRank(activeManual, 55).boxChecked
        If flagBoxChecked Then
            cb56.BackColor = Color.Orange
        Else
            cb56.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 56).boxChecked
        If flagBoxChecked Then
            CB57.BackColor = Color.Orange
        Else
            CB57.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 57).boxChecked
        If flagBoxChecked Then
            CB58.BackColor = Color.Orange
        Else
            CB58.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 58).boxChecked
        If flagBoxChecked Then
            CB59.BackColor = Color.Orange
        Else
            CB59.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 59).boxChecked
        If flagBoxChecked Then
            CB60.BackColor = Color.Orange
        Else
            CB60.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 60).boxChecked
        If flagBoxChecked Then
            CB61.BackColor = Color.Orange
        Else
            CB61.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 61).boxChecked
        If flagBoxChecked Then
            CB62.BackColor = Color.Orange
        Else
            CB62.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 62).boxChecked
        If flagBoxChecked Then
            CB63.BackColor = Color.Orange
        Else
            CB63.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 63).boxChecked
        If flagBoxChecked Then
            CB64.BackColor = Color.Orange
        Else
            CB64.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 64).boxChecked
        If flagBoxChecked Then
            CB65.BackColor = Color.Orange
        Else
            CB65.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 65).boxChecked
        If flagBoxChecked Then
            CB66.BackColor = Color.Orange
        Else
            CB66.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 66).boxChecked
        If flagBoxChecked Then
            CB67.BackColor = Color.Orange
        Else
            CB67.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 67).boxChecked
        If flagBoxChecked Then
            CB68.BackColor = Color.Orange
        Else
            CB68.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 68).boxChecked
        If flagBoxChecked Then
            CB69.BackColor = Color.Orange
        Else
            CB69.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 69).boxChecked
        If flagBoxChecked Then
            CB70.BackColor = Color.Orange
        Else
            CB70.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 70).boxChecked
        If flagBoxChecked Then
            CB71.BackColor = Color.Orange
        Else
            CB71.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 71).boxChecked
        If flagBoxChecked Then
            CB72.BackColor = Color.Orange
        Else
            CB72.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 72).boxChecked
        If flagBoxChecked Then
            CB73.BackColor = Color.Orange
        Else
            CB73.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 73).boxChecked
        If flagBoxChecked Then
            CB74.BackColor = Color.Orange
        Else
            CB74.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 74).boxChecked
        If flagBoxChecked Then
            CB75.BackColor = Color.Orange
        Else
            CB75.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 75).boxChecked
        If flagBoxChecked Then
            CB76.BackColor = Color.Orange
        Else
            CB76.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 76).boxChecked
        If flagBoxChecked Then
            CB77.BackColor = Color.Orange
        Else
            CB77.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 77).boxChecked
        If flagBoxChecked Then
            CB78.BackColor = Color.Orange
        Else
            CB78.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 78).boxChecked
        If flagBoxChecked Then
            CB79.BackColor = Color.Orange
        Else
            CB79.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 79).boxChecked
        If flagBoxChecked Then
            CB80.BackColor = Color.Orange
        Else
            CB80.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 80).boxChecked
        If flagBoxChecked Then
            CB81.BackColor = Color.Orange
        Else
            CB81.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 81).boxChecked
        If flagBoxChecked Then
            CB82.BackColor = Color.Orange
        Else
            CB82.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 82).boxChecked
        If flagBoxChecked Then
            CB83.BackColor = Color.Orange
        Else
            CB83.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 83).boxChecked
        If flagBoxChecked Then
            CB84.BackColor = Color.Orange
        Else
            CB84.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 84).boxChecked
        If flagBoxChecked Then
            CB85.BackColor = Color.Orange
        Else
            CB85.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 85).boxChecked
        If flagBoxChecked Then
            CB86.BackColor = Color.Orange
        Else
            CB86.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 86).boxChecked
        If flagBoxChecked Then
            CB87.BackColor = Color.Orange
        Else
            CB87.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 87).boxChecked
        If flagBoxChecked Then
            CB88.BackColor = Color.Orange
        Else
            CB88.BackColor = Color.LightGreen
        End If

        flagBoxChecked = stopRank(activeManual, 88).boxChecked
        If flagBoxChecked Then
            CB89.BackColor = Color.Orange
        Else
            CB89.BackColor = Color.LightGreen
        End If

        ' Index 89 with CB90 is the last pair, so any stopRank entry beyond 89 for the active
        ' manual has no box in this panel and is never coloured; adding a box means adding another
        ' block that pairs it with the next index.
        flagBoxChecked = stopRank(activeManual, 89).boxChecked
        If flagBoxChecked Then
            CB90.BackColor = Color.Orange
        Else
            CB90.BackColor = Color.LightGreen
        End If

    End Sub

    ''' <summary>
    ''' Shows the active manual's name and the active rank's settings whenever PanelSamples
    ''' repaints. Release settings come from Rank(activeRank), while the tremulant comes from
    ''' stopRank(activeManual, activeRank), so activeRank serves both as the Rank index and as the
    ''' second stopRank index and must be valid for both. Each release section either fills its
    ''' folder and duration controls or blanks them, so values from a previously shown rank never
    ''' linger.
    ''' </summary>
    Private Sub PanelSamples_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelSamples.Paint

        ' READ AND SHOW RANK PARAMETERS

        ' SHOW ACTIVE MANUAL AND ACTIVE RANK
        LabelActiveManual.Text = manual(activeManual).name
        ' The rank is displayed as its index value via ToString rather than by any name; for
        ' example, an activeRank of 3 shows "3".
        LabelActiveRank.Text = activeRank.ToString

        ' SHOW IF SEPARATE RELEASE SAMPLES ARE ACTIVATED FOR THE RANK
        If Rank(activeRank).withSeparateNormalRelease = "Y" Then
            ' Only the exact string "Y" switches a release type on; any other stored value,
            ' Nothing included, falls into the Else branch and the section is cleared. The normal
            ' release has a folder label but, unlike medium and short, no duration box.
            CheckBoxNormalRelease.Checked = True
            LabelNormalReleaseFolder.Text = Rank(activeRank).NormalReleaseFolder
        Else
            CheckBoxNormalRelease.Checked = False
            ' Blanking the label keeps a folder from the previously displayed rank off the screen
            ' when the current rank has no separate normal release.
            LabelNormalReleaseFolder.Text = ""
        End If

        If Rank(activeRank).withSeparateMediumRelease = "Y" Then
            CheckBoxMediumRelease.Checked = True
            LabelMediumReleaseFolder.Text = Rank(activeRank).mediumReleaseFolder
            ' The stored duration is written straight into the text box; if it is not a String,
            ' Option Strict Off converts it implicitly, and the same holds for shortDuration
            ' below.
            TextBoxMediumDuration.Text = Rank(activeRank).mediumDuration
        Else
            CheckBoxMediumRelease.Checked = False
            LabelMediumReleaseFolder.Text = ""
            ' Clearing the duration as well as the folder leaves the medium section fully empty
            ' for a rank without medium release, rather than showing a stale value.
            TextBoxMediumDuration.Text = ""
        End If

        ' The short release section follows the same rule as the medium one, using its own flag,
        ' folder and duration fields of Rank(activeRank).
        If Rank(activeRank).withSeparateShortRelease = "Y" Then
            CheckBoxShortRelease.Checked = True
            LabelShortReleaseFolder.Text = Rank(activeRank).shortReleaseFolder
            TextBoxShortDuration.Text = Rank(activeRank).shortDuration
        Else
            CheckBoxShortRelease.Checked = False
            LabelShortReleaseFolder.Text = ""
            TextBoxShortDuration.Text = ""
        End If

        ' TICK THE PROPER RADIO BUTTON (FOR ONLY ONE TREMULANT) OF THE LOADED RANK
        Select Case stopRank(activeManual, activeRank).tremulantModel
            ' Each tremulantModel value from 0 to 5 ticks exactly one radio button; radio buttons
            ' sharing a container with AutoCheck on clear their siblings when one becomes checked,
            ' so the earlier selection is dropped. For example, a value of 2 selects
            ' RadioButtonTremGambe8.
            Case 0
                RadioButtonNoTremulant.Checked = True
            Case 1
                RadioButtonTremFlute8.Checked = True
            Case 2
                RadioButtonTremGambe8.Checked = True
            Case 3
                RadioButtonTremTrumpet8.Checked = True
            Case 4
                RadioButtonTremSalicet4.Checked = True
            ' There is no Case Else, so a tremulantModel outside 0 to 5 changes no radio button
            ' and whichever one was already ticked, possibly from another rank, stays ticked.
            Case 5
                RadioButtonTremPiccolo2.Checked = True
        End Select

    End Sub

End Class
