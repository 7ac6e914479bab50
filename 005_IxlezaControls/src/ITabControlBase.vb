' Tab control with a fixed Office 2007 / Visual Studio 2012 document look, built on ITabControl's
' caption translation. SetBaseLaoyut is called from every Layout event, so any appearance set on
' these properties in the designer or in code is overwritten at the next layout. ITabControl's own
' Layout handler also handles the same event and keeps the control enabled in on-demand
' translation mode.
Imports System.Drawing
Imports System.Windows

''' <summary>
''' Tab choose panel control 
''' </summary>
Public Class ITabControlBase
    Inherits ITabControl

    ''' <summary>
    ''' Set basic TabControl properties
    ''' </summary>
    Private Sub SetBaseLaoyut()
        ' Differs from ITabControlItems only in the client-area border colour, the
        ' VisualStudio2012Document style, zero space before tabs and 4 by 4 tab padding.
        Me.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UseAppStyling = False
        ' Only the top page margin is non-zero, leaving a gap of 5 above the page content.
        Me.TabPageMargins.Top = 5
        Me.TabPageMargins.Bottom = 0
        Me.TabPageMargins.Left = 0
        Me.TabPageMargins.Right = 0
        ' The active tab uses a vertical gradient between two fixed colours; the second colour
        ' matches the fore colour, the client border and the selected-tab colours.
        Me.ActiveTabAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActiveTabAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.ActiveTabAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ActiveTabAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Me.ActiveTabAppearance.BorderColor = System.Drawing.Color.Transparent
        Me.ActiveTabAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.Appearance.BorderColor2 = System.Drawing.Color.Transparent
        Me.Appearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Appearance.FontData.SizeInPoints = 10.0!
        Me.ClientAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ClientAreaAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.ClientAreaAppearance.BorderColor2 = System.Drawing.Color.Transparent
        Me.SelectedTabAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.SelectedTabAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.SelectedTabAppearance.ForeColor = System.Drawing.Color.White
        Me.TabHeaderAreaAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabHeaderAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2012Document
        Me.SpaceBeforeTabs = 0
        Me.TabPadding = New System.Drawing.Size(4, 4)
    End Sub


    Public Sub New()
        ' Runs ITabControl's initializers, so AutoTranslate starts as True.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Called on every layout pass, not only once, so the fixed style is reapplied after any
    ''' change.
    ''' </summary>
    Private Sub ITabControlItems_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        SetBaseLaoyut()
    End Sub

End Class
