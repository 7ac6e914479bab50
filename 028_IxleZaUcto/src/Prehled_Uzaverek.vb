' Constructing this class only runs InitializeComponent to set up its components.
Imports Core
Imports Infragistics.Win.UltraWinGrid

Public Class Prehled_Uzaverek

   Public Sub New()
      InitializeComponent()
   End Sub

End Class
