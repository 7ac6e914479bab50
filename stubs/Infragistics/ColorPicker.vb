' Stand-in for Infragistics.Win.UltraWinEditors.UltraColorPicker, written from what the project's
' files call: a button that shows its colour and opens the Windows Forms colour dialog. Value takes
' a Color or an ARGB number (as stored in the database) and gives the Color back.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors
    Public Class UltraColorPicker
        Inherits Button
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Event ColorChanged As EventHandler

        ''' <summary>The colour picked; shown as the button's back colour.</summary>
        Public Property Color As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value = BackColor Then Return
                BackColor = value
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The colour, set from a Color or from an ARGB number.</summary>
        Public Property Value As Object
            Get
                Return Color
            End Get
            Set(value As Object)
                If TypeOf value Is Color Then
                    Color = CType(value, Color)
                ElseIf value IsNot Nothing AndAlso IsNumeric(value) Then
                    Color = Color.FromArgb(CInt(value))
                Else
                    Color = SystemColors.Control
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Using d As New ColorDialog With {.Color = Color}
                If d.ShowDialog(Me) = DialogResult.OK Then Color = d.Color
            End Using
        End Sub
    End Class
End Namespace
