Imports System.Collections.Generic

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------
    ' Console page: the keyboards (440 pixels wide) in a middle column with their
    ' labels on their left, the swell boxes above the pedal, and the knobs (stops,
    ' then tremulants, then couplers) in the two side columns, row by row, skipping
    ' the row of the general pistons.
    '--------------------------------------------------------------------------
    Private Sub compute_All_XY_Positions()
        Dim m, n, k, i, x, y As Integer
        Dim kbdX, w, h, cols, isTremulant As Integer
        Dim box As CheckBox
        Dim slots As New List(Of Point)

        screenW = NumericScreenw.Value
        screenH = NumericScreenH.Value
        console.nbrOfGenerals = NumericGenerals.Value
        manual(Pedal).numberOfDivisionals = NumericPedal.Value
        manual(Great).numberOfDivisionals = NumericGreat.Value
        manual(Swell).numberOfDivisionals = NumericSwell.Value
        manual(Positive).numberOfDivisionals = NumericPositive.Value
        manual(choir).numberOfDivisionals = NumericChoir.Value

        ' generals 44 pixels apart, the Cancel switch (last + 44) still on the screen
        console.generalsPosX2 = console.generalsPosX + (console.nbrOfGenerals - 1) * 44
        ' Example: with generalsPosX at 100 and 20 generals the last piston would sit at 936, and
        ' on an 800-pixel screen it is pulled back to 716.
        If console.generalsPosX2 > screenW - 84 Then console.generalsPosX2 = screenW - 84

        ' The 100-pixel label column plus the 440-pixel keyboard make a 540-pixel block centred on
        ' the screen, and the keyboard starts 100 pixels into it, so a 1024-pixel screen gives
        ' kbdX 342 with labels at 242.
        kbdX = (screenW - 540) \ 2 + 100
        For m = 0 To nbr_of_manuals - 1
            ' the y CREATE_ODF_ gives write_division
            manual(m).x = kbdX
            ' Choose is one-based, so manual 0 gets y 550, below the swell boxes at 410, and
            ' manuals 1 to 4 get 240, 160, 320 and 80.
            manual(m).y = Choose(m + 1, 550, 240, 160, 320, 80)
            manual(m).labelPosX = kbdX - 100
            manual(m).labelPosY = manual(m).y + 18
            ' A positive value in either forced coordinate replaces both, so a forced X of 50 with
            ' a forced Y of 0 puts the label at (50, 0).
            If manual(m).labelForcedX > 0 Or manual(m).labelForcedY > 0 Then
                manual(m).labelPosX = manual(m).labelForcedX
                manual(m).labelPosY = manual(m).labelForcedY
            End If
            ' Boxes sit 80 pixels apart starting at kbdX + 40, so manual 4's box is at kbdX + 360.
            manual(m).swellBoxX = kbdX + 40 + m * 80
            manual(m).swellBoxY = 410
            ' The flag is cleared first so that it does not stay set after its enclosed stops are
            ' unticked, and any ticked stop with a positive enclosure sets it again.
            manual(m).need_SwellBox = False
            For n = 0 To nbr_Of_Ranks - 1
                If stopRank(m, n).boxChecked And stopRank(m, n).enclosure > 0 Then manual(m).need_SwellBox = True
            Next
        Next

        ' Each slot is the selected knob style's size plus a 6-pixel gap.
        w = customButton(knobSelectedStyle).w + 6
        h = customButton(knobSelectedStyle).h + 6
        ' The left column runs from x 10 to 114 pixels short of the keyboard, so kbdX 342 and w 46
        ' give 228 \ 46 = 4 knobs per row, and Max keeps at least one column on narrow screens.
        cols = Math.Max(1, (kbdX - 114) \ w)
        ' Slots are listed column by column and row by row within each, so knobs fill the left
        ' side from top to bottom before any reach the right side, which starts 10 pixels past the
        ' keyboard.
        For Each x In {10, kbdX + 450}
            For y = 10 To screenH - h - 4 Step h
                ' A row is kept only if it ends above the general pistons or starts at least 46
                ' pixels below their top.
                If y + h <= console.generalsPosY Or y >= console.generalsPosY + 46 Then
                    For i = 0 To cols - 1
                        slots.Add(New Point(x + i * w, y))
                    Next
                End If
            Next
        Next

        ' k counts the knobs; the stops come in CREATE_ODF_'s order, so stopKnob(k) is the k-th stop
        k = 0
        For m = 0 To nbr_of_manuals - 1
            For n = 0 To nbr_Of_Ranks - 1
                If stopRank(m, n).boxChecked Then
                    ' Once the slots run out, knob k reuses the slot of knob k minus slots.Count,
                    ' and if no row fits on the screen the list is empty and Mod throws
                    ' DivideByZeroException.
                    stopKnob(k).x = slots(k Mod slots.Count).X
                    stopKnob(k).y = slots(k Mod slots.Count).Y
                    k += 1
                End If
            Next
        Next
        ' search_tremulant's rule
        For m = 0 To nbr_of_manuals - 1
            ' The tremulant IDs of every rank, ticked or not, are summed, so IDs 0, 2 and 0 give 2
            ' and one tremulant knob for the manual.
            isTremulant = 0
            For n = 0 To nbr_Of_Ranks - 1
                isTremulant += stopRank(m, n).tremulantID
            Next
            If isTremulant > 0 Then
                tremulant(m).x = slots(k Mod slots.Count).X
                tremulant(m).y = slots(k Mod slots.Count).Y
                k += 1
            End If
        Next
        ' write_couplers' rule
        For i = 0 To nbr_of_couplers - 1
            ' Names run CheckBoxCoupler01, CheckBoxCoupler02 and so on, and Find also searches
            ' nested containers; a name that is not found gives an empty array, so the (0) index
            ' throws.
            box = Controls.Find("CheckBoxCoupler" & Format(i + 1, "00"), True)(0)
            ' Couplers that are unticked or disabled get no slot and keep whatever position they
            ' held before.
            If box.Checked And box.Enabled Then
                coupler(i).x = slots(k Mod slots.Count).X
                coupler(i).y = slots(k Mod slots.Count).Y
                k += 1
            End If
        Next
    End Sub

    Private Sub Activer_progressbar()
        Dim m, n, stops As Integer
        For m = 0 To nbr_of_manuals - 1
            For n = 0 To nbr_Of_Ranks - 1
                If stopRank(m, n).boxChecked Then stops += 1
            Next
        Next
        ' Value is zeroed before Maximum changes so that a value left from a longer earlier run
        ' cannot exceed the new maximum; for example, 10 ticked stops give a maximum of 46.
        ProgressBar.Value = 0
        ' the 16 fixed steps of CREATE_ODF_, then write_rank, write_stop_rank and write_stop for each stop
        ProgressBar.Maximum = 16 + 3 * stops
        ProgressBar.Visible = True
    End Sub

    ''' <summary>
    ''' r picks the same entry from each of the parallel package arrays, each written line starts
    ''' with a line feed, and a "--" line separates this block from the text before it.
    ''' </summary>
    Private Sub write_required(ByVal r As Integer)
        FormODF.RTB.Text += vbLf & "--"
        FormODF.RTB.Text += vbLf & "<requiredinstallationpackage>"
        FormODF.RTB.Text += vbLf & "<InstallationPackageID>" & PackageID(r) & "</InstallationPackageID>"
        FormODF.RTB.Text += vbLf & "<Name>" & packageName(r) & "</Name>"
        FormODF.RTB.Text += vbLf & "<ShortName>" & packageShortName(r) & "</ShortName>"
        FormODF.RTB.Text += vbLf & "<PackageSupplierID>" & SupplierID(r) & "</PackageSupplierID>"
        FormODF.RTB.Text += vbLf & "<SupplierName>" & SupplierName(r) & "</SupplierName>"
        FormODF.RTB.Text += vbLf & "<MinimumPackageVersion>" & MinimumVersion(r) & "</MinimumPackageVersion>"
        FormODF.RTB.Text += vbLf & "</requiredinstallationpackage>"
    End Sub

    Private Sub write_division(ByVal index As Integer, ByVal name As String, ByVal shortName As String, ByVal keyboardStyle As Integer, ByVal y As Integer)
        With manual(index)
            'manage forced placements
            If .forcedX > 0 Or .forcedY > 0 Then
                .x = .forcedX
                .y = .forcedY
            Else
                .y = y
            End If

            FormODF.RTB.Text += vbLf & "<division>"
            ' Division codes are one-based, so index 0 is written as 1.
            FormODF.RTB.Text += vbLf & "<DivisionCode>" & index + 1 & "</DivisionCode>"
            FormODF.RTB.Text += vbLf & "<Name>" & name & "</Name>"
            FormODF.RTB.Text += vbLf & "<ShortName>" & shortName & "</ShortName>"
            FormODF.RTB.Text += vbLf & "<NumberOfKeys>" & .numberOfKeys & "</NumberOfKeys>"
            ' Every division starts at MIDI note 36, whatever its number of keys.
            FormODF.RTB.Text += vbLf & "<MIDINoteNumOfFirstKey>36</MIDINoteNumOfFirstKey>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Keyboard_DisplayPageID>1</CustomDisplay1_Keyboard_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Keyboard_KeyboardStyleID>" & keyboardStyle & "</CustomDisplay1_Keyboard_KeyboardStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Keyboard_PosPixels_X>" & .x & "</CustomDisplay1_Keyboard_PosPixels_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Keyboard_PosPixels_Y>" & .y & "</CustomDisplay1_Keyboard_PosPixels_Y>"
            ' the divisional pistons in a row just above the keyboard, 26 pixels apart
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_DisplayPageID>1</CustomDisplay1_Divisionals_DisplayPageID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_NumberDisplayed>" & .numberOfDivisionals & "</CustomDisplay1_Divisionals_NumberDisplayed>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_ControlStyleID>" & divisionalStyle & "</CustomDisplay1_Divisionals_ControlStyleID>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_FirstDisplayedPistonPos_X>" & .x + 10 & "</CustomDisplay1_Divisionals_FirstDisplayedPistonPos_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_FirstDisplayedPistonPos_Y>" & .y - 22 & "</CustomDisplay1_Divisionals_FirstDisplayedPistonPos_Y>"
            ' Example: five pistons with x at 342 run from 352 to 352 + 4 * 26 = 456, and with
            ' zero pistons Math.Max makes the last position equal the first.
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_LastDisplayedPistonPos_X>" & .x + 10 + Math.Max(.numberOfDivisionals - 1, 0) * 26 & "</CustomDisplay1_Divisionals_LastDisplayedPistonPos_X>"
            FormODF.RTB.Text += vbLf & "<CustomDisplay1_Divisionals_LastDisplayedPistonPos_Y>" & .y - 22 & "</CustomDisplay1_Divisionals_LastDisplayedPistonPos_Y>"
            FormODF.RTB.Text += vbLf & "</division>"
        End With
    End Sub

End Class
