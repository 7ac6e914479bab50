''' <summary>
''' Davkovy import parovacich pravidel dodavatele (karta Import_Davka panelu ctlPravidlaParovaci):
''' parovaci pravidla nemaji vlastni diferencni databazi, takze davku souboru zaklada import
''' FIParovaciPravidlo radek po radku (pravidlo, ktere dodavatel uz ma, znovu nezalozi).
''' </summary>
Public Class FIParovaciPravidloDavka
    Inherits FIParovaciPravidlo

    Public Sub New(ByVal IDSupplier As Integer)
        MyBase.New(IDSupplier)
    End Sub
End Class
