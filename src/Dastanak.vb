''' <summary>
''' Switches between two child controls, a book picker and a book viewer, bringing one to the front
''' at a time. When the picker raises DastanakEntekhabShod, its name and book list feed the viewer,
''' and the viewer's return event sends control back to the picker.
''' </summary>
Public Class Dastanak
   Public Sub AmadehSazi()
      EntekhabKetab1.AmadehSazi()
      EntekhabKetab1.BringToFront()
   End Sub

   Private Sub EntekhabKetab1_DastanakEntekhabShod(ByVal NamLatinDastanak As String, ByVal FehrstKetabha As System.Windows.Forms.AutoCompleteStringCollection) Handles EntekhabKetab1.DastanakEntekhabShod
      NamyeshKetab1.AmadehSazi(NamLatinDastanak, FehrstKetabha)
      NamyeshKetab1.BringToFront()
   End Sub

   Private Sub NamyeshKetab1_BargashtClickShod() Handles NamyeshKetab1.BargashtClickShod
      EntekhabKetab1.ChidanKetabDarGhafaseh()
      EntekhabKetab1.BringToFront()
   End Sub
End Class
