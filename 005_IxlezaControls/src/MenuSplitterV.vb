' Provides a vertical divider control held at a width of 2 px whenever it is resized. Two color
' properties forward to the BackColor of pn1 and pn2. PaddingTop and PaddingBottom store their
' values and immediately rebuild Padding from both, including in design mode.
Imports System.Windows.Forms

Public Class MenuSplitterV

    Inherits UserControl

#Region "ADJUSTING WIDTH"

    Private Sub MainFormMenuSplitter_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Setting Width here re-raises Resize once, and the second pass leaves the width unchanged
        ' at 2.
        Me.Width = 2
    End Sub

#End Region

#Region "REGION DEFINITION"

#Region "PANEL COLOR"

    Public Property PanelColor1 As System.Drawing.Color
        Get
            Return pn1.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            pn1.BackColor = value
        End Set
    End Property
    Public Property PanelColor2 As System.Drawing.Color
        Get
            Return pn2.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            pn2.BackColor = value
        End Set
    End Property

#End Region

#Region "PADDING"

    Private iPaddingTop As Integer = 0
    Public Property PaddingTop As Integer
        Get
            Return iPaddingTop
        End Get
        Set(ByVal value As Integer)
            iPaddingTop = value
            ' Unlike the horizontal splitter, padding is applied here even in the designer.
            Me.SetPadding()
        End Set
    End Property
    Private iPaddingBottom As Integer = 0
    Public Property PaddingBottom As Integer
        Get
            Return iPaddingBottom
        End Get
        Set(ByVal value As Integer)
            iPaddingBottom = value
            Me.SetPadding()
        End Set
    End Property

    Private Sub SetPadding()
        ' Left and right padding are always 0; only the stored top and bottom values vary.
        Me.Padding = New Padding(0, iPaddingTop, 0, iPaddingBottom)
    End Sub

#End Region

#End Region

End Class
