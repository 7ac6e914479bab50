' Stand-in for the Infragistics colour editor (Infragistics.Win.UltraWinEditors.UltraColorPicker),
' written from what the project's files call: a text editor that holds a Color, shows its name and
' picks another in the colour dialog on a double click. Value takes a Color or an ARGB number (as
' stored in the database) and gives the Color back.
Namespace Infragistics.Win.UltraWinEditors
    Public Class UltraColorPicker
        Inherits UltraTextEditor

        Private iColor As Color = Color.Empty

        Public Event ColorChanged As EventHandler

        Public Sub New()
            [ReadOnly] = True
        End Sub

        ''' <summary>The colour held; its name is the editor's text.</summary>
        Public Property Color As Color
            Get
                Return iColor
            End Get
            Set(value As Color)
                Dim Zmena As Boolean = value <> iColor
                iColor = value
                MyBase.Text = If(value.IsEmpty, "", If(value.IsNamedColor, value.Name, ColorTranslator.ToHtml(value)))
                If Zmena Then RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The colour, set from a Color or from an ARGB number.</summary>
        Public Overrides Property Value As Object
            Get
                Return Color
            End Get
            Set(value As Object)
                If TypeOf value Is Color Then
                    Color = CType(value, Color)
                ElseIf value IsNot Nothing AndAlso IsNumeric(value) Then
                    Color = Color.FromArgb(CInt(value))
                Else
                    Color = Color.Empty
                End If
            End Set
        End Property

        ''' <summary>The designer writes the colour as its name ("Control", "#FF8000").</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    Color = Color.Empty
                Else
                    Try
                        Color = ColorTranslator.FromHtml(value)
                    Catch ex As Exception
                        Color = Color.FromName(value)
                    End Try
                End If
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            Using Dlg As New ColorDialog With {.Color = iColor}
                If Dlg.ShowDialog(Me) = DialogResult.OK Then Color = Dlg.Color
            End Using
        End Sub
    End Class
End Namespace
