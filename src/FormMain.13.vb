Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub Load_Ranks_Infos_from_PAT_file()
    End Sub

    Private Sub init_rank_textes()
    End Sub

    Private Sub init_stops_Infos()
    End Sub

    Private Sub init_enclosures()
    End Sub

    Private Sub init_All_New()
    End Sub

    Private Sub init_remaining()
    End Sub

End Class
