Namespace NETCore.Users
''' <summary>
''' Overovani pristupovych prav prihlaseneho uzivatele (UZIVATELE_Opravneni_Pristupy).
''' </summary>
Public Class AccessRightManager

    ''' <summary>Prava overovana jmenem pres OveritOpravneni (UZIVATELE_Opravneni_Pristupy.ID_Opravneni).</summary>
    Public Enum Opravneni
        PartneriBonusPointsEditSetting = 4631
    End Enum

    ''' <summary>
    ''' Prava seznamu cisel Cross (057 Synaptic_Cross). Export je pravo exportu seznamu (268, jak ho
    ''' overuje prehled pristupu); ostatni cisla nejsou v zadnem souboru, jsou zde zvolena a jejich
    ''' radky jsou v UZIVATELE_Opravneni_Seznam (db/58_cross.sql).
    ''' </summary>
    Public Enum enmAccessRightType
        Export = 268
        OdstranitCisla = 4721
        OdstranitSpojeni = 4722
        EditovatCisla = 4723
    End Enum

    ''' <summary>
    ''' True, kdyz je prihlaseny uzivatel supervisor nebo ma pravo IDOpravneni povoleno
    ''' (Authorized=1). Bez prava se s Zprava=True zobrazi hlaseni.
    ''' </summary>
    Public Shared Function OveritOpravneni(ByVal IDOpravneni As Integer, Optional ByVal Zprava As Boolean = True) As Boolean
        If CurrentConnection.mdCurrent.User.IsSupervisor Then Return True
        Dim cm As New SqlCommand("SELECT count(*) FROM UZIVATELE_Opravneni_Pristupy WHERE ID_Uzivatel=@ID_Uzivatel AND ID_Opravneni=@ID_Opravneni AND isnull(Authorized,0)=1", Database.Connection)
        Dim Povoleno As Boolean
        Try
            cm.Parameters.AddWithValue("@ID_Uzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@ID_Opravneni", IDOpravneni)
            Povoleno = CInt(cm.ExecuteScalar) > 0
        Finally
            Database.Close(cm)
        End Try
        If Not Povoleno AndAlso Zprava Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění k této akci (" & IDOpravneni & ").", MsgBoxStyle.Exclamation, Nothing, "")
        End If
        Return Povoleno
    End Function

    ''' <summary>
    ''' Prava ke zmenam cen prihlaseneho uzivatele, jak je cte editor cen polozek (ctlCeny).
    ''' Supervisor smi vse; jinak rozhoduji prava UZIVATELE_Opravneni_Pristupy.
    ''' </summary>
    Public Class PriceChangeAcces
        ''' <summary>Pravo ke zmenam cen (bez nej se marze neoveruji).</summary>
        Public Property PriceAccessEnabled As Boolean
        Public Property HasEditPrice As Boolean
        Public Property HasEditPriceUnderMin As Boolean
        Public Property HasEditPriceUnderRef As Boolean
        Public Property HasEditPriceUnderSellPrice As Boolean
    End Class

    ''' <summary>Cisla prav pro zmeny cen (UZIVATELE_Opravneni_Pristupy.ID_Opravneni).</summary>
    Public Enum PriceRights
        PriceAccessEnabled = 4701
        EditPrice = 4702
        EditPriceUnderMin = 4703
        EditPriceUnderRef = 4704
        EditPriceUnderSellPrice = 4705
    End Enum

    ''' <summary>Prava ke zmenam cen prihlaseneho uzivatele, nactena pri kazdem cteni.</summary>
    Public Shared ReadOnly Property PriceAccess As PriceChangeAcces
        Get
            Dim p As New PriceChangeAcces
            p.PriceAccessEnabled = OveritOpravneni(PriceRights.PriceAccessEnabled, False)
            p.HasEditPrice = OveritOpravneni(PriceRights.EditPrice, False)
            p.HasEditPriceUnderMin = OveritOpravneni(PriceRights.EditPriceUnderMin, False)
            p.HasEditPriceUnderRef = OveritOpravneni(PriceRights.EditPriceUnderRef, False)
            p.HasEditPriceUnderSellPrice = OveritOpravneni(PriceRights.EditPriceUnderSellPrice, False)
            Return p
        End Get
    End Property

End Class
End Namespace
