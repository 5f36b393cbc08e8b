Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main window as the program does and answers its dialogs as a person would.
''' </summary>
Module TestSupport

    ''' <summary>
    ''' A new main window (the program's default instance), shown. The templates built beside the
    ''' tests are copied where the program opens them: "pat files" in the test host's folder.
    ''' </summary>
    Function OpenMainForm() As Melledex.FormMain
        Dim used = Path.Combine(Application.StartupPath, "pat files")
        Directory.CreateDirectory(used)
        For Each template In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pat files"))
            File.Copy(template, Path.Combine(used, Path.GetFileName(template)), True)
        Next
        Melledex.My.MyProject.Forms.FormMain = Nothing
        Melledex.My.MyProject.Forms.FormODF = Nothing
        Dim form As Melledex.FormMain = Melledex.My.MyProject.Forms.FormMain
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>A personal pattern kept outside the "pat files" folder, where a user may keep it.</summary>
    Function WritePersonalPattern(ByVal text As String) As String
        Dim file = Path.Combine(Path.GetTempPath, "test-" & Guid.NewGuid.ToString("N") & ".pat")
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>A mouse button pressed and released on a control (a stop box).</summary>
    Sub Press(ByVal box As Control, ByVal button As MouseButtons)
        Dim args As New MouseEventArgs(button, 1, 5, 5, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {args})
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {args})
    End Sub

    ''' <summary>
    ''' Runs action, answering each dialog it opens with the next answer: a path is typed into a
    ''' file dialog's "File name:" box before Open / Save is clicked (an empty answer cancels it); a
    ''' message box is closed with its first button. Returns the texts of the message boxes.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If dialog.GetType.Name = "MessageBoxForm" Then
                        messages.Add(CStr(dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                        FirstButton(dialog, Nothing).PerformClick()
                        Exit For
                    ElseIf dialog.GetType.Name = "DialogForm" Then
                        Dim boxes = AllControls(dialog).OfType(Of ComboBox).Where(Function(c) c.GetType Is GetType(ComboBox)).ToList
                        boxes(1).Text = pending.Dequeue
                        FirstButton(dialog, If(boxes(1).Text = "", {"Cancel"}, {"Open", "Save", "OK"})).PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return messages
    End Function

    Private Function FirstButton(ByVal dialog As Form, ByVal texts() As String) As Button
        Return AllControls(dialog).OfType(Of Button).First(Function(b) texts Is Nothing OrElse texts.Contains(b.Text.Replace("&", "")))
    End Function

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Module
