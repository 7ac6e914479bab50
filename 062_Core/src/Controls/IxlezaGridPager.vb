' Shows the row count of the attached UltraGrid as a translated label and, with AutoHide on, hides
' the bar while that count is zero. RefreshPager recomputes the text; it runs when Grid is
' assigned and on each InitializeLayout of the grid, and other callers can invoke it after
' changing rows.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Lista nad mrizkou s poctem radku jejiho zdroje; s AutoHide se skryje, kdyz mrizka nema
''' zadne radky.
''' </summary>
Public Class IxlezaGridPager
    Inherits System.Windows.Forms.UserControl

    Private LblInfo As New Ixleza.Controls.ILabel
    Private WithEvents iGrid As UltraGrid

    Public Sub New()
        MyBase.New()
        LblInfo.Dock = DockStyle.Fill
        Me.Controls.Add(LblInfo)
        Me.Size = New Size(600, 24)
    End Sub

    Public Property AutoHide As Boolean = False

    Public Property Grid As UltraGrid
        Get
            Return iGrid
        End Get
        Set(ByVal value As UltraGrid)
            iGrid = value
            RefreshPager()
        End Set
    End Property

    Private Sub iGrid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles iGrid.InitializeLayout
        RefreshPager()
    End Sub

    Public Sub RefreshPager()
        Dim n As Integer = 0
        ' With no grid or no row collection the count stays 0, so AutoHide hides the bar.
        If iGrid IsNot Nothing AndAlso iGrid.Rows IsNot Nothing Then n = iGrid.Rows.Count
        LblInfo.Text = Ixleza.Controls.TSaver.TranslateObject("Záznamů") & ": " & n
        If AutoHide Then Me.Visible = n > 0
    End Sub

End Class
