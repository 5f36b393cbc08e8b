' Builds the complete XML organ definition for Hauptwerk as text in FormODF.RTB, one ObjectList
' section after another: required packages, divisions, couplers, control styles, labels,
' enclosures, ranks, stop-ranks and stops. Section bodies come from write_* helpers and embedded
' resource strings that all append to the same RTB text, so the order of calls here is the order
' of the output file. Shared counters such as rankID, rankcount and couplerCount are reset here
' before the helpers that use them run. At the end the text is copied into ODF_Buffer and the edit
' and save controls are enabled, unless allowCustomSamplesetODF is false.
Imports System.Threading
Imports System.IO
Imports System.Security.AccessControl

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole build on the UI thread in one pass, so the DoEvents calls are the only points
    ''' where the window repaints or handles input.
    ''' </summary>
    Private Sub CREATE_ODF_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_create_ODF.Click

        Dim StopID As Integer
        Dim r
        Dim m, M2, n As Integer
        ' The previous ODF window and FastControl are discarded first; the first write to RTB.Text
        ' below uses = instead of +=, so no text from an earlier build is carried over.
        FastControl.Dispose()
        FormODF.Dispose()
        ' The edit and save buttons turn red while the build runs and only turn green after the
        ' closing Hauptwerk tag, so an exception part-way leaves them red. Refresh repaints them
        ' at once, because the handler blocks the message loop.
        Button_Edit_ODF.BackColor = Color.IndianRed
        Button_Edit_ODF.Refresh()
        Button_Save_ODF.BackColor = Color.IndianRed
        Button_Save_ODF.Refresh()
        ' rankID is a shared field; it is set back to 1 here and again before the stoprank and
        ' stop lists, and this method never increments it itself.
        rankID = 1

        'A. compute the positions where to display the knobs and the box in the control panel
        compute_All_XY_Positions()

        'B. start a progression display to monitor the saving process
        Activer_progressbar()
        ProgressBar.Value += 2

        'C. start the PROPER write of ODF file
        FormODF.RTB.Text = "<?xml version=""1.0"" encoding=""UTF-8""?>"
        FormODF.RTB.Text += vbLf & "<Hauptwerk FileFormat = ""CustomOrgan"" FileFormatVersion = ""4.0"">"
        FormODF.RTB.Text += vbLf & "<!-- version interne : Fenverex 2013-" + version.ToString + "-->"
        FormODF.RTB.Text += vbLf & "<!-- copyright : " & My.Application.Info.Copyright & "-->"

        ' 1. META
        write_general()

        ' 2. Requirements
        ProgressBar.Value += 1
        ' DoEvents lets the progress bar repaint between the long string concatenations.
        Application.DoEvents()

        FormODF.RTB.Text += vbLf & "<ObjectList ObjectType = ""requiredinstallationpackage"">"
        FormODF.RTB.Text += My.Resources.r02_required
        ' r is declared without a type; with requiredCount = 3 this writes entries for r = 0, 1
        ' and 2, and with 0 only the fixed resource body is written.
        For r = 0 To requiredCount - 1
            write_required(r)
        Next r
        FormODF.RTB.Text += vbLf + "</ObjectList>"

        '3. Custom panel and BOX
        write_custom_display_page()

        FormODF.RTB.Text += vbLf & "<ObjectList ObjectType = ""division"">"

        'PEDAL
        If CheckBox_Add_Pedal.Checked Then
            ' Pedal, Swell, Positive and Choir are written only when their checkbox is ticked, but
            ' Great is always written. Each call passes a console style and a number to
            ' write_division.
            write_division(Pedal, "PEDAL", "PEDAL", structures.console.pedalStyle, 550)
            ProgressBar.Value += 1
            Application.DoEvents()
        End If

        FormODF.RTB.Text += vbLf
        write_division(Great, "GREAT", "Great", structures.console.kbdStyle, 240)

        ' 5. SWELL
        ProgressBar.Value += 1
        Application.DoEvents()
        If CheckBox_Add_Swell.Checked Then
            FormODF.RTB.Text += vbLf
            write_division(Swell, "SWELL", "Swell", structures.console.kbdStyle, 160)
            ProgressBar.Value += 1
            Application.DoEvents()
        End If

        ' 5. Positiv
        If CheckBox_Add_Positive.Checked Then
            FormODF.RTB.Text += vbLf
            write_division(Positive, "POSITIVE", "Posit", structures.console.kbdStyle, 320)
            ProgressBar.Value += 1
            Application.DoEvents()
        End If

        ' 5. Choir
        If CheckBox_Add_Choir.Checked Then
            FormODF.RTB.Text += vbLf
            write_division(choir, "CHOIR", "Choir", structures.console.kbdStyle, 80)
            ProgressBar.Value += 1
            Application.DoEvents()
        End If


        'noises manual
        If MenuBlowerSteAnne.Checked Then
            ' The noises division is appended inside the division list, before its closing tag.
            FormODF.RTB.Text += vbLf & My.Resources.NoisesDivision
        End If

        FormODF.RTB.Text += vbLf + "</ObjectList>"

        ' counting couplers
        FormODF.RTB.Text += vbLf + "<ObjectList ObjectType=""coupler"">"
        ' The coupler counter restarts at zero on every build, before write_couplers runs.
        couplerCount = 0
        write_couplers()
        ProgressBar.Value += 1
        Application.DoEvents()
        FormODF.RTB.Text += vbLf + "</ObjectList>"

        FormODF.RTB.Text += vbLf + My.Resources.r08_custom_manual

        FormODF.RTB.Text += vbLf + My.Resources.r10_Hwk_old_pedal_style
        FormODF.RTB.Text += vbLf + "</ObjectList>"

        ProgressBar.Value += 1
        Application.DoEvents()

        FormODF.RTB.Text += vbLf & ""

        '5. tabs, labels buttons, bars etc
        FormODF.RTB.Text += vbLf & "<ObjectList ObjectType = ""customdisplaycontrolstyle"">"

        FormODF.RTB.Text += vbLf + My.Resources.r12_custom_control1
        'standard button
        FormODF.RTB.Text += vbLf + My.Resources.button03_15x15  '11: creates a 15x15 button
        ProgressBar.Value += 1
        Application.DoEvents()


        'big tabs
        FormODF.RTB.Text += vbLf
        write_custom_display_control_ID_2(structures.knobSelectedStyle)  '15
        ProgressBar.Value += 1
        Application.DoEvents()

        write_custom_display_Tabs()
        write_custom_display_labels()

        write_custom_expression_pedal() '26 - 27

        FormODF.RTB.Text += My.Resources.r15_custom_control4 '28 - 36 ADD SLIDER
        FormODF.RTB.Text += My.Resources.r17_toe_piston '46
        FormODF.RTB.Text += My.Resources.button01_31x30  '49 creates a 31x30 button
        ProgressBar.Value += 1
        Application.DoEvents()


        FormODF.RTB.Text += My.Resources.r16_custom_label  '38- 46 ADD label for SCROLL

        FormODF.RTB.Text += vbLf + "</ObjectList>"

        '6 .Custom Labels

        FormODF.RTB.Text += vbLf + "<ObjectList ObjectType=""customdisplaylabel"">"
        write_labels()
        FormODF.RTB.Text += vbLf + "</ObjectList>"
        ProgressBar.Value += 1
        Application.DoEvents()
        FormODF.RTB.Text += vbLf

        FormODF.RTB.Text += vbLf + "<ObjectList ObjectType = ""enclosure"">"
        ' Only manuals flagged need_SwellBox get an enclosure entry; with none flagged, the list
        ' is written empty.
        For m = 0 To structures.nbr_of_manuals - 1
            If structures.manual(m).need_SwellBox Then
                write_enclosure(m)
            End If
        Next
        FormODF.RTB.Text += vbLf + "</ObjectList>"
        ProgressBar.Value += 1
        Application.DoEvents()

        search_tremulant()

        ProgressBar.Value += 1
        Application.DoEvents()

        FormODF.RTB.Text += vbLf + "<ObjectList ObjectType=""rank"">"

        ' rankcount runs across all manuals, so a rank checked on two manuals is written twice
        ' with different numbers. For example, if only stopRank(0,2) and stopRank(1,2) are
        ' checked, rank 2 is written as rank 1 and again as rank 2.
        rankcount = 0 ' list all the rank
        For M2 = 0 To structures.nbr_of_manuals - 1
            ' Outer loop over manuals and inner loop over ranks, so output is grouped by manual in
            ' rank order; the stoprank and stop lists below use the same order.
            For m = 0 To structures.nbr_Of_Ranks - 1
                If structures.stopRank(M2, m).boxChecked = True Then
                    Application.DoEvents()
                    rankcount = rankcount + 1
                    write_rank(rankcount, structures.Rank(m).rankName, structures.Rank(m).rankNumber, M2, m)
                End If
            Next
        Next

        If MenuBlowerSteAnne.Checked Then
            FormODF.RTB.Text += vbLf & My.Resources.Noise_Blower_rank
        End If
        If MenuStopActionSteAnne.Checked Then
            FormODF.RTB.Text += vbLf & My.Resources.Noise_StopAction
        End If
        If MenuKeyActionSteAnne.Checked Then
            FormODF.RTB.Text += vbLf & My.Resources.Noise_KeyAction
        End If


        FormODF.RTB.Text += vbLf + "</ObjectList>"
        FormODF.RTB.Text += vbLf

        'rank for DISPLAYING the small knobs
        rankID = 1
        FormODF.RTB.Text += vbLf + "<ObjectList ObjectType = ""stoprank"">"
        For M2 = 0 To structures.nbr_of_manuals - 1
            For n = 0 To structures.nbr_Of_Ranks - 1
                If structures.stopRank(M2, n).boxChecked = True Then
                    ' The name passed is the current rankID value followed by the rank name.
                    write_stop_rank(M2, n, rankID & " " & structures.Rank(n).rankName)
                End If
            Next n
        Next M2
        FormODF.RTB.Text += vbLf + "</ObjectList>"

        'restart STOP numbering
        rankID = 1
        FormODF.RTB.Text += vbLf + "<ObjectList ObjectType = ""stop"">"
        For M2 = 0 To structures.nbr_of_manuals - 1
            'reset
            StopID = 0
            For n = 0 To structures.nbr_Of_Ranks - 1
                If structures.stopRank(M2, n).boxChecked = True Then
                    StopID = StopID + 1
                    write_stop(M2, n, StopID)
                End If
            Next n
        Next M2

        If MenuBlowerSteAnne.Checked Then
            FormODF.RTB.Text += vbLf & My.Resources.Noise_Blower_Stop
        End If

        FormODF.RTB.Text += vbLf + "</ObjectList>"
        FormODF.RTB.Text += vbLf + "</Hauptwerk>"

        Button_Edit_ODF.BackColor = Color.LightGreen
        Button_Save_ODF.BackColor = Color.LightGreen

        Button_Edit_ODF.Enabled = True
        Button_Save_ODF.Enabled = True
        Menu_Save_Custom_Organ_Settings.Enabled = True

        ' The full text is copied before the registration check, which may overwrite the RTB with
        ' a message.
        ODF_Buffer = FormODF.RTB.Text
        ' Without the registration flag, the buffer is emptied and the text is replaced by a
        ' French or English notice, and both save buttons are disabled. The edit button and the
        ' settings menu stay enabled.
        If Not structures.allowCustomSamplesetODF Then
            If structures.French Then
                FormODF.RTB.Text = "DESOLÉ MAIS SEULE LA VERSION ENREGISTREÉ PERMET DE SAUVER L'ODF DE CET ORGUE."
            Else
                FormODF.RTB.Text = "SORRY BUT WITH THIS UNREGISTRED VERSION YOU CANNOT CREATE THE ODF OF THIS ORGAN"
            End If
            ODF_Buffer = ""
            Button_Save_ODF.Enabled = False
            FormODF.Button_Save_ODF.Enabled = False
        End If

    End Sub


End Class
