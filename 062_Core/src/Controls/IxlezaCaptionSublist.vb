''' <summary>
''' Nízké záhlaví podřízeného seznamu (záložky, panely): jen hledání a vzhled mřížky, bez nadpisu,
''' obrázku a dat. Hledání a SQL_GetTextQry fungují jako v IxlezaCaption.
''' </summary>
Public Class IxlezaCaptionSublist
    Inherits IxlezaCaption

    Public Sub New()
        MyBase.New()
        Me.ViewCaption = False
        Me.ViewImage = False
        Me.ViewDate = False
        Me.Size = New Size(600, 30)
    End Sub
End Class
