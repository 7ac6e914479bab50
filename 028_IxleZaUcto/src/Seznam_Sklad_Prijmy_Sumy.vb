Imports Core
Imports Ixleza.Controls
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Ciselniky


''' <summary>
''' The designer partial sets the base form and layout; the fill panel stays empty.
''' </summary>
Public Class Seznam_Sklad_Prijmy_Sumy

#Region "Konstruktor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region
End Class
