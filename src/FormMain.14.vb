Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub compute_All_XY_Positions()
    End Sub

    Private Sub Activer_progressbar()
    End Sub

    Private Sub write_required(ByVal r As Integer)
    End Sub

    Private Sub write_division(ByVal index As Integer, ByVal name As String, ByVal shortName As String, ByVal keyboardStyle As Integer, ByVal y As Integer)
    End Sub

End Class
