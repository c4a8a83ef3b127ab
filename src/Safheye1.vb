''' <summary>
''' Switches among three child controls on tab clicks, calling each one's AmadehSazi before bringing
''' it to the front; the public AmadehSazi passes 1 to Tab1.EntekhaTabShomareh and then shows the
''' first control, just as the tab-1 handler does.
''' </summary>
Public Class Safheye1

    Public Sub AmadehSazi()
        Tab1.EntekhaTabShomareh(1)
        TaghvimRooz1.AmadehSazi()
        TaghvimRooz1.BringToFront()
    End Sub

    Private Sub Tab1_ClickTab1() Handles Tab1.ClickTab1
        TaghvimRooz1.AmadehSazi()
        TaghvimRooz1.BringToFront()
    End Sub

    Private Sub Tab1_ClickTab2() Handles Tab1.ClickTab2
        RoozshomarPezeshky1.AmadehSazi()
        RoozshomarPezeshky1.BringToFront()
    End Sub

    Private Sub Tab1_ClickTab3() Handles Tab1.ClickTab3
        FalnamehHafez1.AmadehSazi()
        Application.DoEvents()
        FalnamehHafez1.BringToFront()
    End Sub
End Class
