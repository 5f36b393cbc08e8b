Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub WhiteSmall(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteSmallMenuItem.Click
    End Sub

    Private Sub WhiteLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteLargeMenuItem.Click
    End Sub

    Private Sub WoodSmall(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoodSmallMenuItem.Click
    End Sub

    Private Sub WoodLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoodLargeMenuItem.Click
    End Sub

    Private Sub RectangleWhite(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleWhiteMenuItem.Click
    End Sub

    Private Sub RectangleWood(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleWoodMenuItem.Click
    End Sub

    Private Sub WhiteVeryLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteVeryLargeMenuItem.Click
    End Sub

    Private Sub WoodVeryLarge(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoodVeryLargeMenuItem.Click
    End Sub

    Private Sub WhiteTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteTabMenuItem.Click
    End Sub

    Private Sub RedTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedTabMenuItem.Click
    End Sub

    Private Sub YellowTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YellowTabMenuItem.Click
    End Sub

End Class
