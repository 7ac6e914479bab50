Namespace NETCore.Reklamace
''' <summary>
''' Drzi rozhrani reklamaci, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetInterface).
''' </summary>
Public Class Reklamace
    Private Shared iInterface As IxlezaInterface_Reklamace = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Reklamace)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_Reklamace
        Get
            Return iInterface
        End Get
    End Property

    Private Const Cteni As String = "REKLAMACE WITH (NOLOCK)"

    ''' <summary>Vydejka (vratka od zakaznika), kterou byla reklamovana polozka prijata na reklamacni sklad; -1 zadna.</summary>
    Public Shared Property IDVydejky(ByVal ID As Integer) As Integer
        Get
            Return Database.UdajID(Cteni, "ID_Vydejka", ID)
        End Get
        Set(ByVal value As Integer)
            Database.ZapsatUdaj("REKLAMACE", "ID_Vydejka", ID, value)
        End Set
    End Property

    ''' <summary>Dobropis vystaveny zakaznikovi za reklamaci (RS_Dobropis_ID); -1 zadny.</summary>
    Public Shared Property IDDobropis(ByVal ID As Integer) As Integer
        Get
            Return Database.UdajID(Cteni, "RS_Dobropis_ID", ID)
        End Get
        Set(ByVal value As Integer)
            Database.ZapsatUdaj("REKLAMACE", "RS_Dobropis_ID", ID, value)
        End Set
    End Property

    ''' <summary>Puvodni doklad reklamovane polozky (ID_Doklad, jinak doklad polozky ID_Polozka_Doklad); -1 zadny.</summary>
    Public Shared Function IDOriginDocument(ByVal ID As Integer) As Integer
        Dim IDDoklad As Integer = Database.UdajID(Cteni, "ID_Doklad", ID)
        If IDDoklad > 0 Then Return IDDoklad
        Dim IDPolozka As Integer = Database.UdajID(Cteni, "ID_Polozka_Doklad", ID)
        If IDPolozka > 0 Then Return Doklady.Vydane.Polozka.IDDoklad(IDPolozka)
        Return -1
    End Function

    ''' <summary>Reklamovane mnozstvi.</summary>
    Public Shared Function Mnozstvi(ByVal ID As Integer) As Double
        Return Database.cSysnum(Database.Udaj(Cteni, "Mnozstvi", ID) & "")
    End Function

    ''' <summary>
    ''' Smaze reklamaci (s Popup po potvrzeni); reklamaci prijatou na sklad nebo s dobropisem smazat
    ''' nelze. True, kdyz byla smazana.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Zpravy As GlobalEnums.MessageShowType) As Boolean
        If IDVydejky(ID) > 0 OrElse IDDobropis(ID) > 0 Then
            If Zpravy = GlobalEnums.MessageShowType.Popup Then Ixleza.Controls.UI.MsgboxTranslated("Reklamace je přijata na sklad nebo má dobropis, nelze ji odstranit.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return Database.DeleteRecord("REKLAMACE", ID, Zpravy = GlobalEnums.MessageShowType.Popup)
    End Function
End Class
End Namespace
