' Provides a horizontal divider control held at a height of 2 px whenever it is resized. Two color
' properties forward to the BackColor of pn1 and pn2. PaddingLeft and PaddingRight store their
' values and, outside design mode, rebuild the control's Padding from both.
Imports System.Windows.Forms

Public Class MenuSplitterH

    Inherits UserControl

#Region "ADJUSTING HEIGHT"

    Private Sub MainFormMenuSplitter_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Setting Height inside Resize raises Resize again, but the height is already 2 then, so
        ' the recursion stops; docking can stretch the width but never the height.
        Me.Height = 2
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

    Private iPaddingLeft As Integer = 0
    Public Property PaddingLeft As Integer
        Get
            Return iPaddingLeft
        End Get
        Set(ByVal value As Integer)
            iPaddingLeft = value
            ' In the designer the value is only stored and Padding is left untouched.
            If Not Me.DesignMode Then SetPadding()
        End Set
    End Property
    Private iPaddingRight As Integer = 0
    Public Property PaddingRight As Integer
        Get
            Return iPaddingRight
        End Get
        Set(ByVal value As Integer)
            iPaddingRight = value
            If Not Me.DesignMode Then SetPadding()
        End Set
    End Property

    Private Sub SetPadding()
        ' Padding is rebuilt from both stored sides, so setting one keeps the other; top and
        ' bottom are always 0.
        Me.Padding = New System.Windows.Forms.Padding(PaddingLeft, 0, PaddingRight, 0)
    End Sub

#End Region

#End Region

End Class
