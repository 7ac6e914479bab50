' Handles the contact-center form's buttons and child-control events. Each search button except
' the history button saves the current search text to history before it runs its search. The
' TecDoc button does both only when the text passes a length check. Selecting a contact on the
' phone line, or closing the basket, changes `AX_Zakaznik1.IDKontakt`, which the minimized-card
' button later opens.
Imports Ixleza.Controls
Imports Ixleza.Partneri
Imports Core.SkladovePolozky
Imports Core.Partneri
Partial Public Class frmContactCenter
    Inherits Ixleza.Controls.IForm

    Private Sub CtlPhoneLine1_OnSelectKontakt(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDOsoba As Integer) Handles CtlPhoneLine1.OnSelectKontakt
        ' A positive branch ID takes precedence over the partner ID; for example, IDProvozovna 0
        ' with IDPartner 15 gives 15. IIf evaluates both arguments and returns Object, which is
        ' converted on assignment.
        AX_Zakaznik1.IDKontakt = IIf(IDProvozovna > 0, IDProvozovna, IDPartner)

        ' History always records the partner ID, even when the branch ID was chosen above.
        AX_Zakaznik1.AddSearchHistory(IDPartner)
    End Sub

    Private Sub lblCustomerInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Do nothing
    End Sub

    Private Sub lblCustomerInfo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' History is saved before the search runs, so the text is stored whatever the search returns.
    ''' </summary>
    Private Sub btnKatalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKatalog.Click
        ' Uulozeni hledaneho textu do historie
        SaveSearchHistoryItem()
        ' Hledani  v katalogu
        HledatZbozi()
    End Sub

    Private Sub btnCross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCross.Click
        ' Uulozeni hledaneho textu do historie
        SaveSearchHistoryItem()
        HledatvCrossu()
    End Sub

    Private Sub btnMinicross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinicross.Click
        ' Uulozeni hledaneho textu do historie
        SaveSearchHistoryItem()
        ' Hladani 
        HledatMinicross()
    End Sub

    Private Sub btnTecDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTecDoc.Click
        ' The length is measured after trimming, so "  A " counts as one letter and is rejected.
        ' Rejected text is not saved to history, and SearchNumber receives the text as typed.
        If Trim(txtHledat.Text).Length < 2 Then
            Ixleza.Controls.UI.MsgboxTranslated("Hledaný text musí mít alespoň 2 písmena.")
        Else
            ' UULOZENI do historie hledaneho textu
            SaveSearchHistoryItem()
            ' Hledani pres tecdoc
            Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchNumber(txtHledat.Text)
        End If
    End Sub

    Private Sub btnOECenik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOECenik.Click
        ' UULOZENI do historie hledaneho textu
        SaveSearchHistoryItem()
        ' Hledani OE
        HledatOE()
    End Sub

    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        ' Only shows the history; unlike the search buttons, it does not save the current text.
        ShowSearchHistory()
    End Sub

    Private Sub btnFullText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullText.Click
        ' Uulozeni hledaneho textu do historie
        SaveSearchHistoryItem()
        HledatFulltext()
    End Sub

    Private Sub btnKartaMinimized_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKartaMinimized.Click
        ' Otevreni na jinem kontaktu - toto muze byt nastaveni
        Core.NETCore.Partneri.Partner.GetNew.Open(AX_Zakaznik1.IDKontakt)
    End Sub

    Private Sub AX_Manager_Kosik1_OnCloseBasket() Handles AX_Manager_Kosik1.OnCloseBasket
        ' The reset depends on a per-user setting read for the logged-in user's ID; without it,
        ' the same customer stays selected after the basket closes.
        If Core.Settings.User.ConatactCenter.VymazatAktivnihoPartnera(Core.CurrentConnection.mdCurrent.User.ID) Then
            'Zmena na novyho klienta
            AX_Zakaznik1.IDKontakt = -1
        End If
    End Sub

    ''' <summary>
    ''' Load and tab-change handlers from here on have empty bodies.
    ''' </summary>
    Private Sub frmContactCenter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub AX_Zakaznik1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AX_Zakaznik1.Load

    End Sub

    Private Sub txtHledat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHledat.Load

    End Sub

    Private Sub ITabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbbBottmWorkplace.SelectedTabChanged

    End Sub

End Class
