Namespace Setting
''' <summary>
''' Nastaveni objednavek odberatelu (radky Z_SYSTEM_GLOBAL_SETTING 100053070-100053072): kolik dni
''' zpet plati objednavka pro realizaci, zda realizace pocita se zamenitelnosti skupin jen u
''' dodavatelu s globalnim cenotvorbou (GPC), zda realizace ukazuje skladove pozice.
''' </summary>
Public Class SettingForObjednavky

    ''' <summary>Pocet dni, po ktere je prijata objednavka platna pro realizaci.</summary>
    Public Shared ReadOnly Property DobaPlatnostiObjednavky() As Integer
        Get
            Return Globalni.CeleCislo(100053070)
        End Get
    End Property

    ''' <summary>Realizace bere zbozi skupiny jako zamenitelne jen u dodavatelu s Price_GlobalPricing.</summary>
    Public Shared ReadOnly Property PriRealizaciZohlednovatZamenitelnostDleGPCDodavatelu() As Boolean
        Get
            Return Globalni.Priznak(100053071)
        End Get
    End Property

    ''' <summary>Seznam realizace ukazuje skladove pozice skupin.</summary>
    Public Shared ReadOnly Property VRealizaciZobrazovatPozice() As Boolean
        Get
            Return Globalni.Priznak(100053072)
        End Get
    End Property

    ''' <summary>Pozastavene polozky (OBJEDNAVKY_Polozky.WorkStateID jine nez 0) se neobjednavaji (053 ctlOrderRequests).</summary>
    Public Shared ReadOnly Property PausedItems() As Boolean
        Get
            Return Globalni.Priznak(100053210)
        End Get
    End Property

    ''' <summary>
    ''' Realizace vydava jen mnozstvi uvolnene (pripravene) na sklad, ne vse, co je skladem
    ''' (SET_ID 100053221; plati pro vsechna strediska).
    ''' </summary>
    Public Shared Function ExpedovatPouzePripraveneMnozstvi(ByVal IDStredisko As Integer) As Boolean
        Return Globalni.Priznak(100053221)
    End Function

    ''' <summary>Polozky objednane u dodavatele se pri realizaci vydavaji podle skladu, i kdyz se jinak vydava jen pripravene (SET_ID 100053222).</summary>
    Public Shared ReadOnly Property ExpedovatObjednaneuDodavatele() As Boolean
        Get
            Return Globalni.Priznak(100053222)
        End Get
    End Property

    ''' <summary>Objednavky s individualnim rezimem jen z e-shopu: uzavreni kosiku kontaktniho centra kosik nerozdeluje (SET_ID 100016290).</summary>
    Public Shared ReadOnly Property CustomOrderOnlyOnEshop() As Boolean
        Get
            Return Globalni.Priznak(100016290)
        End Get
    End Property

End Class
End Namespace
