' Loads advance documents into Grd and lets the user open, add, delete, export and refresh them
' from a toolbar. Nacist_Doklady builds one SQL query in layers and hands it to Grd.LoadDataAsync.
' The base select over DOKLADY is wrapped first in a role-based row filter, then in the caption's
' date and text filters, and finally in an ordering select. While a load runs, the toolbar and
' IxlezaCaption1 are disabled. The grid's layout and row events then hide, caption and place
' columns and add icons, and Set_Tlacitka enables buttons from the current selection after each
' load, key press or mouse click. The SELECT's column order is part of the contract, because later
' code addresses some columns by index.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Users


Public Class Seznam_Doklady_Zalohy

    ''' <summary>
    ''' The search and date columns registered here name columns that the query in Nacist_Doklady
    ''' returns (Cislo_Dokladu, Cislo_Interni, Nazev_Firmy, Datum_Vytvoreni, Datum), so renaming a
    ''' column in the SELECT must be mirrored here.
    ''' </summary>
    Public Sub New()

        ' Volání nezbytné pro Designer.
        InitializeComponent()

        ' Pokud něco zapotřebí, přidejte kód inicializace po volání InitializeComponent().
        Me.IxlezaCaption1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        Me.IxlezaCaption1.AddSearchColumn("Interní číslo", "Cislo_Interni")
        Me.IxlezaCaption1.AddSearchColumn("Dodavatel", "Nazev_Firmy")
        Me.IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum_Vytvoreni")
        Me.IxlezaCaption1.AddDateColumn("Datum vystavení", "Datum")

        ' The approving settings point at Cislo_Dokladu and ID_Provereni, which are both returned
        ' by the base query, so neither may be dropped from the SELECT.
        With Me.Grd

            .ApprovingVisibleFields.Add("Datum_Vytvoreni")
            .ApprovingVisibleFields.Add("Nazev_Firmy")
            .ApprovingVisibleFields.Add("Cislo_Dokladu")
            .ApprovingVisibleFields.Add("Cislo_Interni")
            .ApprovingVisibleFields.Add("Datum")

            .ApprovingFieldIndicator = "Cislo_Dokladu"
            .ApprovingFieldDocument = "ID_Provereni"
            .ApprovingAutoCheck = True

        End With

    End Sub

    ''' <summary>
    ''' Public reload entry point, also used by the search event, the Aktualizovat tool and a
    ''' successful delete.
    ''' </summary>
    Public Sub Nacist()

        Nacist_Doklady()

    End Sub

    ''' <summary>
    ''' Builds the query in four layers: base select, role filter wrapped as derived table DTBL, the
    ''' caption filters, then ORDER BY. If anything throws, the error handler reports it and the
    ''' grid is not reloaded.
    ''' </summary>
    Sub Nacist_Doklady()

        Try

            Dim SQLQuery As String

            ' The first twelve columns (ID through Format) must stay first and in this order,
            ' because Grd_InitializeLayout hides columns 0 to 11 by index and Delete reads the ID
            ' from cell 0. The empty zamek and Prilohy columns only hold the icons that
            ' Grd_InitializeRow assigns. ProuctovanaCast is 100 divided by the foreign amount,
            ' times the summed foreign amounts in DOKLADY_VAZBY_Zalohy for this document: 2000.00
            ' with 500.00 linked gives 25. It is NULL when the foreign amount is 0 or missing.
            ' DatumUhrady zero-pads day and month of the payment with the lowest ID, so 5 March
            ' gives 05.03. plus the year, or it shows Neuhrazeno when no payment exists.
            SQLQuery = _
            "SELECT " & _
            "     DOKLADY.ID, " & _
            "     DOKLADY.ID_Kontakt, " & _
            "     DOKLADY.ID_Provereni, " & _
            "     DOKLADY.ID_Sklad, " & _
            "     DOKLADY.ID_Stredisko, " & _
            "     DOKLADY.ID_TypDokladu, " & _
            "     DOKLADY.ID_DruhDokladu, " & _
            "     DOKLADY.Je_Uhrazeno, " & _
            "     isnull(FILES.PocetPriloh,0) as PocetPriloh , " & _
            "     DOKLADY_Vyuctovani.ID as ID_Vyuctovani, " & _
            "     DOKLADY.VariabilniSymbol, " & _
            "     a_Ciselnik.Val_3 AS Format, " & _
            "     isnull(DOKLADY.Podpis_LEVEL4,0) as Podepsano, " & _
            "     '' as zamek, " & _
            "     '' as Prilohy, " & _
            "     DOKLADY.Cislo_Dokladu, " & _
            "     DOKLADY.Cislo_Interni, " & _
            "      std_Kontakty.Nazev_Firmy , " & _
            "     DOKLADY.Datum, " & _
            "     DOKLADY.Datum_Vytvoreni, " & _
            "     ISNULL(DOKLADY.Castka, 0) Castka , " & _
            "     ISNULL(DOKLADY.Castka_Cizi, 0) Castka_Cizi , " & _
            "     CASE WHEN ISNULL(DOKLADY.Castka_Cizi, 0) > 0 THEN (100 / isnull(DOKLADY.Castka_Cizi,0.0)) * isnull(ZalohyProuctovani.Castka_Cizi,0.0) ELSE NULL END as ProuctovanaCast, " & _
            "      a_Ciselnik.Val_4 AS Mena, " & _
            "     DOKLADY_CIS_Druhy.Nazev AS DruhDokladu, " & _
            "      DOKLADY_CIS_Druhy.Nazev + ' : ' AS DruhDokladu_Zkratka, " & _
            "     DOKLADY.Poznamka, " & _
            "     a_Ciselnik_1.Val_1 AS Stat, " & _
            "     a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace, " & _
            "     DOKLADY_CIS_Obsah.Obsah, " & _
            "     DOKLADY_CIS_ObsahStav.StavObsahu, " & _
            "     DOKLADY_Vyuctovani.Cislo_Dokladu as Faktura, " & _
            "     CASE WHEN isnull(DD.PocetDD,0)>0 THEN 'ANO' ELSE 'NE' END as ZalDanDoklad, " & _
            "     CASE WHEN isnull(Doklady_Uhrady.ID,-1) " & _
            "      > 0 THEN CASE WHEN LEN(CONVERT(nvarchar(2),Day(Doklady_Uhrady.Datum)))=1 THEN '0' + CONVERT(nvarchar(2),Day(Doklady_Uhrady.Datum)) ELSE CONVERT(nvarchar(2),Day(Doklady_Uhrady.Datum)) END  + '.' + CASE WHEN LEN(CONVERT(nvarchar(2),Month(Doklady_Uhrady.Datum)))=1 THEN '0' + CONVERT(nvarchar(2),Month(Doklady_Uhrady.Datum)) ELSE CONVERT(nvarchar(2),Month(Doklady_Uhrady.Datum)) END + '.' + CONVERT(nvarchar(4),Year(Doklady_Uhrady.Datum)) ELSE 'Neuhrazeno' END as DatumUhrady " & _
            "FROM " & _
            "      a_Ciselnik_CIS_SkupinyStatu RIGHT OUTER JOIN " & _
            "     a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina RIGHT OUTER JOIN " & _
            "     DOKLADY LEFT OUTER JOIN " & _
            "     std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad LEFT OUTER JOIN " & _
            "     a_Ciselnik ON DOKLADY.ID_Mena_Cizi = a_Ciselnik.ID LEFT OUTER JOIN " & _
            "     DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN " & _
            "     a_Ciselnik a_Ciselnik_1 RIGHT OUTER JOIN " & _
            "     std_Kontakty ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat ON  " & _
            "    DOKLADY.ID_Kontakt = std_Kontakty.ID ON  " & _
            "    a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY_CIS_ObsahStav ON DOKLADY.ID_Obsah_Stav=DOKLADY_CIS_ObsahStav.ID " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY_ObchodniPripady ON DOKLADY.ID_Pripad=DOKLADY_ObchodniPripady.ID " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY_VAZBY_Zalohy ON  DOKLADY.ID=DOKLADY_VAZBY_Zalohy.ID_Zaloha " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY DOKLADY_Vyuctovani ON  DOKLADY_VAZBY_Zalohy.ID_Doklad=DOKLADY_Vyuctovani.ID " & _
            "    LEFT OUTER JOIN " & _
            "    (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=" & 1 & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  ON DOKLADY.ID=FILES.AttachDocID  " & _
            "    LEFT OUTER JOIN " & _
            "    (SELECT ID_Zaloha, count(ID) as PocetDD FROM DOKLADY_Zalohy_DPHDoklady GROUP BY ID_Zaloha) DD  " & _
            "    ON DOKLADY.ID=DD.ID_Zaloha " & _
            "    LEFT OUTER JOIN " & _
            "    (SELECT  Min(ID) as ID ,ID_Doklad FROM Doklady_Uhrady Group by ID_Doklad ) UhradyMin " & _
            "    ON UHRADYMin.ID_Doklad=DOKLADY.ID " & _
            "    LEFT OUTER JOIN " & _
            "    DOKLADY_Uhrady ON Doklady_Uhrady.ID = UhradyMin.ID " & _
            "    LEFT JOIN (SELECT ID_Zaloha, Sum(Castka) as Castka, Sum(Castka_Cizi) as Castka_Cizi FROM DOKLADY_Vazby_Zalohy with (nolock) GROUP BY ID_Zaloha) ZalohyProuctovani " & _
            "    ON DOKLADY.ID=ZalohyProuctovani.ID_Zaloha " & _
            "	  LEFT JOIN " & _
            "	  SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=DOKLADY.ID_Kontakt" & _
            " WHERE " & _
            "     DOKLADY.ID_TypDokladu = " & 1 & " AND " & _
            "     DOKLADY.ID_DruhDokladu=" & 14 & " "

            ' Users with a role get the row filter of their option for the Doklady section. Users
            ' without one fall through to the ZobrazitVsechnaStrediska check below. Every branch
            ' wraps the base query as DTBL, so the outer WHERE can use the ID_Kontakt and
            ' ID_Stredisko columns that the base SELECT exposes.
            If User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then

                Select Case User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Doklady)

                    Case User.RoleSectionOption.Jedoucovlastnik

                        ' No extra condition: every row of the base query is kept.
                        SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL   "

                    Case User.RoleSectionOption.Dodavatel

                        ' Keeps documents whose contact is owned by the current user, or is the
                        ' ID_Centraly of an establishment (Je_Provozovna = 1) owned by that user.
                        ' UNION merges both ID lists.
                        SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                        "WHERE ID_Kontakt  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "

                    Case User.RoleSectionOption.VlastníStředisko

                        ' Filters on the centre of the current session, not the one stored for the
                        ' user.
                        SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                        "WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                    Case User.RoleSectionOption.VlastníNadřízenéSložkyPříslušnéBuněčnéInformace

                        ' Keeps the session's centre plus every centre listed for it in
                        ' PROVOZOVNY_PripojeneStrediska. The leading SELECT of a bare value puts
                        ' the session's own centre into the list.
                        SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                        "WHERE ID_Stredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "

                    Case User.RoleSectionOption.PřirazenéKontaktní

                        ' Uses the centre stored for the user (User.IDStredisko) instead of the
                        ' session's centre.
                        SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                        "WHERE ID_Stredisko = " & User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & "  "

                    Case User.RoleSectionOption.JejichNadřízeneŽivnostníkyBuňkyInformace

                        ' Same set as the session-based variant above, but starting from the
                        ' user's stored centre.
                        SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                       "WHERE ID_Stredisko IN (SELECT " & User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ")  "

                    Case Else
                        ' Any other role option falls back to the same rule as users without a
                        ' role: all centres when ZobrazitVsechnaStrediska is set, otherwise only
                        ' the session's centre.
                        If User.ZobrazitVsechnaStrediska Then

                            SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL   "

                        Else

                            SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                              "WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                        End If


                End Select

            Else

                ' Users without a role see all centres only when ZobrazitVsechnaStrediska is set;
                ' otherwise they see rows of the session's centre.
                If User.ZobrazitVsechnaStrediska Then

                    SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL   "

                Else

                    SQLQuery = "SELECT * FROM (" & SQLQuery & ") DTBL  " & _
                      "WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "


                End If

            End If

            ' The caption's date and then text filters are applied to the role-filtered query,
            ' each returning the query it builds on it. They must run after the role filter and
            ' before ordering.
            SQLQuery = IxlezaCaption1.SQL_GetDateQry(SQLQuery)
            SQLQuery = IxlezaCaption1.SQL_GetTextQry(SQLQuery)

            ' ORDER BY is added last in its own outer select because SQL Server rejects ORDER BY
            ' inside a derived table without TOP. The newest IDs come first.
            SQLQuery = "SELECT * from (" & SQLQuery & ") DTBLORDER ORDER BY ID Desc "

            ' The toolbar and caption are switched off and back on by the Grd_OnAsyncLoadStart and
            ' Grd_OnAsyncLoadEnd handlers below.
            Me.Grd.LoadDataAsync(SQLQuery, True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Sets defaults for every column and then calls LoadVzhled with the layout key, after all
    ''' defaults are in place. Any error here is shown as a message box rather than sent to the
    ''' error handler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try

            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            ' Two header lines leave room for the ProuctovanaCast caption, which is split with CR
            ' LF below.
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.RowSelectors = DefaultableBoolean.[False]
            ' Indexes 0 to 11 are ID, ID_Kontakt, ID_Provereni, ID_Sklad, ID_Stredisko,
            ' ID_TypDokladu, ID_DruhDokladu, Je_Uhrazeno, PocetPriloh, ID_Vyuctovani,
            ' VariabilniSymbol and Format, in SELECT order.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(11).Hidden = True
            ' Poznamka stays out of the columns but is still shown, as the auto-preview text set
            ' further down.
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(1342)
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = Translator.LocalizedString(1343)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(1344)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.Caption = Translator.LocalizedString(1345)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(1346)
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(1347)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(1348)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(1349)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = " "
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(1350)
            Grd.DisplayLayout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString(1351)
            Grd.DisplayLayout.Bands(0).Columns("Lokace").Header.Caption = Translator.LocalizedString(1352)
            Grd.DisplayLayout.Bands(0).Columns("Obsah").Header.Caption = Translator.LocalizedString(1353)
            Grd.DisplayLayout.Bands(0).Columns("StavObsahu").Header.Caption = Translator.LocalizedString(1354)
            Grd.DisplayLayout.Bands(0).Columns("Faktura").Header.Caption = Translator.LocalizedString(1355)
            Grd.DisplayLayout.Bands(0).Columns("DatumUhrady").Header.Caption = Translator.LocalizedString(1356)
            e.Layout.Bands(0).Columns("ZalDanDoklad").Header.Caption = Translator.LocalizedString(1357)
            ' The translated text goes on the first header line and (%) on the second.
            e.Layout.Bands(0).Columns("ProuctovanaCast").Header.Caption = Translator.LocalizedString(1358) & Chr(13) & Chr(10) & "(%)"

            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.00"
            ' One or more integer digits and exactly two decimals, so 25 shows as 25.00 and 0.5 as
            ' 0.50.
            e.Layout.Bands(0).Columns("ProuctovanaCast").Format = "#0.00"

            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("ProuctovanaCast").CellAppearance.TextHAlign = HAlign.Right

            ' DruhDokladu was placed at position 1 earlier; the position it is given here is the
            ' one that remains.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Vytvoreni").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 99

            ' Icon-only column with a lock header image and a locked 30-pixel width. Filtering is
            ' off because the cells hold an empty string; Grd_InitializeRow sets the per-row
            ' image.
            e.Layout.Bands(0).Columns("Zamek").Header.Caption = ""
            e.Layout.Bands(0).Columns("Zamek").Header.Appearance.Image = My.Resources.Resources.lock_16
            e.Layout.Bands(0).Columns("Zamek").Header.Appearance.ImageHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Zamek").AllowRowFiltering = DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns("Zamek").CellAppearance.ImageHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Zamek").Width = 30
            e.Layout.Bands(0).Columns("Zamek").LockedWidth = True
            e.Layout.Bands(0).Columns("Zamek").MinWidth = 30

            ' Icon-only attachment column set up like the lock column, with its per-row image also
            ' set in Grd_InitializeRow.
            e.Layout.Bands(0).Columns("Prilohy").Header.Caption = ""
            e.Layout.Bands(0).Columns("Prilohy").Header.Appearance.Image = My.Resources.Resources.attachment_16
            e.Layout.Bands(0).Columns("Prilohy").Header.Appearance.ImageHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Prilohy").AllowRowFiltering = DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns("Prilohy").CellAppearance.ImageHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Prilohy").Width = 30
            e.Layout.Bands(0).Columns("Prilohy").MinWidth = 30
            e.Layout.Bands(0).Columns("Prilohy").LockedWidth = True

            ' High positions push these columns after the main ones, with ProuctovanaCast at 100
            ' after Cislo_Interni at 99.
            Grd.DisplayLayout.Bands(0).Columns("Obsah").Header.VisiblePosition = 80
            Grd.DisplayLayout.Bands(0).Columns("StavObsahu").Header.VisiblePosition = 81
            Grd.DisplayLayout.Bands(0).Columns("Faktura").Header.VisiblePosition = 82
            e.Layout.Bands(0).Columns("ProuctovanaCast").Header.VisiblePosition = 100

            ' Shows up to five lines of Poznamka under each row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 5
            e.Layout.Bands(0).Override.AllowRowFiltering = DefaultableBoolean.[True]
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "PRIJATE_ZALOHOVE_FAKTURY_7_1_288")

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each row. The two named appearances are created only once per layout, because
    ''' Exists guards the Add. Rows that do not meet a condition keep their default appearance, so
    ''' their icon cells stay blank.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

            If Not Grd.DisplayLayout.Appearances.Exists("PocetPriloh") Then
                Dim AppearancePocetPriloh As New Infragistics.Win.Appearance("PocetPriloh")
                AppearancePocetPriloh.Image = My.Resources.Resources.attachment_16
                AppearancePocetPriloh.ImageHAlign = HAlign.Center
                Grd.DisplayLayout.Appearances.Add(AppearancePocetPriloh)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("JePodepsano") Then
                Dim AppearanceJePodepsano As New Infragistics.Win.Appearance("JePodepsano")
                AppearanceJePodepsano.Image = My.Resources.Resources.lock_16
                AppearanceJePodepsano.ImageHAlign = HAlign.Center
                Grd.DisplayLayout.Appearances.Add(AppearanceJePodepsano)
            End If

            ' PocetPriloh comes back as 0 through isnull when a document has no attachment rows,
            ' so any positive count shows the paperclip.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("PocetPriloh")
            End If

            ' Appending an empty string turns DBNull into an empty string, which Val turns into 0.
            ' Only a value of exactly 1 shows the lock; 0 or 2 show none.
            If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                e.Row.Cells("zamek").Appearance = Grd.DisplayLayout.Appearances("JePodepsano")
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' Edit and Delete follow whether any row is selected. mn_Vyuctovani is enabled only when the
    ''' first selected row has an ID_Vyuctovani above 0. A NULL from the left join becomes 0 through
    ''' Val and leaves the button disabled.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then


            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

            If Val(Grd.Selected.Rows(0).Cells("ID_Vyuctovani").Value & "") > 0 Then
                UltraToolbarsManager1.Tools("mn_Vyuctovani").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("mn_Vyuctovani").SharedProps.Enabled = False
            End If

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        ' Called after keyboard input so that button state follows a selection changed with the
        ' keys.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        ' Called after a mouse click, which selects a row because CellClickAction is RowSelect.
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Every action works on the first selected row. Any error, including having no selection, is
    ''' reported by the error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key

                Case "Edit"
                    ' Val before CInt turns an empty ID cell into 0 instead of a conversion error.
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), Core.NETCore.Doklady.Prijate.Enums.OpenType.Normal)

                Case "Export"
                    ' Export exits without exporting when the access right check returns False.
                    If Not AccessRightManager.OveritOpravneni(171) Then Exit Sub
                    Exporting.DataExporter.ExportGrid(Grd)

                Case "Add"
                    ' Starts a new document of the Zaloha type; the list is not reloaded here.
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Add(Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Zaloha)

                Case "Delete"

                    ' Kontrola oprávnění pro uživatele
                    If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1333), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    ' Dotaz na odstranění dokladu v závislosti na modulu v kterém se nachází
                    If Core.NETCore.Database.DeleteRecord("DOKLADY", CInt(Val(Grd.Selected.Rows(0).Cells(0).Text)), True, "") Then
                        Me.Nacist()
                    End If

                Case "Aktualizovat"

                    Nacist()

                Case "mn_Vyuctovani"

                    ' The button is enabled only when ID_Vyuctovani is above 0. Without Val, a
                    ' NULL here would throw, and the Catch below would report it.
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Vyuctovani").Value), Core.NETCore.Doklady.Prijate.Enums.OpenType.Normal)

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the element the pointer last entered and walks up to its RowUIElement. A double-click
    ''' on a header, scrollbar or empty area finds no row and does nothing. The row opened is the
    ''' first selected one, which the preceding click selected through RowSelect.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)
        Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim row As RowUIElement

        If TypeOf element Is RowUIElement Then
            row = DirectCast(element, RowUIElement)
        Else
            row = DirectCast(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then
                ' Not clicking on a row
                Return
            End If
        End If

        ' Handle clicking on this row
        Try
            Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), Core.NETCore.Doklady.Prijate.Enums.OpenType.Normal)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        ' A search reloads from the database so that the caption's new filter values go into the
        ' query.
        Nacist()
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' Re-enables the controls disabled at load start and recomputes the buttons, because the
        ' selection may have changed with the new rows.
        UltraToolbarsManager1.Enabled = True
        IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' Turns off toolbar and caption while rows load, so no search or tool action can start on
        ' a list that is still being replaced.
        UltraToolbarsManager1.Enabled = False
        IxlezaCaption1.Enabled = False
    End Sub


End Class
