Namespace NETCore.Partneri
''' <summary>
''' Seznamy a okna partneru, ktera casti otviraji: skupiny objednavek, provozovny, bonita, profily
''' objednavani, vyvoj obratu.
''' </summary>
Partial Public Class UI

    ''' <summary>Zalozka, na ktere se otevre nastaveni dodavatele (FrmNastaveniDodavatele).</summary>
    Public Enum SupllierSection
        Základní
        Nástroje
        Ceník
        CenikOE
        Statistiky
        Množstevní_ceny
        Grafy_reakce_dodávek
        EDI
        OtherSettings
        PriceListEP
        NastaveniProCenovePortaly
        Minicross
        ' Jak je jmenuji okna prejimky a importu carovym kodem (009).
        DefaultPriceEntry = Ceník
        ObchodniPodminky = Základní
    End Enum

    ''' <summary>Naplni Cbo radky dotazu (ID, text); s Prazdna je prvni polozka -1 s textem Prazdny.</summary>
    Private Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Cm As SqlCommand, ByVal Selected As Integer, ByVal Prazdna As Boolean, Optional ByVal Prazdny As String = "")
        Cbo.Items.Clear()
        If Prazdna Then Cbo.Items.Add(-1, Prazdny)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = Cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd(0)), Trim(rd(1) & ""))
            End While
        Finally
            Database.Close(rd, Cm)
        End Try
        Cbo.Value = Selected
    End Sub

    ''' <summary>
    ''' Formy uhrady (DOKLADY_CIS_FormyUhrady); vybrana IDSelected, neni-li zadna (pod 1), forma
    ''' Typ, neni-li ani ta v seznamu, prvni forma. IDPartner a Prazdny se nepouzivaji.
    ''' </summary>
    Public Shared Sub FillListOfPaymentOptions(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer, ByVal Typ As Payments.Enums.PaymentTypes, ByVal IDPartner As Integer, ByVal Prazdny As String)
        Naplnit(Cbo, New SqlCommand("SELECT ID, FormaUhrady FROM DOKLADY_CIS_FormyUhrady ORDER BY ID", Database.Connection), If(IDSelected > 0, IDSelected, CInt(Typ)), False)
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Skupiny objednavek (SYSTEM_Kontakty_SkupinyObjednavek), s prazdnou polozkou.</summary>
    Public Shared Sub GetList_SkupinyObjednavek(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Naplnit(Cbo, New SqlCommand("SELECT ID, Nazev FROM SYSTEM_Kontakty_SkupinyObjednavek ORDER BY Nazev", Database.Connection), -1, True, Ixleza.Controls.TSaver.TranslateObject("<nenastaveno>"))
    End Sub

    ''' <summary>
    ''' Provozovny partnera IDPartner (-1 = vsech partneru), vybrana IDSelected; s VcetneSidla je
    ''' v seznamu i partner sam. Neni-li IDSelected v seznamu (napr. partner sam bez VcetneSidla),
    ''' je vybrana prvni, prazdna polozka.
    ''' </summary>
    Public Shared Sub FillListOfProvozovny(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDPartner As Integer, ByVal IDSelected As Integer, Optional ByVal VcetneSidla As Boolean = False)
        Dim cm As New SqlCommand("SELECT ID, NazevFirmy FROM SYSTEM_Kontakty WHERE (isnull(Je_Provozovna,0)=1 AND (@ID<1 OR ID_Centraly=@ID))" & If(VcetneSidla, " OR ID=@ID", "") & " ORDER BY NazevFirmy", Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDPartner)
        Naplnit(Cbo, cm, IDSelected, True)
        If Cbo.SelectedItem Is Nothing Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Stupne bonity (SYSTEM_Kontakty_CIS_Bonita).</summary>
    Public Shared Sub ListOfBonita(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Naplnit(Cbo, New SqlCommand("SELECT ID, Nazev FROM SYSTEM_Kontakty_CIS_Bonita ORDER BY Nazev", Database.Connection), IDSelected, True)
    End Sub

    ''' <summary>Profily objednavani (SYSTEM_Kontakty_Settings_Profiles).</summary>
    Public Shared Sub FillListOfOrderProfiles(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Naplnit(Cbo, New SqlCommand("SELECT ID, ProfileName FROM SYSTEM_Kontakty_Settings_Profiles ORDER BY ProfileName", Database.Connection), IDSelected, True)
    End Sub

    ''' <summary>Okno s vyvojem obratu zakaznika (ctlCustomerTurnoverTrend).</summary>
    Public Shared Sub ShowUI_TurnoverTrend(ByVal IDPartner As Integer)
        Dim f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Vývoj obratu") & " - " & Partner.Nazev(IDPartner), .Width = 700, .Height = 450, .StartPosition = FormStartPosition.CenterParent}
        Dim ctl As New ctlCustomerTurnoverTrend With {.Dock = DockStyle.Fill}
        f.Controls.Add(ctl)
        ctl.Nacist(IDPartner)
        f.Show()
    End Sub

    ''' <summary>
    ''' Zakladni typy kontaktu (polozky ciselniku 31, jako seznam typu kontaktu), vybrany IDSelected;
    ''' prvni polozka -1 (jiny typ, volí se v podrobnem seznamu) je vybrana, kdyz IDSelected mezi nimi neni.
    ''' </summary>
    Public Shared Sub FillListOfBaseContactTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Ciselniky.Ciselnik.FillList(31, Cbo, 1, IDSelected, True, "")
    End Sub


End Class
End Namespace
