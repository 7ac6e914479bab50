''' <summary>
''' Popisek (LabelText) nad tlacitkem (ButtonText); klepnuti na tlacitko vyvola OnButtonclick.
''' ColorScheme barvi pozadi podle vyznamu (Negative cervene, Info modre, White bile).
''' </summary>
Public Class DescButtonVertical
    Inherits DescButton

    Public Enum ColorSchemes
        White = 0
        Info = 1
        Negative = 2
        ' Schema z navrhare 046 (frmSlevy).
        Office2007Green = 3
    End Enum

    Private iScheme As ColorSchemes = ColorSchemes.White

    Public Sub New()
        MyBase.New(New Button With {.Dock = DockStyle.Bottom, .Height = 42})
    End Sub

    Public Property ButtonHeight As Integer
        Get
            Return iButton.Height
        End Get
        Set(value As Integer)
            iButton.Height = value
        End Set
    End Property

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
