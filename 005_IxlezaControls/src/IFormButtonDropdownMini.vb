' A small, transparent dropdown button that draws only a down arrow and opens a bound toolbar
' popup when pressed. The panel handles its own mouse and paint events: SetMenu stores the toolbar
' and key, and MouseDown checks both before opening the popup under the left edge. The hover and
' press handlers set flags and repaint, and Layout pins the width to 18 pixels and removes the
' border.
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinToolbars

<Serializable()> _
Public Class IFormButtonDropdownMini
    Inherits Panel
#Region "Members"
    ''' <summary>
    ''' Stored by SetMenu and checked on each press; until it is set, a press only shows a message.
    ''' </summary>
    Private iTools As IToolbar = Nothing
    Private iToolsKey As String = ""
    Private Property IsPressed As Boolean = False
    Private Property IsHovered As Boolean = False
    Public Property Image As Bitmap = Nothing
#End Region

#Region "Enums"
    Enum ButtonState As Integer
        base = 1
        hover = 2
        pressed = 3
    End Enum
#End Region

    Public Sub SetMenu(t As IToolbar, Key As String)
        iTools = t
        iToolsKey = Key
    End Sub

#Region "Constructors"
    Public Sub New()
        Me.DoubleBuffered = True
        ' The style is enabled before BackColor is set to Transparent, which WinForms accepts only
        ' for controls that support a transparent back color.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub
#End Region

#Region "Control Functions"
    Private Sub CaptionButton_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Reapplied on every layout pass, so any width or border set elsewhere is overwritten. The
        ' arrow position computed in the paint handler depends on this width.
        Me.Width = 18
        Me.BorderStyle = Windows.Forms.BorderStyle.None
    End Sub

    Private Sub CaptionButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Both guards return before IsPressed is set, so a failed press never shows the pressed
        ' state.
        If iTools Is Nothing Then
            MsgBox("Internal toolbar not set", MsgBoxStyle.Exclamation)
            Return
        End If
        If Not iTools.Tools.Exists(iToolsKey) Then
            MsgBox("Internal toolbar menu key not found (key=" & iToolsKey & ")", MsgBoxStyle.Exclamation)
            Return
        End If
        IsPressed = True
        Invalidate()
        ' Anchors the popup at the panel's bottom-left corner, converted to screen coordinates.
        iTools.ShowPopup(iToolsKey, Me, PointToScreen(New Point(0, Me.Height)))
    End Sub

    Private Sub CaptionButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        IsPressed = False
        Invalidate()
    End Sub

    Private Sub CaptionButton_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
        IsHovered = True
        Invalidate()
    End Sub

    Private Sub CaptionButton_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        IsHovered = False
        Invalidate()
    End Sub

    Private Sub MyButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The "/" is floating-point division and CInt rounds half to even. Width 18 gives (10
            ' / 2) - 3 = 2; width 19 gives 2.5, which rounds to 2.
            Dim xpos As Integer = CInt((Me.Width - 8) / 2 - 3)

            If Not IsHovered Then
                If Not IsPressed Then
                    'bitmap sipka_dwn
                    Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                        ' The arrow goes 8 pixels from the top at xpos, and Using disposes the
                        ' resource bitmap after each draw.
                        e.Graphics.DrawImageUnscaled(imageMap, xpos, 8, 8, 7)
                    End Using
                Else
                    'bitmap sipka_dwn
                    Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                        e.Graphics.DrawImageUnscaled(imageMap, xpos, 8, 8, 7)
                    End Using
                End If
            Else
                If Not IsPressed Then
                    'bitmap sipka_dwn
                    If Not IsPressed Then
                        'bitmap sipka_dwn
                        Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                            e.Graphics.DrawImageUnscaled(imageMap, xpos, 8, 8, 7)
                        End Using
                    Else
                        'bitmap sipka_dwn
                        Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                            e.Graphics.DrawImageUnscaled(imageMap, xpos, 8, 8, 7)
                        End Using
                    End If
                Else
                    'bitmap sipka_dwn
                    If Not IsPressed Then
                        'bitmap sipka_dwn
                        Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                            e.Graphics.DrawImageUnscaled(imageMap, xpos, 8, 8, 7)
                        End Using
                    Else
                        'bitmap sipka_dwn
                        Using imageMap As Bitmap = My.Resources.ico_sipka_dwn
                            e.Graphics.DrawImageUnscaled(imageMap, xpos, 8, 8, 7)
                        End Using
                    End If

                End If
            End If
             
        Catch ex As Exception
            ' A drawing failure is shown in a message box and ends that paint pass instead of
            ' propagating.
            MsgBox(ex.Message.ToString)
        End Try

    End Sub 'MyButton_Paint

#End Region

End Class
