''' <summary>
''' Preconfigures an Infragistics toolbar with Office2007 style. OS themes and application styling
''' are switched off so the appearance set here is not overridden from outside. Menus get a
''' WhiteSmoke background, a dark border and shadows. The icon area uses a vertical gradient between
''' two equal colors, so it renders flat. The ToolbarModified handler takes no action.
''' </summary>
Public Class IMDIToolbar
	Inherits IToolbar
    Sub New()
        Me.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False

        Me.UseAppStyling = False 'Disable the appearance of this object to be controled from the outside (e.g. parent form, centerous component)
        Me.MenuSettings.Appearance.BorderColor = Color.FromArgb(30, 30, 30)
        Me.MenuSettings.IconAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.MenuSettings.IconAreaAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuSettings.IconAreaAppearance.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.MenuSettings.Appearance.BackColor = Color.WhiteSmoke
        Me.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.True
    End Sub

    Private Sub IMDIToolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles MyBase.ToolbarModified
    End Sub
End Class
