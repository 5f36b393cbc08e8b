''' <summary>A plain window; CREATE_ODF_ disposes its default instance before each build.</summary>
Public Class FastControl
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Name = "FastControl"
        Me.Text = "FastControl"
    End Sub

End Class
