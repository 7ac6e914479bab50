Namespace Settings.User
''' <summary>
''' Osobni nastaveni prodeje (GLOBAL_Setting_User): po uhrade v hotovosti okno odectu hotovosti,
''' vzdy volit zpusob uhrady pri tisku faktury, dotaz pred uhradou v pokladne. Nenastavene = ne.
''' </summary>
Public Class UserInterface
    Friend Const SET_CashDialog As Integer = 30000020
    Friend Const SET_AllwaysChosePayment As Integer = 30000021
    Friend Const SET_AskBeforeCashPayment As Integer = 30000022

    Friend Shared Function Hodnota(ByVal SetID As Integer, ByVal IDUzivatel As Integer) As Boolean
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, "0")
        Dim cm As New SqlCommand("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", SetID)
        cm.Parameters.AddWithValue("@User", IDUzivatel)
        Try
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Po uhrade faktury v hotovosti otevrit okno odectu hotovosti (vraceni).</summary>
    Public Shared Function CashDialog(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(SET_CashDialog, IDUzivatel)
    End Function

    ''' <summary>Pri tisku faktury vzdy volit zpusob uhrady (nic neni predvybrano).</summary>
    Public Shared Function AllwaysChosePayment(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(SET_AllwaysChosePayment, IDUzivatel)
    End Function

    ''' <summary>Pred uhradou v pokladne se zeptat.</summary>
    Public Shared Function AskBeforeCashPayment(ByVal IDUzivatel As Integer) As Boolean
        Return Hodnota(SET_AskBeforeCashPayment, IDUzivatel)
    End Function
End Class

''' <summary>Osobni nastaveni kontaktniho centra (GLOBAL_Setting_User): s fakturou tisknout i dodaci listy.</summary>
Public Class ConatactCenter
    Friend Const SET_PrintDeliveryNotesForInvoice As Integer = 30000023

    Public Shared Function PrintDeliveryNotesForInvoice(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_PrintDeliveryNotesForInvoice, IDUzivatel)
    End Function

    Friend Const SET_ZobrazovatVsechnaStrediska As Integer = 30000060
    Friend Const SET_VymazatAktivnihoPartnera As Integer = 30000061

    ''' <summary>Podoba seznamu produktu v kosiku kontaktniho centra.</summary>
    Public Enum EProductListInterface
        Compact = 0
    End Enum

    ''' <summary>Kosik ukazuje polozky vsech stredisek, ne jen aktualniho.</summary>
    Public Shared Function ZobrazovatVsechnaStrediska(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_ZobrazovatVsechnaStrediska, IDUzivatel)
    End Function

    ''' <summary>Po uzavreni kosiku vymazat aktivniho partnera (dalsi zakaznik).</summary>
    Public Shared Function VymazatAktivnihoPartnera(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_VymazatAktivnihoPartnera, IDUzivatel)
    End Function
End Class
End Namespace
