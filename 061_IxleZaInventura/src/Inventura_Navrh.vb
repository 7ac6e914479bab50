' Drafts a stock-taking record and fills its detail tables with a snapshot of the warehouse cards
' of the selected warehouse. The first constructor takes its ID from NewID("INVENTURA") and
' records a group level and group ID, while the second adopts a given ID with no group
' restriction. SetTlacitka enables the position-range controls according to the location type set
' for the selected warehouse's main warehouse, and a warehouse change resets any chosen range. On
' save, the header row in INVENTURA is updated, then INVENTURA_Sklad, INVENTURA_SkladAC and
' optionally INVENTURA_Zapis receive rows, either one per card or one per parent product. Closing
' with Cancel deletes the INVENTURA row with iID, whichever constructor supplied it.
Imports Core.NETCore.Produkty.Enums
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.Warehouse.SkladoveKarty.Skupina

Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Core
Imports Core.NETCore.Warehouse.UI
Imports Core.Setting.SettingForSkladProdukty

Public Class Inventura_Navrh
    Inherits Ixleza.Controls.NForm
    ''' <summary>
    ''' ID of the INVENTURA row this form works on. Save uses it in the WHERE of the header UPDATE
    ''' and as ID_Inventura in every detail row, and FormClosing uses it for the delete on Cancel.
    ''' Both constructors overwrite the -1 default.
    ''' </summary>
    Public Property iID As Integer = -1
    ''' <summary>
    ''' Group, subgroup or assortment ID, read according to iUroven. Only the first constructor sets
    ''' it. With the second constructor iUroven stays NEDEFINOVANO, so no condition ever uses the
    ''' -1.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' Position ID chosen with btnGetStartPos, or -1 when none has been picked since the last
    ''' warehouse change. Save passes it to ComparableDynamicPosition to build the lower bound of
    ''' the position key range.
    ''' </summary>
    Private iIDStartPosition As Integer = -1
    ''' <summary>
    ''' Counterpart of iIDStartPosition for the upper bound, set by btnGetEndPos and reset to -1
    ''' together with it.
    ''' </summary>
    Private iIDEndPosition As Integer = -1
    ''' <summary>
    ''' Decides which column of the Skupiny alias the save condition filters on. NEDEFINOVANO adds
    ''' no group filter and leaves the stored name empty.
    ''' </summary>
    Private iUroven As UrovenSkladu = UrovenSkladu.NEDEFINOVANO

    ''' <summary>
    ''' Opens a new draft restricted to one level of the product structure. The label text set below
    ''' is later stored as the GroupCondition of the header.
    ''' </summary>
    Public Sub New(ByVal Uroven As UrovenSkladu, ByVal IDSkupina As Integer)

        ' Toto volání je vyžadováno návrháem.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = NewID("INVENTURA")
        iIDSkupina = IDSkupina

        iUroven = Uroven

        'Naplň Combo
        Warehouse.UI.SeznamSkladu(CboSklad, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})

        Select Case iUroven
            Case UrovenSkladu.SKUPINA
                lblOmezeni.Text = "Skupina: " & Struktura.NazevSkupiny(iIDSkupina)
            Case UrovenSkladu.PODSKUPINA
                lblOmezeni.Text = "Podskupina: " & Struktura.NazevPodskupiny(iIDSkupina)
            Case UrovenSkladu.SORTIMENT
                lblOmezeni.Text = "Sortiment: " & Struktura.NazevSortimentu(iIDSkupina)
            Case Else
                lblOmezeni.Text = "<bez omezení na vybranou skupinu>"
        End Select

        ' Must run after the combo is filled, because SetTlacitka reads
        ' CboSklad.SelectedItem.DataValue.
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Reopens the draft with the given ID. iUroven keeps NEDEFINOVANO and iIDSkupina keeps -1, so
    ''' save writes an empty name and no group condition.
    ''' </summary>
    Public Sub New(ByVal ID As Integer)

        ' Toto volání je vyžadováno návrháem.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID

        'Naplň Combo
        Warehouse.UI.SeznamSkladu(CboSklad, New WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
        ' Same text as the Case Else branch of the other constructor, so an unrestricted draft
        ' stores the same GroupCondition either way.
        lblOmezeni.Text = "<bez omezení na vybranou skupinu>"
        SetTlacitka()

    End Sub


    ''' <summary>
    ''' Only a Cancel result removes the header row. Any other DialogResult keeps it. The inner Try
    ''' reports a failed delete and still closes the command. The outer one covers failures before
    ''' the delete runs.
    ''' </summary>
    Private Sub Inventura_Navrh_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
                'Rozmyslel sis to - nic neděláš. Smaž Inventuru
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Connection
                Try
                    ' Deletes only the header row. This handler sends no statement to the
                    ' INVENTURA_Sklad, INVENTURA_SkladAC or INVENTURA_Zapis tables.
                    cmd.CommandText = "DELETE INVENTURA WHERE ID=" & iID
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(cmd)
                End Try
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking or unticking the restriction re-evaluates which range controls are usable.
    ''' </summary>
    Private Sub chkOmezitPozici_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOmezitPozici.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Makes three independent checks on the location type of the selected warehouse's main
    ''' warehouse. The only-on-stock box is enabled just for JmenoPozice with the restriction
    ''' ticked. NEDEFINOVANO unticks and locks the restriction. With the restriction ticked, the
    ''' JmenoPozice and SekceRadaRegal_Oddil_PolicePatro types use the pickers, with the text boxes
    ''' locked because the pickers fill them, and any other type uses free text in the boxes.
    ''' </summary>
    Private Sub SetTlacitka()
        If Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Warehouse.Sklady.IDHlavniSkladPodskladu(CboSklad.SelectedItem.DataValue)) = TypyUmisteniVeSkladu.JmenoPozice Then

            If chkOmezitPozici.Checked = True Then
                chkPositionsOnlyOnStock.Enabled = True
            Else
                chkPositionsOnlyOnStock.Enabled = False
            End If

        Else
            chkPositionsOnlyOnStock.Enabled = False
        End If
        If Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Warehouse.Sklady.IDHlavniSkladPodskladu(CboSklad.SelectedItem.DataValue)) = TypyUmisteniVeSkladu.NEDEFINOVANO Then
            ' Clearing a ticked box can raise CheckedChanged and re-enter this method. The
            ' re-entrant call sees the box unticked and disables all range controls, which matches
            ' what this call then does.
            chkOmezitPozici.Checked = False
            chkOmezitPozici.Enabled = False
        Else
            chkOmezitPozici.Enabled = True
        End If
        ' Unticked, neither pickers nor text boxes are usable, so the range stays whatever was
        ' last picked or typed.
        If chkOmezitPozici.Checked = True Then
            If Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Warehouse.Sklady.IDHlavniSkladPodskladu(CboSklad.SelectedItem.DataValue)) = TypyUmisteniVeSkladu.SekceRadaRegal_Oddil_PolicePatro Or Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Warehouse.Sklady.IDHlavniSkladPodskladu(CboSklad.SelectedItem.DataValue)) = TypyUmisteniVeSkladu.JmenoPozice Then
                btnGetEndPos.Enabled = True
                btnGetStartPos.Enabled = True
                txtPoziceOd.Enabled = False
                txtPoziceDo.Enabled = False
            Else
                btnGetEndPos.Enabled = False
                btnGetStartPos.Enabled = False
                txtPoziceOd.Enabled = True
                txtPoziceDo.Enabled = True
            End If
        Else
            btnGetEndPos.Enabled = False
            btnGetStartPos.Enabled = False
            txtPoziceOd.Enabled = False
            txtPoziceDo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Forgets picked positions, because they were chosen from the previous warehouse's list. The
    ''' texts in txtPoziceOd and txtPoziceDo are left as they are, and save still stores them as
    ''' PosFrom and PosTo.
    ''' </summary>
    Private Sub ResetOmezitPozici()
        chkOmezitPozici.Checked = False
        txtPoziceOd.Enabled = False
        txtPoziceDo.Enabled = False
        iIDStartPosition = -1
        iIDEndPosition = -1
    End Sub

    ''' <summary>
    ''' Runs its statements one after another on a single command: first the header UPDATE, then the
    ''' inserts for each detail table, each using the same strGroupCondition and strCondition. An
    ''' exception skips every statement after it.
    ''' </summary>
    Private Sub Inventura_Navrh_OnSaveForm() Handles Me.OnSaveForm
        Application.DoEvents()
        ' DoEvents lets the wait cursor repaint before the long-running statements block the UI
        ' thread.
        Me.Cursor = Cursors.WaitCursor : MainForm.GetNew.SetCursor(Cursors.WaitCursor) : Application.DoEvents()

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Connection

        ' SqlCommand.CommandTimeout is in seconds, so 600000 allows about 166 hours per statement.
        cmd.CommandTimeout = 600000


        Try
            'Založ Inventuru
            Dim strSQL_ExtendedCards As String
            ' Lists (ID_Sklad, ID_Skupina) pairs that have a group position in the range, with no
            ' stock check. It is used when positions are kept per group and the type is
            ' SekceRadaRegal_Oddil_PolicePatro.
            Dim strSQL_HasPartners As String
            ' Lists the IDs of cards that have a position in the range. It is joined on the card
            ' ID itself, for warehouses whose positions are kept per card.
            Dim strSQL_NoPartners As String
            ' Extra WHERE text, each part starting with AND, appended after the fixed filters of
            ' every insert. It is also stored in INVENTURA.Condition.
            Dim strCondition As String
            ' Extra JOIN text inserted before WHERE in every insert. It stays empty when no join
            ' is needed.
            Dim strGroupCondition As String

            Dim strNazev As String

            ' Each of the eight position fields is left-padded to 6 characters and concatenated
            ' into a 48-character key, so a string comparison orders positions by Sektor, then
            ' Patro, and so on. Sektor '7' becomes '000007' and '12' becomes '000012', which puts
            ' 7 before 12 where the raw strings would not. If any field is NULL, or no position
            ' row matches, the key is NULL and the row fails both bounds. The bounds from
            ' ComparableDynamicPosition must use the same layout. GROUP BY yields one row per
            ' pair, so the join does not multiply cards.
            strSQL_ExtendedCards = "SELECT       Dyn.ID_Sklad,            Dyn.ID_Skupina " & _
                " FROM      SKLAD_Karty_Umisteni_Dynamicke Dyn with (nolock) " & _
                " LEFT JOIN SKLAD_CIS_Pozice Poz with (nolock) on Poz.ID = Dyn.ID_Pozice " & _
                " WHERE     Dyn.IsDeleted <> 1 AND " & _
                "            " & IIf(chkPositionsOnlyOnStock.Checked, " Dyn.Qty > 0 AND ", "") & " " & _
                "           Right('000000'+Poz.Sektor,6)+Right('000000'+Poz.Patro,6)+Right('000000'+Poz.Ulice,6)+Right('000000'+Poz.Rada,6)+Right('000000'+Poz.Regal,6)+Right('000000'+Poz.Police,6)+Right('000000'+Poz.Oddil,6)+Right('000000'+Poz.OddilPolice,6) >= '" & ComparableDynamicPosition(iIDStartPosition) & "' AND " & _
                "           Right('000000'+Poz.Sektor,6)+Right('000000'+Poz.Patro,6)+Right('000000'+Poz.Ulice,6)+Right('000000'+Poz.Rada,6)+Right('000000'+Poz.Regal,6)+Right('000000'+Poz.Police,6)+Right('000000'+Poz.Oddil,6)+Right('000000'+Poz.OddilPolice,6) <= '" & ComparableDynamicPosition(iIDEndPosition) & "' " & _
                " GROUP BY  Dyn.ID_Sklad, Dyn.ID_Skupina " & _
                " "

            ' Same range test and grouping as the dynamic query, over group positions with Deleted
            ' <> 1. chkPositionsOnlyOnStock has no effect here.
            strSQL_HasPartners = " SELECT      Ext.ID_Sklad,            Ext.ID_Skupina " & _
               " FROM      SKLAD_Karty_Skupiny_Pozice Ext with (nolock) " & _
               " LEFT JOIN SKLAD_CIS_Pozice Poz with (nolock) on Poz.ID = Ext.ID_Pozice " & _
               " WHERE     Ext.Deleted <> 1 AND " & _
               "            Right('000000'+Poz.Sektor,6)+Right('000000'+Poz.Patro,6)+Right('000000'+Poz.Ulice,6)+Right('000000'+Poz.Rada,6)+Right('000000'+Poz.Regal,6)+Right('000000'+Poz.Police,6)+Right('000000'+Poz.Oddil,6)+Right('000000'+Poz.OddilPolice,6) >= '" & ComparableDynamicPosition(iIDStartPosition) & "' AND " & _
               "            Right('000000'+Poz.Sektor,6)+Right('000000'+Poz.Patro,6)+Right('000000'+Poz.Ulice,6)+Right('000000'+Poz.Rada,6)+Right('000000'+Poz.Regal,6)+Right('000000'+Poz.Police,6)+Right('000000'+Poz.Oddil,6)+Right('000000'+Poz.OddilPolice,6) <= '" & ComparableDynamicPosition(iIDEndPosition) & "'  " & _
               " GROUP BY  Ext.ID_Sklad, Ext.ID_Skupina  "

            'Tady se odchytávají jenom podle prvni karty (není to moc vhodný)
            strSQL_NoPartners = " SELECT    Ext.ID_SkladKarta " & _
                                                                               " FROM      SKLAD_Karty_Pozice Ext with (nolock) " & _
                                                                               " LEFT JOIN SKLAD_CIS_Pozice Poz with (nolock) on Poz.ID = Ext.ID_Pozice " & _
                                                                               " WHERE     Right('000000'+Poz.Sektor,6)+Right('000000'+Poz.Patro,6)+Right('000000'+Poz.Ulice,6)+Right('000000'+Poz.Rada,6)+Right('000000'+Poz.Regal,6)+Right('000000'+Poz.Police,6)+Right('000000'+Poz.Oddil,6)+Right('000000'+Poz.OddilPolice,6) >= '" & ComparableDynamicPosition(iIDStartPosition) & "' AND " & _
                                                                               "            Right('000000'+Poz.Sektor,6)+Right('000000'+Poz.Patro,6)+Right('000000'+Poz.Ulice,6)+Right('000000'+Poz.Rada,6)+Right('000000'+Poz.Regal,6)+Right('000000'+Poz.Police,6)+Right('000000'+Poz.Oddil,6)+Right('000000'+Poz.OddilPolice,6) <= '" & ComparableDynamicPosition(iIDEndPosition) & "' " & _
                                                                               " GROUP BY  Ext.ID_SkladKarta "

            ' Both fragments start empty, so with no group level and no position restriction the
            ' inserts run with only their fixed filters.
            strGroupCondition = ""
            strCondition = "" : strNazev = ""
            ' Skupiny is the alias every insert gives to the parent product row, which is why the
            ' group conditions name it.
            Select Case iUroven
                Case UrovenSkladu.SKUPINA
                    strCondition = "AND Skupiny.ID_Skupina=" & iIDSkupina
                    strNazev = Struktura.NazevSkupiny(iIDSkupina)
                Case UrovenSkladu.PODSKUPINA
                    strCondition = "AND Skupiny.ID_Podskupina=" & iIDSkupina
                    strNazev = Struktura.NazevPodskupiny(iIDSkupina)
                Case UrovenSkladu.SORTIMENT
                    strCondition = "AND Skupiny.ID_Sortiment=" & iIDSkupina
                    strNazev = Struktura.NazevSortimentu(iIDSkupina)
            End Select


            ' Chooses one of four filter shapes from the location level and location type.
            ' Text-box ranges are used whenever no position subquery applies.
            If chkOmezitPozici.Checked = True Then

                ' At the WHGroup level, positions belong to a warehouse and parent product pair,
                ' so the joins match on ID_Sklad and ID_Parent. Otherwise they belong to
                ' individual cards.
                If Setting.SettingForSkladProdukty.LocationLevel(CboSklad.SelectedItem.DataValue) = WHLocationLevel.WHGroup Then
                    If Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(CboSklad.SelectedItem.DataValue) = TypyUmisteniVeSkladu.JmenoPozice Then

                        ' A LEFT JOIN combined with an IS NOT NULL test in WHERE works as a
                        ' filter. Only cards whose warehouse and parent product appear in the
                        ' range subquery remain.
                        strCondition = strCondition & " AND TablePosition.ID_Sklad IS NOT NULL "
                        strGroupCondition = strGroupCondition & "LEFT JOIN (" & strSQL_ExtendedCards & ") TablePosition " & _
                               "ON TablePosition.ID_Sklad = SKLAD_Karty.ID_Sklad AND TablePosition.ID_Skupina = SKLAD_Produkty.ID_Parent "

                    ElseIf Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(CboSklad.SelectedItem.DataValue) = TypyUmisteniVeSkladu.SekceRadaRegal_Oddil_PolicePatro Then

                        strCondition = strCondition & " AND TablePosition.ID_Sklad IS NOT NULL "
                        strGroupCondition = strGroupCondition & "LEFT JOIN (" & strSQL_HasPartners & ") TablePosition " & _
                               "ON TablePosition.ID_Sklad = SKLAD_Karty.ID_Sklad AND TablePosition.ID_Skupina = SKLAD_Produkty.ID_Parent "

                    Else

                        ' Compares typed text against the group's Pozice under the database's
                        ' string ordering. The lower bound compares the raw value, the upper bound
                        ' the value with commas removed, and doubling the quotes keeps the typed
                        ' text inside the literal. With bounds 'A1' and 'A12', Pozice 'A1,2'
                        ' passes, because 'A1,2' >= 'A1' and 'A12' <= 'A12'.
                        strCondition = strCondition & " AND SKLAD_Karty_Skupiny_PoziceZ.Pozice >='" & Replace(txtPoziceOd.Text, "'", "''") & "' AND replace(SKLAD_Karty_Skupiny_PoziceZ.Pozice,',','') <='" & Replace(txtPoziceDo.Text, "'", "''") & "' "
                        strGroupCondition = strGroupCondition & "LEFT JOIN SKLAD_Karty_Skupiny_PoziceZ with (nolock) " & _
                               "ON SKLAD_Karty_Skupiny_PoziceZ.ID_Sklad = SKLAD_Karty.ID_Sklad AND SKLAD_Karty_Skupiny_PoziceZ.ID_Skupina = SKLAD_Produkty.ID_Parent "

                    End If
                Else
                    ' At card level, SekceRadaRegal_Oddil_PolicePatro filters through the card-ID
                    ' subquery. Any other type, including JmenoPozice, compares the text boxes
                    ' with Pozice_Zjednodusena, and those boxes hold the names filled in by the
                    ' pickers.
                    If Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(CboSklad.SelectedItem.DataValue) = TypyUmisteniVeSkladu.SekceRadaRegal_Oddil_PolicePatro Then

                        strCondition = strCondition & "AND TablePosition.ID_SkladKarta IS NOT NULL "
                        strGroupCondition = strGroupCondition & "LEFT JOIN (" & strSQL_NoPartners & ") TablePosition " & _
                       "ON TablePosition.ID_SkladKarta = SKLAD_Karty.ID "


                    Else
                        strCondition = strCondition & " AND SKLAD_Karty.Pozice_Zjednodusena >='" & Replace(txtPoziceOd.Text, "'", "''") & "' AND replace(SKLAD_Karty.Pozice_Zjednodusena,',','') <='" & Replace(txtPoziceDo.Text, "'", "''") & "' "
                        ' No join is needed because Pozice_Zjednodusena is a column of SKLAD_Karty
                        ' itself.
                        strGroupCondition = strGroupCondition & ""


                    End If

                End If

            End If

            ' An UPDATE, so the header depends on a row with iID already existing. It records the
            ' warehouse, name, current user, server time as Datum and Datum_Od, an open Datum_Do,
            ' and the condition text used by the inserts below. The join text in strGroupCondition
            ' is not stored. PoSkupinach is 1 only in group mode.
            cmd.CommandText = "UPDATE		INVENTURA SET				" & _
                                "				ID_Sklad=" & CboSklad.SelectedItem.DataValue & ", " & _
                                "					Nazev='" & Database.CorrectSQLString(strNazev, 150) & "', " & _
                                "					ID_Zavedl=" & CurrentConnection.mdCurrent.User.ID & ", " & _
                                "					Datum=GetDate(), " & _
                                "					Datum_Od=GetDate(), " & _
                                "					Datum_Do=NULL, " & _
                                "					PosFrom='" & Database.CorrectSQLString(txtPoziceOd.Text, 50) & "', " & _
                                "					PosTo='" & Database.CorrectSQLString(txtPoziceDo.Text, 50) & "', " & _
                                "					GroupCondition='" & Database.CorrectSQLString(lblOmezeni.Text, 100) & "', " & _
                                "					Condition='" & Database.CorrectSQLString(strCondition, 500) & "', " & _
                                "					PoSkupinach=" & IIf(optPoSkupinach.Checked = True, 1, 0) & " " & _
                               "WHERE		ID=" & iID
            cmd.ExecuteNonQuery()


            ' Per-card mode. If neither option button is checked, no INVENTURA_Sklad or
            ' INVENTURA_SkladAC rows are written.
            If optPoDodavatelich.Checked = True Then


                ' Writes one row per card with a positive ID_Produkt in the selected warehouse and
                ' a nonzero MJ_FIFO, negative quantities included. NULL quantity and price become
                ' 0. The row ID is the table's current maximum plus 1 plus the card ID: a maximum
                ' of 500 and card 42 give 543.
                cmd.CommandText = "INSERT INTO INVENTURA_Sklad " & _
                           "           ( " & _
                           "                    ID, " & _
                           "           ID_Inventura, " & _
                           "           ID_Produkt, " & _
                           "           ID_Podprodukt, " & _
                           "           ID_SkladKarta , " & _
                           "           Mnozstvi, " & _
                           "           Datum,  " & _
                           "           Cena_MJ_Skladova " & _
                           "           ) SELECT 					" & _
                           "(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_Sklad) + 1 + SKLAD_Karty.ID as ID, 					" & _
                           "" & iID & " as ID_Inventura, 	" & _
                           "SKLAD_Produkty.ID_Parent as ID_Produkt, 				" & _
                           "SKLAD_Karty.ID_Produkt as ID_Podprodukt, 	" & _
                           "SKLAD_KArty.ID as ID_SkladKarta, 				" & _
                           "isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi, " & _
                           "GetDate(), " & _
                           "isnull(SKLAD_Karty.FIFO_Cena,0.0)  " & _
                           "FROM 	    SKLAD_Karty with (nolock) " & _
                           "LEFT JOIN  " & _
                           "SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                           "LEFT JOIN " & _
                           "SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                           "" & strGroupCondition & " " & _
                           "WHERE 	isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                           "SKLAD_Karty.ID_Sklad=" & CboSklad.SelectedItem.DataValue & " AND " & _
                           "isnull(SKLAD_Karty.MJ_FIFO,0)<>0 " & _
                           "" & strCondition
                cmd.ExecuteNonQuery()

            ElseIf optPoSkupinach.Checked = True Then
                ' Group mode writes one row per parent product (ID_Produkt), with -1 in
                ' ID_Podprodukt and ID_SkladKarta because no single card stands behind the row.
                ' Mnozstvi is the sum over the cards. The price is the quantity-weighted average:
                ' cards of 10 at 5.0 and 30 at 7.0 give (50+210)/40 = 6.25. If a group's
                ' quantities cancel out, for example 5 and -5, the divisor is 0 and the price is
                ' stored as 0.
                cmd.CommandText = "INSERT INTO INVENTURA_Sklad " & _
                           "           ( " & _
                           "                    ID, " & _
                           "           ID_Inventura, " & _
                           "           ID_Produkt, " & _
                           "           ID_Podprodukt, " & _
                           "           ID_SkladKarta , " & _
                           "           Mnozstvi, " & _
                           "           Datum,  " & _
                           "           Cena_MJ_Skladova " & _
                           "           ) SELECT 					" & _
                           "max(ID), 					" & _
                           "" & iID & " as ID_Inventura, 	" & _
                           "ID_Produkt, 				" & _
                           "-1, 	" & _
                           "-1, 				" & _
                           "sum(isnull(Mnozstvi,0.00)) as Mnozstvi, " & _
                           "GetDate(), " & _
                           "isnull(sum(isnull(Mnozstvi,0.0) * isnull(FIFO_Cena,0.0))/NULLIF(SUM(isnull(Mnozstvi,0.0)),0),0.0)  " & _
                           "FROM			(" & _
                           "SELECT		(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_Sklad) + radek.ROWID as ID, " & _
                           "			" & iID & " as ID_Inventura, 	" & _
                           "			SKLAD_Produkty.ID_Parent as ID_Produkt, 				" & _
                           "			SKLAD_Karty.ID_Produkt as ID_Podprodukt, 	" & _
                           "			SKLAD_KArty.ID as ID_SkladKarta, 				" & _
                           "			isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi, 				" & _
                           "			GetDate() as Datum, 				" & _
                           "			isnull(SKLAD_Karty.FIFO_Cena,0.0)  as FIFO_Cena " & _
                           "FROM 	    SKLAD_Karty with (nolock) " & _
                           "			LEFT JOIN  " & _
                           "			SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                           "			LEFT JOIN " & _
                           "			SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                           "			LEFT JOIN " & _
                           "			(SELECT ROW_NUMBER() OVER (ORDER BY ID ASC) AS ROWID, ID from SKLAD_Karty) radek ON radek.ID =SKLAD_Karty.ID " & _
                           "			" & strGroupCondition & " " & _
                           "WHERE 		isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                           "			SKLAD_Karty.ID_Sklad=" & CboSklad.SelectedItem.DataValue & " AND " & _
                           "			isnull(SKLAD_Karty.MJ_FIFO,0)<>0  " & _
                           "" & strCondition & " " & _
                           "			) DTBL " & _
                           "GROUP BY		ID_Produkt "
                ' In group mode each inner row gets the current maximum ID plus its card's row
                ' number among all SKLAD_Karty rows ordered by ID, not only the filtered ones. The
                ' outer MAX keeps the largest per product. With a maximum of 500 and cards at row
                ' numbers 3 and 8, the group row gets ID 508.
                cmd.ExecuteNonQuery()


            End If

            ' Repeats both modes for INVENTURA_SkladAC with identical filters and values. Only the
            ' IDs differ, because they are based on this table's own maximum.
            If optPoDodavatelich.Checked = True Then
                cmd.CommandText = "INSERT INTO INVENTURA_SkladAC " & _
                           "           ( " & _
                           "                     ID, " & _
                           "           ID_Inventura, " & _
                           "           ID_Produkt, " & _
                           "           ID_Podprodukt, " & _
                           "           ID_SkladKarta , " & _
                           "           Mnozstvi, " & _
                           "           Datum,  " & _
                           "           Cena_MJ_Skladova " & _
                           "           ) SELECT            " & _
                           "(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_SkladAC) + 1 + SKLAD_Karty.ID as ID,            " & _
                           "" & iID & " as ID_Inventura, " & _
                           "          SKLAD_Produkty.ID_Parent as ID_Produkt, 				 " & _
                           "          SKLAD_Karty.ID_Produkt as ID_Podprodukt, 	 " & _
                           "          SKLAD_KArty.ID as ID_SkladKarta, 				     " & _
                           "          isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi,           " & _
                           "          GetDate(),               " & _
                           "          isnull(SKLAD_Karty.FIFO_Cena,0.0)  " & _
                           "FROM 	SKLAD_Karty with (nolock) " & _
                           "          LEFT JOIN 			" & _
                           "          SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID 	" & _
                           "          LEFT JOIN 		 " & _
                           "          SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID" & _
                           "			" & strGroupCondition & " " & _
                           "WHERE 	    isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                           "          SKLAD_Karty.ID_Sklad=" & CboSklad.SelectedItem.DataValue & " AND " & _
                           "          isnull(SKLAD_Karty.MJ_FIFO,0)<>0 " & _
                           "" & strCondition
                cmd.ExecuteNonQuery()
            ElseIf optPoSkupinach.Checked = True Then
                ' Group-mode rows for INVENTURA_SkladAC, built the same way as those for
                ' INVENTURA_Sklad.
                cmd.CommandText = "INSERT INTO INVENTURA_SkladAC " & _
                                 "           ( " & _
                                 "                   ID, " & _
                                 "           ID_Inventura, " & _
                                 "           ID_Produkt, " & _
                                 "           ID_Podprodukt, " & _
                                 "           ID_SkladKarta , " & _
                                 "           Mnozstvi, " & _
                                 "           Datum,  " & _
                                 "           Cena_MJ_Skladova " & _
                                 "           ) SELECT 					" & _
                                 "max(ID), 					" & _
                                 "" & iID & " as ID_Inventura, 	" & _
                                 "ID_Produkt, 				" & _
                                 "-1, 	" & _
                                 "-1, 				" & _
                                "			sum(isnull(Mnozstvi,0.00)) as Mnozstvi, 				" & _
                                 "GetDate(), " & _
                                 "isnull(sum(isnull(Mnozstvi,0.0) * isnull(FIFO_Cena,0.0))/NULLIF(SUM(isnull(Mnozstvi,0.0)),0),0.0)  " & _
                                 "FROM			(" & _
                           "SELECT		(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_SkladAC) + radek.ROWID as ID, " & _
                           "			" & iID & " as ID_Inventura, 	" & _
                           "			SKLAD_Produkty.ID_Parent as ID_Produkt, 				" & _
                           "			SKLAD_Karty.ID_Produkt as ID_Podprodukt, 	" & _
                           "			SKLAD_KArty.ID as ID_SkladKarta, 				" & _
                           "			isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi, 				" & _
                           "			GetDate() as Datum, 				" & _
                           "			isnull(SKLAD_Karty.FIFO_Cena,0.0)  as FIFO_Cena " & _
                           "FROM 	    SKLAD_Karty with (nolock) " & _
                           "			LEFT JOIN  " & _
                           "			SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                           "			LEFT JOIN " & _
                           "			SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                           "			LEFT JOIN " & _
                           "			(SELECT ROW_NUMBER() OVER (ORDER BY ID ASC) AS ROWID, ID from SKLAD_Karty) radek ON radek.ID =SKLAD_Karty.ID " & _
                           "			" & strGroupCondition & " " & _
                           "WHERE 		isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                           "			SKLAD_Karty.ID_Sklad=" & CboSklad.SelectedItem.DataValue & " AND " & _
                           "			isnull(SKLAD_Karty.MJ_FIFO,0)<>0  " & _
                           "" & strCondition & " " & _
                           "			) DTBL " & _
                           "GROUP BY		ID_Produkt "
                cmd.ExecuteNonQuery()
            End If

            'Uložení into INVENTURA_Zapis
            If chkZapisPodleUzaverky.Checked Then
                ' The third copy, written only when chkZapisPodleUzaverky is ticked. Here
                ' SKLAD_Karty is read without the nolock hint the other copies use, while the
                ' joined tables keep it.
                If optPoDodavatelich.Checked = True Then
                    cmd.CommandText = "INSERT INTO INVENTURA_Zapis " & _
                                "           ( " & _
                                "                     ID, " & _
                                "           ID_Inventura, " & _
                                "           ID_Produkt, " & _
                                "           ID_Podprodukt, " & _
                                "           ID_SkladKarta , " & _
                                "           Mnozstvi, " & _
                                "           Datum,  " & _
                                "           Cena_MJ_Skladova " & _
                                "           ) SELECT            " & _
                                "(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_Zapis) + 1 + SKLAD_Karty.ID as ID,            " & _
                                "" & iID & " as ID_Inventura, " & _
                                "          SKLAD_Produkty.ID_Parent as ID_Produkt, 				 " & _
                                "          SKLAD_Karty.ID_Produkt as ID_Podprodukt, 	 " & _
                                "          SKLAD_KArty.ID as ID_SkladKarta, 				     " & _
                                "          isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi,           " & _
                                "          GetDate(),               " & _
                                "          isnull(SKLAD_Karty.FIFO_Cena,0.0)  " & _
                                "FROM 	SKLAD_Karty " & _
                                "						LEFT JOIN " & _
                                "						SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                                "						LEFT JOIN " & _
                                "						SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                                "					" & strGroupCondition & " " & _
                                "WHERE 	    isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                                "               SKLAD_Karty.ID_Sklad=" & CboSklad.SelectedItem.DataValue & " AND " & _
                                "               isnull(SKLAD_Karty.MJ_FIFO,0)<>0 " & _
                                "" & strCondition
                    cmd.ExecuteNonQuery()
                ElseIf optPoSkupinach.Checked = True Then
                    ' Group-mode rows for INVENTURA_Zapis, with IDs based on this table's maximum.
                    cmd.CommandText = "INSERT INTO INVENTURA_Zapis " & _
                                             "           ( " & _
                                             "                   ID, " & _
                                             "           ID_Inventura, " & _
                                             "           ID_Produkt, " & _
                                             "           ID_Podprodukt, " & _
                                             "           ID_SkladKarta , " & _
                                             "           Mnozstvi, " & _
                                             "           Datum,  " & _
                                             "           Cena_MJ_Skladova " & _
                                             "           ) SELECT					" & _
                                             "max(ID), 						" & _
                                             "" & iID & " as ID_Inventura, 	" & _
                                             "ID_Produkt, 					" & _
                                             "-1, 							" & _
                                             "-1, 							" & _
                                             "sum(isnull(Mnozstvi,0.00)) as Mnozstvi, 				" & _
                                             "GetDate(), 					" & _
                                             "isnull(sum(isnull(Mnozstvi,0.0) * isnull(FIFO_Cena,0.0))/NULLIF(SUM(isnull(Mnozstvi,0.0)),0),0.0)  " & _
                                             "FROM				(" & _
                           "SELECT			(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_Zapis) + radek.ROWID as ID, " & _
                           "						" & iID & " as ID_Inventura, 	" & _
                           "						SKLAD_Produkty.ID_Parent as ID_Produkt, 				" & _
                           "						SKLAD_Karty.ID_Produkt as ID_Podprodukt, 	" & _
                           "						SKLAD_KArty.ID as ID_SkladKarta, 				" & _
                           "						isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi, 				" & _
                           "						GetDate() as Datum, 				" & _
                           "						isnull(SKLAD_Karty.FIFO_Cena,0.0)  as FIFO_Cena " & _
                           "FROM 			SKLAD_Karty " & _
                           "						LEFT JOIN  " & _
                           "						SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                           "						LEFT JOIN " & _
                           "						SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                           "						LEFT JOIN " & _
                           "						(SELECT ROW_NUMBER() OVER (ORDER BY ID ASC) AS ROWID, ID from SKLAD_Karty) radek ON radek.ID =SKLAD_Karty.ID " & _
                           "					    " & strGroupCondition & " " & _
                           "WHERE 			isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                           "						SKLAD_Karty.ID_Sklad=" & CboSklad.SelectedItem.DataValue & " AND " & _
                           "						isnull(SKLAD_Karty.MJ_FIFO,0)<>0  " & _
                           "" & strCondition & " " & _
                           "						) DTBL " & _
                           "GROUP BY		ID_Produkt "
                    cmd.ExecuteNonQuery()
                End If

            End If
        Catch ex As Exception
            ' The exception is reported and not rethrown, so the save handler returns normally.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether or not a statement failed, so the command is closed on every path.
            Database.Close(cmd)
        End Try

        ' Reached on every path because the Catch above handles the exception, so the cursor
        ' always returns to normal.
        Application.DoEvents()
        Me.Cursor = Cursors.Default : MainForm.GetNew.SetCursor(Cursors.Default) : Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Picks a start position from the selected warehouse's list. Its name fills the locked text
    ''' box and is later saved as PosFrom. Nothing compares it with the end position, and a start
    ''' key above the end key makes the range filter match no position.
    ''' </summary>
    Private Sub btnGetStartPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetStartPos.Click
        ' A returned value of 0 or less leaves both the stored ID and the displayed name as they
        ' were.
        Dim iPozice As Integer = Warehouse.SkladoveKarty.Karta.GetPositionList(False, CboSklad.SelectedItem.DataValue)
        If iPozice > 0 Then
            iIDStartPosition = iPozice
            txtPoziceOd.Text = Warehouse.Locations.Location.GetPoziceNazev(iIDStartPosition)
        End If
    End Sub

    ''' <summary>
    ''' Its name is later saved as PosTo and its ID gives the upper bound of the position key range.
    ''' </summary>
    Private Sub btnGetEndPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEndPos.Click
        ' The same rule as for the start position: a result of 0 or less changes nothing.
        Dim iPozice As Integer = Warehouse.SkladoveKarty.Karta.GetPositionList(False, CboSklad.SelectedItem.DataValue)
        If iPozice > 0 Then
            iIDEndPosition = iPozice
            txtPoziceDo.Text = Warehouse.Locations.Location.GetPoziceNazev(iIDEndPosition)
        End If
    End Sub

    ''' <summary>
    ''' The reset comes first, so SetTlacitka evaluates the new warehouse with the box unticked. The
    ''' explicit call is still needed when the box was already unticked, because then no
    ''' CheckedChanged is raised and the controls would otherwise keep the previous warehouse's
    ''' state.
    ''' </summary>
    Private Sub CboSklad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSklad.ValueChanged
        ResetOmezitPozici()
        SetTlacitka()
    End Sub

End Class
