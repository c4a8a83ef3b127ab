''' <summary>
''' Clickable start picture that tells its host it was clicked through the parameterless
''' ShoroClickShod event.
''' </summary>
Public Class ShoroMohasebatRejimyVaLaghary

    Public Delegate Sub ShoroClickShodEventHandler()
    Public Event ShoroClickShod As ShoroClickShodEventHandler

    Private Sub picShoro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picShoro.Click
        RaiseEvent ShoroClickShod()
    End Sub

    Private Sub picShoro_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picShoro.MouseLeave
        Me.picShoro.Image = My.Resources.btnShoroMohasebatPishfarz
    End Sub

    ''' <summary>
    ''' Swaps in the hover image on pointer movement; MouseLeave restores the default one.
    ''' </summary>
    Private Sub picShoro_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picShoro.MouseMove
        Me.picShoro.Image = My.Resources.btnShoroMohasebatMouseMove
    End Sub

End Class
