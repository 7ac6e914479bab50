' Lists the items of a received document, or of a delivery note, that still have a quantity to put
' into the session's current warehouse, and lets the user record a storage position for the
' selected items. The constructor stores the ID and display type, fills the caption and the
' position-system label, then calls Nacist to build the query and load the grid. Nacist always
' ends with SetTlacitka, which the selection-change handler also calls, so the toolbar buttons
' follow the grid selection. The toolbar handler writes positions either to stock cards or to
' stock groups, depending on the warehouse's location level and placement type. Every query and
' write uses the warehouse ID from the current session info, not the document's warehouse.
Imports UI = Ixleza.Controls.UI
Imports Core.NETCore.Doklady.Prijate.Enums
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady
Imports Core.NETCore.Warehouse
Imports Warehouse = Core.NETCore.Warehouse
Imports Core.NETCore.Users

Public Class frmPrirazeniPozic

#Region "Parametry"

    ''' <summary>
    ''' Stays -1 until the constructor runs; depending on iTypZobrazeni it is used as a document ID
    ''' or as a delivery-note ID.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Chooses the WHERE filter in Nacist; a value other than the two handled there adds no
    ''' document filter, so only the type and quantity filters apply.
    ''' </summary>
    Private iTypZobrazeni As TypZobrazeniPolozek = TypZobrazeniPolozek.VsechnyZaDoklad

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Konstruktor okna
    ''' </summary>
    ''' <param name="IDDoklad"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IDDoklad As Integer, ByVal TypPolozek As TypZobrazeniPolozek)

        ' Tento volání je pro návrháře.
        InitializeComponent()

        ' Both fields must be set before Nacist runs at the end of the constructor, because the
        ' query reads them.
        iIDDoklad = IDDoklad

        iTypZobrazeni = TypPolozek

        ' The caption shows the session warehouse's number and name, taken from the same session
        ' info used by the query.
        IxlezaCaptionForm1.Description = Sklady.CisloSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & " - " & Sklady.Name(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)


        ' A document booked to another warehouse only shows an error-type info panel; loading
        ' continues and all positions are still written for the session warehouse.
        If UniversalController.IDSklad(iIDDoklad) <> Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad Then
            Me.IxlezaInfoPanel1.InitInfoPanel("KONTROLA SKLADU", "Sklad na který je doklad zaveden je niný než aktuální sklad. Ujistěte se, že jste na správném skladě.", Core.IxlezaInfoPanel.LabelTypes.nTypeError, False)
        End If

        ' The same location-level setting also picks the position column in Nacist and the write
        ' path in the toolbar handler, so the label matches what the form does.
        Select Case Core.Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.SkladoveSkupiny
                UltraToolbarsManager1.Tools.Item("lblPozice").SharedProps.Caption = "Poziční systém: SKLADOVÉ SKUPINY"
            Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.SkladoveKarty
                UltraToolbarsManager1.Tools.Item("lblPozice").SharedProps.Caption = "Poziční systém: SKLADOVÉ KARTY"
            Case Else
                UltraToolbarsManager1.Tools.Item("lblPozice").SharedProps.Caption = "Poziční systém: Nenastaveno"
        End Select


        ' Loading runs last, after the fields and labels are set.
        Nacist()
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Builds the item query as text, loads it into the grid and, in Finally, refreshes the buttons
    ''' even when loading throws.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim SQLPozicni As String
            ' Picks the source of Pozice_Zjednodusena: the card's simplified position, the group's
            ' position, or, with no level set, both joined with nulls as empty strings (card 'A1',
            ' no group position gives 'A1').
            Select Case Core.Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.SkladoveKarty
                    ' The tab characters are only whitespace inside the generated SQL.
                    SQLPozicni = vbTab & vbTab & vbTab & vbTab & _
                                        "isnull(SKLAD_Karty.Pozice_Zjednodusena,'') as Pozice_Zjednodusena "
                Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.SkladoveSkupiny
                    SQLPozicni = vbTab & vbTab & vbTab & vbTab & _
                                        "isnull(PoziceSkupiny.Pozice,'') as Pozice_Zjednodusena "
                Case Else
                    SQLPozicni = vbTab & vbTab & vbTab & vbTab & _
                                        "isnull(SKLAD_Karty.Pozice_Zjednodusena,'') + isnull(PoziceSkupiny.Pozice,'') as Pozice_Zjednodusena "
            End Select


            Dim SQL As String
            ' Left joins keep items that have no product, group or unit, with nulls in those
            ' columns. Groups are SKLAD_Produkty rows with ID_Level 1 and products rows with
            ' ID_Level 2. The card and group-position subqueries read only the session warehouse.
            ' Mnozstvi_NaSklad, before receipt (PrijmutoNaSklad null or 0), is the received
            ' quantity minus the reservations summed over the group's products; received 10 and
            ' reserved 4 gives 6, reserved 12 gives NULL. After receipt it is received minus
            ' Mnozstvi_Zakaznici, 10 minus 3 giving 7.
            SQL = "SELECT     DOKLADY_Polozky.ID," & _
                  "             DOKLADY_Polozky.ID_Doklad," & _
                  "             DOKLADY_Polozky.ID_DodaciList," & _
                  "             DOKLADY_Polozky.ID_Prijemka," & _
                  "             DOKLADY_Polozky.ID_Produkt," & _
                  "             DOKLADY_Polozky.ID_Skupina," & _
                  "             DOKLADY_Polozky.ID_SkladKarta," & _
                  "             DOKLADY_Polozky.ID_DruhPohybu ," & _
                  "             DOKLADY_Polozky.ID_MJednotka," & _
                  "            DOKLADY_Polozky.ID_Typ ," & _
                  "             DOKLADY_Polozky.PrijmoutNaSklad ," & _
                  "            DOKLADY_Polozky.PrijmutoNaSklad ," & _
                  "             Produkty.Kod_Zbozi as CisloProduktu," & _
                  "            Skupiny.Kod_Zbozi as CisloSkupiny," & _
                  "            Skupiny.TecDoc_BrandName as Znacka ," & _
                  "            isnull(SKLAD_CIS_Nazvy.Nazev, '') + ' ' + isnull(Skupiny.Nazev_2,'')  as Nazev ," & _
                  "             DOKLADY_Polozky.Mnozstvi_Prijem ," & _
                  "             CASE WHEN isnull(PrijmutoNaSklad,0)=0" & _
                  " THEN CASE WHEN DOKLADY_Polozky.Mnozstvi_Prijem - isnull(Rezervace.MJRezervace,0.0)   > 0 THEN  DOKLADY_Polozky.Mnozstvi_Prijem - isnull(Rezervace.MJRezervace,0.0) ELSE NULL END" & _
                  " ELSE DOKLADY_Polozky.Mnozstvi_Prijem - DOKLADY_Polozky.Mnozstvi_Zakaznici END as Mnozstvi_NaSklad," & _
                  "            a_Ciselnik.Val_3 AS MJ_Zkratka,  " & _
                  "" & SQLPozicni & _
                  "FROM       DOKLADY_Polozky" & _
                  "            LEFT  JOIN" & _
                  "            SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt=SKLAD_Produkty.ID" & _
                  "            LEFT JOIN" & _
                  "           (SELECT ID, ID_Produkt, Pozice_Zjednodusena FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty ON SKLAD_Karty.ID_Produkt = DOKLADY_Polozky.ID_Produkt" & _
                  "            LEFT JOIN" & _
                  "           (SELECT ID_Skupina, Pozice FROM SKLAD_Karty_Skupiny_PoziceZ with (nolock) WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") PoziceSkupiny ON PoziceSkupiny.ID_Skupina = DOKLADY_Polozky.ID_Skupina" & _
                  "            LEFT JOIN" & _
                  "            a_Ciselnik ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID" & _
                  "            LEFT JOIN" & _
                  "            (SELECT ID, TecDoc_BrandName, Nazev_2, ID_Nazev, Kod_Zbozi FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON DOKLADY_Polozky.ID_Skupina = Skupiny.ID" & _
                  "            LEFT JOIN" & _
                  "            (SELECT ID,  Kod_Zbozi FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON DOKLADY_Polozky.ID_Produkt = Produkty.ID" & _
                  "            LEFT JOIN" & _
                  "            SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
                  "            LEFT JOIN" & _
                  "            (SELECT Sum (isnull(SKLAD_Karty.MJ_Rezervace,0.0)) as MJRezervace , SKLAD_Produkty.ID_Parent as ID_Skupina" & _
                  " FROM (SELECT MJ_Rezervace,ID_Produkt FROM SKLAD_Karty with (nolock)  WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty" & _
                  " JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " & _
                  " GROUP BY SKLAD_Produkty.ID_Parent)" & _
                  "  Rezervace" & _
                  "            ON Rezervace.ID_Skupina = CASE WHEN DOKLADY_Polozky.ID_Skupina > 0 THEN DOKLADY_Polozky.ID_Skupina ELSE -999 END "

            ' The same ID is matched against ID_Doklad or against ID_DodaciList, depending on the
            ' display type.
            If iTypZobrazeni = TypZobrazeniPolozek.VsechnyZaDoklad Then
                SQL = SQL & " WHERE      DOKLADY_Polozky.ID_Doklad=" & iIDDoklad
            ElseIf iTypZobrazeni = TypZobrazeniPolozek.VsechnyZaDodaciList Then
                SQL = SQL & " WHERE      DOKLADY_Polozky.ID_DodaciList=" & iIDDoklad
            End If

            ' Wrapping the query lets the WHERE use the computed alias Mnozstvi_NaSklad. A NULL
            ' from the CASE fails the > 0.0 test, so fully reserved or fully handed-out items drop
            ' out, and only ID_Typ 1 is kept.
            SQL = "SELECT * FROM (" & SQL & ") DTBL WHERE Mnozstvi_NaSklad > 0.0 AND ID_Typ =" & 1
            ' A second wrap adds ordering by item ID on top of the filtered set.
            SQL = "SELECT * FROM (" & SQL & ") DTBL ORDER BY ID "

            Grd.LoadData(SQL, True)

        Catch ex As Exception
            ' Errors go to the shared handler; the Finally block below still runs.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the default grid layout whenever the grid builds its layout for new data.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)

            ' Columns 0 to 11 are hidden by position. In the SELECT order these are ID through
            ' PrijmutoNaSklad, so reordering the query's columns changes which ones are hidden.
            ' The toolbar handler still reads the hidden ID_Produkt and ID_Skupina cells.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True
            .Columns(6).Hidden = True
            .Columns(7).Hidden = True
            .Columns(8).Hidden = True
            .Columns(9).Hidden = True
            .Columns(10).Hidden = True
            .Columns(11).Hidden = True

            ' The visible columns are addressed by name, so they do not depend on column order.
            With .Columns("CisloProduktu")
                .Header.Caption = "Číslo" & vbCrLf & "produktu"
                .Width = 90
            End With

            With .Columns("CisloSkupiny")
                .Header.Caption = "Číslo skupiny" & vbCrLf & "(kat. číslo)"
                .Width = 90
            End With

            With .Columns("Znacka")
                .Header.Caption = "Výrobce"
                .Width = 80

            End With

            With .Columns("Nazev")
                .Header.Caption = "Název položky"
                .Width = 120
            End With

            With .Columns("Mnozstvi_Prijem")
                .Header.Caption = "Celkem" & vbCrLf & "(MJ)"
                .Width = 65
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Quantities are shown with two decimals, for example 6 as 6.00.
                .Format = "#0.00"
            End With


            With .Columns("Mnozstvi_NaSklad")
                .Header.Caption = "Na sklad" & vbCrLf & "(MJ)"
                .Width = 65
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            With .Columns("MJ_Zkratka")
                .Header.Caption = "MJ"
                .Width = 40
                ' The unit column stays at 40 pixels and is excluded from auto-fit resizing.
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            End With


            With .Columns("Pozice_Zjednodusena")
                .Header.Caption = "Aktuální pozice" & vbCrLf & "(umístění ve skladu)"
                .Width = 200
            End With

        End With
        ' The stored layout under this key is applied last, after the defaults above.
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "PRIRAZENI_POZIC_DOKLAD_V_7_1_250")
    End Sub

    ''' <summary>
    ''' AddPos needs at least one selected row because it loops over the selection. The card and
    ''' group buttons need exactly one row because they read only Selected.Rows(0).
    ''' </summary>
    Private Sub SetTlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("AddPos").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("AddPos").SharedProps.Enabled = False
        End If

        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools.Item("Skladkarta").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("SkladSkupina").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Skladkarta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("SkladSkupina").SharedProps.Enabled = False
        End If
    End Sub

