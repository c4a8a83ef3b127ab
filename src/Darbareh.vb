''' <summary>
''' Scrolls a label upward on a timer that AmadehSazi starts and StopScroll halts, and passes the
''' update button's click out to the owner as DarkhastBeRoozResany, while the two link labels pass
''' fixed addresses to BazKardanNeshani.
''' </summary>
Public Class Darbareh
    Public Event DarkhastBeRoozResany()
    Public Sub AmadehSazi()
        Me.tmrAnimate.Enabled = True
    End Sub
    Public Sub StopScroll()
        Me.tmrAnimate.Enabled = False
    End Sub
    Private Sub tmrAnimate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAnimate.Tick
        ' Each tick raises lblManba one pixel, so Bottom steps through exactly 0 and the equality
        ' test is met. The label then moves to (3, 17), and that location replaces the Top set on
        ' the line before.
        If lblManba.Bottom = 0 Then
            lblManba.Top = lblManba.Parent.Bottom
            Me.lblManba.Location = New Point(3, 17)
        Else
            lblManba.Top -= 1
        End If
    End Sub

    Private Sub btnBeRoozResany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeRoozResany.Click
        ' The event carries no data, so the subscriber decides what happens next.
        RaiseEvent DarkhastBeRoozResany()
    End Sub

    Private Sub llblSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSite.LinkClicked
        BazKardanNeshani("http://www.vendor-site.example/")
    End Sub

    Private Sub llblMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblMail.LinkClicked
        BazKardanNeshani("mailto:support@vendor-site.example?subject=SalnamehSalamat 4.0")
    End Sub
End Class
