''' <summary>
''' Gives the grid a dark, flat look with silver text, and reapplies it on every layout pass of the
''' base grid.
''' </summary>
Public Class DockingPanesGrid
    Inherits Core.IxleZaGrid

    Private Sub DockingPanesGrid_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        Me.DisplayLayout.Appearance.BackColor = Color.Transparent
        Me.DisplayLayout.Appearance.BackColor = Color.FromArgb(30, 45, 55)
        Me.DisplayLayout.Override.RowAppearance.BackColor = Color.FromArgb(40, 55, 65)
        Me.DisplayLayout.Override.RowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.DisplayLayout.Override.RowAppearance.ForeColor = Color.Silver
        ' Matching the ordinary row fill removes any striping between alternate rows.
        Me.DisplayLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(40, 55, 65)
        Me.DisplayLayout.Override.RowAlternateAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.DisplayLayout.Override.RowAlternateAppearance.ForeColor = Color.Silver
        Me.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        ' With row borders off, this one-pixel gap shows the darker grid background between rows
        ' as a thin divider.
        Me.DisplayLayout.Override.RowSpacingBefore = 1
        Me.DisplayLayout.Override.RowSpacingAfter = 0
        InfoPanelForeColor = Color.White
        InfoPanelBackColor = Color.Transparent
    End Sub

End Class