#End Region

#Region "Toolbar"

    ''' <summary>
    ''' Dispatches on the tool key. The grid is not reloaded after positions are written, so the
    ''' position column shows new values only after Refresh.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "AddPos"
                ' When OveritOpravneni returns False for right 354, the handler exits and writes
                ' nothing.
                If Not AccessRightManager.OveritOpravneni(354) Then Exit Sub

                ' The location level decides whether positions go to cards or to groups. Inside
                ' each branch, the placement type decides between picking a predefined position
                ' and typing free text; any other placement type does nothing.
                Select Case Core.Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                    Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.SkladoveKarty


                        ' Vybrané hodnoty pozic
                        If Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.PodleSkladoveKarty Then

                            ' Získám seznam pozic, korespondujících se základními pozicemi 
                            Dim IDPozice As Integer = Warehouse.SkladoveKarty.Karta.GetPositionList(True, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                            ' A non-positive result from the picker counts as no choice, and
                            ' nothing is written.
                            If IDPozice <= 0 Then
                                Exit Sub
                            End If
                            Dim iID_Produkt As Integer
                            Dim iID_SkladovaKarta As Integer
                            For iRadek = 0 To Grd.Selected.Rows.Count - 1
                                ' Appending "" before Val turns an empty or null cell into 0, so
                                ' an item without a product takes the message branch.
                                iID_Produkt = CInt(Val(Grd.Selected.Rows(iRadek).Cells("ID_Produkt").Value & ""))

                                If iID_Produkt > 0 Then
                                    ' Looks up the card of this product in the session warehouse.
                                    iID_SkladovaKarta = Warehouse.SkladoveKarty.Karta.GetID(iID_Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                                    ' Přiřazení zjednodušené pozice a základní pozice ke kartě
                                    Warehouse.SkladoveKarty.Karta.AddPozice(IDPozice, iID_SkladovaKarta)
                                    ' Runs after AddPozice, so the recalculated simplified
                                    ' position already includes the position just added.
                                    Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iID_SkladovaKarta) = Warehouse.SkladoveKarty.Karta.ZakladniPoziceDoZjednodusenePozice(iID_SkladovaKarta)
                                Else
                                    ' The message appears once for each unlinked row, and the loop
                                    ' continues with the remaining rows.
                                    UI.MsgboxTranslated("Položka nemá vazbu na kartu v systému. Nejprve opravte vazbu na kartu v systému.", MsgBoxStyle.Information)
                                End If


                            Next
                        ElseIf Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.VolneZadani Then

                            ' InputBox returns an empty string on Cancel, so cancel and empty
                            ' input both skip the loop. The same text goes to every selected card.
                            Dim Pozice As String = InputBox("Zadejete umístění (pozici) položky ve skladu", "Pozice ve skladu")
                            If Pozice.Length > 0 Then
                                Dim iID_Produkt As Integer
                                Dim iID_SkladovaKarta As Integer
                                For iRadek = 0 To Grd.Selected.Rows.Count - 1
                                    iID_Produkt = CInt(Val(Grd.Selected.Rows(iRadek).Cells("ID_Produkt").Value & ""))

                                    If iID_Produkt > 0 Then
                                        iID_SkladovaKarta = Warehouse.SkladoveKarty.Karta.GetID(iID_Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                                        ' Přiřazení zjednodušené pozice a základní pozice ke kartě
                                        Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iID_SkladovaKarta) = Pozice
                                    Else
                                        UI.MsgboxTranslated("Položka nemá vazbu na kartu v systému. Nejprve opravte vazbu na kartu v systému.", MsgBoxStyle.Information)
                                    End If


                                Next
                            End If
                        End If
                    ' Group positions are stored per group and warehouse, matching the
                    ' ID_Sklad-filtered PoziceSkupiny subquery in Nacist.
                    Case Core.Setting.SettingForSkladProdukty.WHLocationLevel.SkladoveSkupiny
                        ' Vybrané hodnoty pozic
                        If Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.PodleSkladoveKarty Then

                            ' Získám seznam pozic, korespondujících se základními pozicemi 
                            Dim IDPozice As Integer = Warehouse.SkladoveKarty.Karta.GetPositionList(True, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                            If IDPozice <= 0 Then
                                Exit Sub
                            End If
                            Dim iID_Produkt As Integer
                            For iRadek = 0 To Grd.Selected.Rows.Count - 1
                                ' Despite its name, iID_Produkt holds the group ID in this branch.
                                iID_Produkt = CInt(Val(Grd.Selected.Rows(iRadek).Cells("ID_Skupina").Value & ""))

                                If iID_Produkt > 0 Then
                                    ' Přiřazení zjednodušené pozice a základní pozice ke kartě
                                    Warehouse.SkladoveKarty.Skupina.AddPozice(IDPozice, iID_Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                                    ' As with cards, the simplified group position is recalculated
                                    ' after the new position is added.
                                    Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iID_Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = SkladoveKarty.Skupina.ZakladniPoziceDoZjednodusenePozice(iID_Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                                Else
                                    UI.MsgboxTranslated("Položka nemá vazbu na kartu v systému. Nejprve opravte vazbu na kartu v systému.", MsgBoxStyle.Information)
                                End If


                            Next
                        ElseIf Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.VolneZadani Then

                            ' Free text overwrites the simplified group position directly; no
                            ' predefined position is added.
                            Dim Pozice As String = InputBox("Zadejete umístění (pozici) položky ve skladu", "Pozice ve skladu")
                            If Pozice.Length > 0 Then
                                Dim iID_Produkt As Integer
                                For iRadek = 0 To Grd.Selected.Rows.Count - 1
                                    iID_Produkt = CInt(Val(Grd.Selected.Rows(iRadek).Cells("ID_Skupina").Value & ""))

                                    If iID_Produkt > 0 Then
                                        ' Přiřazení zjednodušené pozice a základní pozice ke kartě
                                        Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iID_Produkt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Pozice
                                    Else
                                        UI.MsgboxTranslated("Položka nemá vazbu na kartu v systému. Nejprve opravte vazbu na kartu v systému.", MsgBoxStyle.Information)
                                    End If


                                Next
                            End If
                        End If

                    Case Else
                        ' Shown when the warehouse has no location level set, and nothing is
                        ' written.
                        UI.MsgboxTranslated("Není nastaven typ pozičního systému." & vbCrLf & "(nastavení lze provést v globálním nastavení)", MsgBoxStyle.Information)
                End Select

            ' Reads the first selected row; SetTlacitka enables this button only when exactly one
            ' row is selected.
            Case "Skladkarta"
                Dim iIDProduktu As Integer = CInt(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))

                If iIDProduktu > 0 Then
                    Dim iIDKarty As Integer = Warehouse.SkladoveKarty.Karta.GetID(iIDProduktu, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    ' Opens the card of the product in the session warehouse, not the document's
                    ' warehouse.
                    Warehouse.SkladoveKarty.Karta.GetNew.Open(iIDKarty)
                Else
                    UI.MsgboxTranslated("Položka nemá vazbu na kartu v systému. Nejprve opravte vazbu na kartu v systému.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Case "SkladSkupina"
                Dim IDSkupina As Integer = CInt(Val(Grd.Selected.Rows(0).Cells("ID_Skupina").Value & ""))

                If IDSkupina > 0 Then
                    ' Opens the group together with the session warehouse, matching how group
                    ' positions are stored.
                    Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                Else
                    UI.MsgboxTranslated("Položka nemá vazbu na kartu v systému. Nejprve opravte vazbu na kartu v systému.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Case "Refresh"
                ' Reloading also re-evaluates the buttons through Nacist's Finally block.
                Nacist()
            Case "Export"
                ' Exports the grid as currently loaded and laid out.
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Keeps the button states in line with the grid selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
    End Sub
End Class
