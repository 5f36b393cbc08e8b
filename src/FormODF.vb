''' <summary>
''' The ODF editor: shows the custom organ definition that CREATE_ODF_ writes, lets it be edited,
''' and saves it through FormMain.Save_the_ODF.
''' </summary>
Public Class FormODF
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents RTB As ODFTextBox
    Friend WithEvents Button_Save_ODF As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RTB = New ODFTextBox()
        Me.Button_Save_ODF = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RTB
        '
        Me.RTB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTB.Name = "RTB"
        Me.RTB.TabIndex = 0
        Me.RTB.WordWrap = False
        '
        'Button_Save_ODF
        '
        Me.Button_Save_ODF.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button_Save_ODF.Name = "Button_Save_ODF"
        Me.Button_Save_ODF.Size = New System.Drawing.Size(800, 30)
        Me.Button_Save_ODF.TabIndex = 1
        Me.Button_Save_ODF.Text = "Save Organ Definition"
        Me.Button_Save_ODF.UseVisualStyleBackColor = True
        '
        'FormODF
        '
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.RTB)
        Me.Controls.Add(Me.Button_Save_ODF)
        Me.Name = "FormODF"
        Me.Text = "Custom Organ Definition"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Button_Save_ODF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save_ODF.Click
        My.Forms.FormMain.Save_the_ODF()
    End Sub

End Class

''' <summary>
''' A RichTextBox that keeps each line break as vbLf, as the Windows control does; Mono's keeps
''' vbCrLf pairs, which SaveFile then writes as one line end.
''' </summary>
Public Class ODFTextBox
    Inherits System.Windows.Forms.RichTextBox

    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            If value IsNot Nothing Then value = value.Replace(vbCrLf, vbLf)
            MyBase.Text = value
        End Set
    End Property

End Class
