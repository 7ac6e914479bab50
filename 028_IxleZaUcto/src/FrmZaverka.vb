''' <summary>
''' Form whose constructor only runs designer initialization; the enum after it numbers nine values.
''' </summary>
Public Class FrmZaverka

#Region "Constructor"

    Sub New()
        InitializeComponent()

    End Sub

#End Region 'Constructor

End Class

#Region "Enums"

''' <summary>
''' Sekce
''' </summary>
Public Enum Sekce
    ''' <summary>
    ''' Numbering starts at 1, so zero matches no member.
    ''' </summary>
    A1 = 1
    A2 = 2
    A3 = 3
    A4 = 4
    A5 = 5
    B1 = 6
    B2 = 7
    B3 = 8
    C = 9
End Enum

#End Region ' Enums
