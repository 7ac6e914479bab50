''' <summary>
''' Popisek (LabelText) s tlacitkem (ButtonText); klepnuti na tlacitko vyvola OnButtonclick. Zaklad
''' DescButtonHorizontal (tlacitko vlevo) a DescButtonVertical (tlacitko dole).
''' </summary>
Public MustInherit Class DescButton
    Inherits UserControl

    Public Event OnButtonclick()

    Private ReadOnly iLabel As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
    Protected ReadOnly iButton As Button

    ''' <summary>
    ''' The label is added first, so it sits at the front of the z-order. WinForms docks from the
    ''' back, so the subclass's button takes its edge first and the Fill label gets the remaining
    ''' space.
    ''' </summary>
    Protected Sub New(ByVal Tlacitko As Button)
        iButton = Tlacitko
        Controls.Add(iLabel)
        Controls.Add(iButton)
        ' The lambda only re-raises the click; it is never removed, so it lasts as long as the
        ' button.
        AddHandler iButton.Click, Sub() RaiseEvent OnButtonclick()
    End Sub

    Public Property LabelText As String
        Get
            Return iLabel.Text
        End Get
        Set(value As String)
            iLabel.Text = value
        End Set
    End Property

    Public Property ButtonText As String
        Get
            Return iButton.Text
        End Get
        Set(value As String)
            iButton.Text = value
        End Set
    End Property

    Public Property TextLabelAppearance As Infragistics.Win.Appearance

End Class

''' <summary>
''' Popisek (LabelText) vedle tlacitka (ButtonText, siroke ButtonWidth); klepnuti na tlacitko vyvola
''' OnButtonclick. ColorScheme barvi pozadi podle stavu (lightGreen hotovo, lightRed ceka).
''' </summary>
Public Class DescButtonHorizontal
    Inherits DescButton

    Public Enum ColorSchemes
        Classic = 0
        Orange = 1
        lightGreen = 2
        lightRed = 3
    End Enum

    Private iScheme As ColorSchemes = ColorSchemes.Classic

    Public Sub New()
        ' The button is docked left with a starting width of 100, which ButtonWidth can change
        ' later.
        MyBase.New(New Button With {.Dock = DockStyle.Left, .Width = 100})
    End Sub

    Public Property ButtonWidth As Integer
        Get
            Return iButton.Width
        End Get
        Set(value As Integer)
            iButton.Width = value
        End Set
    End Property

    Public Property ColorScheme As ColorSchemes
        Get
            Return iScheme
        End Get
        Set(value As ColorSchemes)
            iScheme = value
            ' Classic and any value outside the enum fall back to SystemColors.Control, while
            ' iScheme still keeps the value that was assigned.
            Select Case value
                Case ColorSchemes.Orange : BackColor = Color.PapayaWhip
                Case ColorSchemes.lightGreen : BackColor = Color.Honeydew
                Case ColorSchemes.lightRed : BackColor = Color.MistyRose
                Case Else : BackColor = SystemColors.Control
            End Select
        End Set
    End Property

End Class
