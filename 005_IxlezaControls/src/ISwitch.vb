' Turns an Infragistics check editor into an image toggle switch. Appearance shows the off image
' and CheckedAppearance shows the on image, with transparent colors so only the picture appears.
' MouseEnter swaps in the hover images and MouseLeave restores the normal ones. Layout also resets
' the normal images. The NoFocusRect draw filter hides the focus rectangle.
Imports System
Imports System.Windows.Forms
Imports System.Drawing


Public Class ISwitch
    Inherits Infragistics.Win.UltraWinEditors.UltraCheckEditor

    Public Sub New()
        Me.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.Appearance.Image = My.Resources.btn_off
        Me.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.Appearance.BorderColor = Color.Transparent
        Me.Appearance.BackColor = Color.Transparent
        Me.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        Me.CheckedAppearance.Image = My.Resources.btn_on
        Me.CheckedAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.CheckedAppearance.BorderColor = Color.Transparent
        Me.CheckedAppearance.BackColor = Color.Transparent
        Me.CheckedAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        ' With app styling and OS themes off, the images and transparent colors set above are not
        ' replaced by theme drawing.
        Me.UseAppStyling = False
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.DrawFilter = New Ixleza.Controls.DrawFilters.NoFocusRect
    End Sub

    Private Sub ISwitch_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Any layout pass restores the normal images, even while the pointer is over the control.
        Me.Appearance.Image = My.Resources.btn_off
        Me.CheckedAppearance.Image = My.Resources.btn_on
        Me.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.CheckedAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
    End Sub

    Private Sub ISwitch_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
        ' Both appearances are swapped, so the hover image matches whichever state is current.
        Me.Appearance.Image = My.Resources.btn_off_hov
        Me.CheckedAppearance.Image = My.Resources.btn_on_hov
        Me.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.CheckedAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
    End Sub

    Private Sub ISwitch_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        ' Restores the normal pair that the constructor and Layout also use.
        Me.Appearance.Image = My.Resources.btn_off
        Me.CheckedAppearance.Image = My.Resources.btn_on
        Me.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.CheckedAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
    End Sub

End Class
