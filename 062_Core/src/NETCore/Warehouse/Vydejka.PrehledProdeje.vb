Namespace NETCore.Warehouse
Partial Public Class Vydejka

    ''' <summary>
    ''' Polozka vydejky jako storno vydeje (052 frmPrehledProdeje): Zpracovat ji hned zapise na sklad;
    ''' bez slevy, s cenami vcetne DPH.
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDVydejka As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal Zpracovat As Boolean, ByVal IDMJ As Integer,
                                      ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal CenaVydejni As Double, ByVal PC As Double, ByVal MOC As Double, ByVal IDMenaCeny As Integer) As Integer
        Return CreateItem(Session, IDVydejka, IDProdukt, IDSkladKarta, IDMJ, Mnozstvi, Poznamka, CenaVydejni, PC, MOC, IDMenaCeny, 0, False, -1, Zpracovat)
    End Function

    ''' <summary>
    ''' Odstrani polozky vydejek IDs (prehled prodeje 052) po dotazu, zda obnovit objednavku, jako
    ''' ctlPolozkyVydejky; polozky uz na dokladu zustanou. Vraci False, kdyz uzivatel zrusil.
    ''' </summary>
    Public Shared Function DeleteItemsByIDsWithOrderDialog(ByVal IDs As List(Of Integer)) As Boolean
        Dim Volba As DeleteItemDialog = UIRenewOrderOnDeleteDialog()
        If Volba = DeleteItemDialog.Cancel Then Return False
        For Each ID As Integer In IDs
            If Polozka.IDDoklad(ID) > 0 Then Continue For
            DeleteItem(ID, Volba = DeleteItemDialog.DontRestore)
        Next
        Return True
    End Function

End Class
End Namespace
