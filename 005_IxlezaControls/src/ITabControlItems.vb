' Tab control for item lists with a fixed Office 2007 / Visual Studio 2003 look, inheriting
' ITabControl's caption translation. SetBaseLaoyut runs on every Layout event, so appearance
' changes made elsewhere on these properties last only until the next layout. ITabControl's Layout
' handler also handles the same event, keeping the control enabled in on-demand translation mode.
Imports System.Drawing
Imports System.Windows

''' <summary>
''' Tab control class for items
''' </summary>
Public Class ITabControlItems
    Inherits ITabControl

    ''' <summary>
    ''' Set basic TabControl properties
    ''' </summary>
    Private Sub SetBaseLaoyut()
        ' Same settings as ITabControlBase except a transparent client-area border, the
        ' VisualStudio2003 style, a space of 10 before the first tab and tab padding of -2 by 1.
        Me.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UseAppStyling = False
        Me.TabPageMargins.Top = 5
        Me.TabPageMargins.Bottom = 0
        Me.TabPageMargins.Left = 0
        Me.TabPageMargins.Right = 0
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
        ' The transparent border removes the client-area frame that ITabControlBase draws in its
        ' fixed colour.
        Me.ClientAreaAppearance.BorderColor = System.Drawing.Color.Transparent
        Me.ClientAreaAppearance.BorderColor2 = System.Drawing.Color.Transparent
        Me.SelectedTabAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.SelectedTabAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.SelectedTabAppearance.ForeColor = System.Drawing.Color.White
        Me.TabHeaderAreaAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabHeaderAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2003
        Me.SpaceBeforeTabs = 10
        Me.TabPadding = New System.Drawing.Size(-2, 1)
    End Sub


    Public Sub New()
        ' Runs ITabControl's initializers, so AutoTranslate starts as True and OriginValues starts
        ' empty.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Called on every layout pass, so the fixed style is reapplied after any change.
    ''' </summary>
    Private Sub ITabControlItems_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        SetBaseLaoyut()
    End Sub

End Class
