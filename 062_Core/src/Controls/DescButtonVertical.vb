''' <summary>
''' Popisek (LabelText) nad tlacitkem (ButtonText); klepnuti na tlacitko vyvola OnButtonclick.
''' ColorScheme barvi pozadi podle vyznamu (Negative cervene, Info modre, White bile).
''' </summary>
Public Class DescButtonVertical
    Inherits UserControl

    Public Enum ColorSchemes
        White = 0
        Info = 1
        Negative = 2
        ' Schema z navrhare 046 (frmSlevy).
        Office2007Green = 3
    End Enum

    Public Event OnButtonclick()

    Private ReadOnly iLabel As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly iButton As New Button With {.Dock = DockStyle.Bottom, .Height = 42}
    Private iScheme As ColorSchemes = ColorSchemes.White

    Public Sub New()
        Controls.Add(iLabel)
        Controls.Add(iButton)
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

    Public Property ButtonHeight As Integer
        Get
            Return iButton.Height
        End Get
        Set(value As Integer)
            iButton.Height = value
        End Set
    End Property

    Public Property TextLabelAppearance As Infragistics.Win.Appearance

    Public Property ColorScheme As ColorSchemes
        Get
            Return iScheme
        End Get
        Set(value As ColorSchemes)
            iScheme = value
            Select Case value
                Case ColorSchemes.Negative : BackColor = Color.MistyRose
                Case ColorSchemes.Info : BackColor = Color.AliceBlue
                Case Else : BackColor = Color.White
            End Select
        End Set
    End Property

End Class
