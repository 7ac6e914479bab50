' Shows the lines of one stock transfer in a grid, lets the user add, edit and delete them, and
' posts their stock movements as issue and receipt documents. The public Nacist stores the
' transfer's context, and every later query and button rule reads it; the private Nacist reloads
' the grid and refreshes the toolbar. Stock is moved either by OnePhaseMove or by TwoPhaseMove in
' the order Output, Input, Correction. Both raise a cancellable OnStock first, write through
' Prikaz, Doklad and Pohyb inside one transaction, then reload. Each line's progress is kept in
' its ID_Vydejka, ID_Prijemka and Mnozstvi_Prijem columns.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI

''' <summary>
''' Transfer item grid panel; its grid and toolbars are built by InitializeComponent. It lists the
''' lines of one transfer (DOKLADY_Prevody_Polozky), adds, edits and deletes them through Polozka
''' and moves their stock: the issue (výdejka) takes the quantity off the source cards, the receipt
''' (příjemka) puts what arrived on the target cards (ID_Typ 4 on both documents: převod).
''' </summary>
Public Class Synaptic_Prevod_Polozky

    ''' <summary>
    ''' The phases depend on each other in order: Prijem picks only lines that already have
    ''' ID_Vydejka, and Korekce picks only lines that already have ID_Prijemka.
    ''' </summary>
    Public Enum MovePhases
        Output
        Input
        Correction
    End Enum

    ''' <summary>Raised after the lines changed, with their count.</summary>
    Public Event OnEdit(ByVal Items As Integer)
    ''' <summary>Raised before a stock move; Cancel stops it.</summary>
    Public Event OnStock(ByRef Cancel As Boolean)
    ''' <summary>Raised after a stock move with the transfer's issue and receipt.</summary>
    Public Event OnStockFinished(ByVal IDVydejka As Integer, ByVal IDPrijemka As Integer)

    ''' <summary>
    ''' Written as ID_Typ into every document that Doklad creates, both issues and receipts.
    ''' </summary>
    Const DokladPrevod As Integer = 4

    ''' <summary>
    ''' Transfer context set by the public Nacist. iIDVydejka below 1 means nothing has been issued
    ''' yet, which keeps Add and Delete enabled.
    ''' </summary>
    Dim iIDPrevod As Integer = -1
    Dim iIDSkladZdroj As Integer = -1
    Dim iIDSkladCil As Integer = -1
    Dim iIDDruhPrijmu As Integer = -1
    Dim iIDDruhVydeje As Integer = -1
    Dim iIDPrijemka As Integer = -1
    Dim iIDVydejka As Integer = -1

    ''' <summary>
    ''' Must be called before any other member, since the grid query and every stock step filter by
    ''' iIDPrevod. IDPrijemka and IDVydejka are the transfer's existing documents, with values below
    ''' 1 meaning none yet.
    ''' </summary>
    Public Sub Nacist(ByVal IDPrevod As Integer, ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer, ByVal IDDruhPrijmu As Integer, ByVal IDDruhVydeje As Integer, ByVal IDPrijemka As Integer, ByVal IDVydejka As Integer)
        iIDPrevod = IDPrevod
        iIDSkladZdroj = IDSkladZdroj
        iIDSkladCil = IDSkladCil
        iIDDruhPrijmu = IDDruhPrijmu
        iIDDruhVydeje = IDDruhVydeje
        iIDPrijemka = IDPrijemka
        iIDVydejka = IDVydejka
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            ' LEFT JOINs keep a line visible even when its product, card or warehouse row is
            ' missing. Vydano and Prijato show 'Ano' once the line has a document, and Edit reads
            ' Vydano. Mnozstvi_Rozdil is received minus ordered, but only after receipt: ordered
            ' 10, received 8 gives -2, and 0 before receipt. iIDPrevod is an Integer, so only
            ' digits are concatenated.
            Grd.LoadData("SELECT P.ID, ProduktZdroj.Kod_Zbozi as Kod_Zbozi_Zdroj, ProduktZdroj.Nazev_Polozky as Nazev_Zdroj, DodavatelZdroj.JeDodavatel_Zkratka as Zkratka_Zdroj, " &
                         "SkladZdroj.Number + '-' + SkladZdroj.Name as Sklad_Zdroj, ProduktCil.Kod_Zbozi as Kod_Zbozi_Cil, ProduktCil.Nazev_Polozky as Nazev_Cil, DodavatelCil.JeDodavatel_Zkratka as Zkratka_Cil, " &
                         "SkladCil.Number + '-' + SkladCil.Name as SkladCil, P.Mnozstvi, a_Ciselnik.Val_3 as MJednotka, P.Cena_MJ, P.Cena_Celkem, " &
                         "CASE WHEN isnull(P.ID_Vydejka,0)>0 THEN 'Ano' ELSE '' END as Vydano, CASE WHEN isnull(P.ID_Prijemka,0)>0 THEN 'Ano' ELSE '' END as Prijato, " &
                         "P.Mnozstvi_Prijem, CASE WHEN isnull(P.ID_Prijemka,0)>0 THEN isnull(P.Mnozstvi_Prijem,0) - P.Mnozstvi ELSE 0 END as Mnozstvi_Rozdil " &
                         "FROM DOKLADY_Prevody_Polozky P " &
                         "LEFT OUTER JOIN std_Produkty as ProduktZdroj ON P.Z_ID_Produkt=ProduktZdroj.ID " &
                         "LEFT OUTER JOIN std_Produkty as ProduktCil ON P.C_ID_Produkt=ProduktCil.ID " &
                         "LEFT OUTER JOIN SKLAD_Produkty as PodproduktZdroj ON P.Z_ID_Podprodukt=PodproduktZdroj.ID " &
                         "LEFT OUTER JOIN SKLAD_Produkty as PodproduktCil ON P.C_ID_Podprodukt=PodproduktCil.ID " &
                         "LEFT OUTER JOIN SYSTEM_Kontakty as DodavatelZdroj ON PodproduktZdroj.ID_Dodavatel=DodavatelZdroj.ID " &
                         "LEFT OUTER JOIN SYSTEM_Kontakty as DodavatelCil ON PodproduktCil.ID_Dodavatel=DodavatelCil.ID " &
                         "LEFT OUTER JOIN PROVOZOVNY_CIS_Sklady as SkladZdroj ON P.Z_ID_Sklad=SkladZdroj.ID " &
                         "LEFT OUTER JOIN PROVOZOVNY_CIS_Sklady as SkladCil ON P.C_ID_Sklad=SkladCil.ID " &
                         "LEFT OUTER JOIN a_Ciselnik ON P.ID_MJednotka=a_Ciselnik.ID " &
                         "WHERE P.ID_Prevod=" & iIDPrevod & " ORDER BY P.ID")
        Catch ex As Exception
            ' After an error the toolbar is still refreshed by SetTlacitka below.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        SetTlacitka()
    End Sub

    ''' <summary>True while a received line differs from what was issued.</summary>
    Public ReadOnly Property HasErros As Boolean
        Get
            ' Scans the loaded grid rows, so the result reflects the last Nacist, not the
            ' database. Val of an empty cell is 0, so a null difference counts as no error.
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Rows
                If Val(r.Cells("Mnozstvi_Rozdil").Value & "") <> 0 Then Return True
            Next
            Return False
        End Get
    End Property

    Private Sub SetTlacitka()
        Dim Vybrano As Boolean = Grd.Selected.Rows.Count > 0
        ' Lines are added only while nothing has been issued yet.
        UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = iIDVydejka < 1
        ' Edit stays enabled after issue because Edit then opens the line read-only.
        UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = Vybrano
        UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = Vybrano And iIDVydejka < 1
    End Sub

#Region "Položky"

    Private Sub Add()
        Dim Vysledek As DialogResult
        Do
            ' Each pass reserves a fresh ID, so every Retry opens a blank new line; the grid is
            ' reloaded after each pass so saved lines appear.
            Dim f As New Polozka(Database.NewID("DOKLADY_Prevody_Polozky"), iIDPrevod, True, iIDSkladZdroj, iIDSkladCil, False, "")
            Vysledek = f.ShowDialog(Me)
            Nacist()
            ' Retry saves the line and opens the next new one.
        Loop While Vysledek = DialogResult.Retry
        ' Raised once after the loop, even when the dialog was cancelled.
        RaiseEvent OnEdit(Grd.Rows.Count)
    End Sub

    Private Sub Edit()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        ' A line that has passed through the warehouse is only shown.
        Dim Hotovo As Boolean = Grd.Selected.Rows(0).Cells("Vydano").Value & "" <> ""
        ' Hotovo is passed together with the explanatory message, so an issued line opens with
        ' both.
        Dim f As New Polozka(Grd.SelectedID, iIDPrevod, False, iIDSkladZdroj, iIDSkladCil, Hotovo, If(Hotovo, "Položka již prošla skladem, nelze ji měnit.", ""))
        If f.ShowDialog(Me) = DialogResult.OK Then Nacist()
        ' Raised whether or not the dialog returned OK.
        RaiseEvent OnEdit(Grd.Rows.Count)
    End Sub

    Private Sub [Delete]()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybranou položku?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' The ID_Vydejka condition repeats the toolbar rule in the database, so an issued line is
        ' left in place and no row is affected.
        Dim cm As New SqlCommand("DELETE FROM DOKLADY_Prevody_Polozky WHERE ID=@ID AND isnull(ID_Vydejka,0)<1", Database.Connection)
        cm.Parameters.AddWithValue("@ID", Grd.SelectedID)
        cm.ExecuteNonQuery()
        Database.Close(cm)
        Nacist()
        RaiseEvent OnEdit(Grd.Rows.Count)
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Exceptions from these actions are shown as a message using Err.Description.
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : [Delete]()
                Case "Aktualizovat" : Nacist()
                Case "Export" : Exporting.DataExporter.ExportGrid(Grd)
            End Select
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
    End Sub

#End Region

#Region "Pohyby na skladě"

    ''' <summary>Issue and receipt at once.</summary>
    Public Sub OnePhaseMove()
        ' Cancel is passed ByRef so a handler can set it and stop the move before anything is
        ' written.
        Dim Cancel As Boolean = False
        RaiseEvent OnStock(Cancel)
        If Cancel Then Exit Sub
        Using cn As SqlConnection = Database.Connection
            ' Issue and receipt share one transaction. If Prijem throws, Commit is never reached
            ' and neither document is committed. Prijem gets Nothing, so it receives every issued
            ' line in full, and it sees the lines Vydej just marked because its query runs inside
            ' the same transaction.
            Dim tr As SqlTransaction = cn.BeginTransaction
            iIDVydejka = Vydej(cn, tr)
            iIDPrijemka = Prijem(cn, tr, Nothing)
            tr.Commit()
        End Using
        Nacist()
        RaiseEvent OnStockFinished(iIDVydejka, iIDPrijemka)
    End Sub

    ''' <summary>
    ''' Output issues every line; Input receives what frmConfirmPhaseTwo confirms (checked lines,
    ''' with the quantity that arrived); Correction books the lines' missing quantity back on the
    ''' source warehouse or on the warehouse chosen in frmErrCorrection.
    ''' </summary>
    Public Sub TwoPhaseMove(ByVal Phase As MovePhases)
        Dim Cancel As Boolean = False
        RaiseEvent OnStock(Cancel)
        If Cancel Then Exit Sub
        Select Case Phase
            ' Issues only lines not yet issued; iIDPrijemka keeps its current value.
            Case MovePhases.Output
                Using cn As SqlConnection = Database.Connection
                    Dim tr As SqlTransaction = cn.BeginTransaction
                    iIDVydejka = Vydej(cn, tr)
                    tr.Commit()
                End Using
            Case MovePhases.Input
                Dim f As New frmConfirmPhaseTwo(iIDPrevod)
                If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                ' Maps each checked item's Key (the line ID) to the quantity in its Prijem
                ' subitem. Unchecked lines are left out, so Prijem skips them and they stay
                ' pending for a later Input.
                Dim Prijato As New Dictionary(Of Integer, Double)
                For Each itm As Infragistics.Win.UltraWinListView.UltraListViewItem In f.lstCarModels.Items
                    If itm.CheckState = CheckState.Checked Then Prijato(CInt(itm.Key)) = Database.cSysnum(itm.SubItems("Prijem").Value & "")
                Next
                Using cn As SqlConnection = Database.Connection
                    Dim tr As SqlTransaction = cn.BeginTransaction
                    iIDPrijemka = Prijem(cn, tr, Prijato)
                    tr.Commit()
                End Using
            Case MovePhases.Correction
                Dim f As New frmErrCorrection
                If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                ' With OptPrevest checked the difference goes to the warehouse picked in the
                ' combo; otherwise it goes back to the source warehouse.
                Dim IDSklad As Integer = If(f.OptPrevest.Checked, CInt(f.cboSklad.SelectedItem.DataValue), iIDSkladZdroj)
                Using cn As SqlConnection = Database.Connection
                    Dim tr As SqlTransaction = cn.BeginTransaction
                    Korekce(cn, tr, IDSklad)
                    tr.Commit()
                End Using
        End Select
        ' Reached only when the chosen phase completed; dialog cancels exit above without raising
        ' OnStockFinished.
        Nacist()
        RaiseEvent OnStockFinished(iIDVydejka, iIDPrijemka)
    End Sub

    Private Function Prikaz(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal SQL As String, ByVal ParamArray Hodnoty() As Object) As SqlCommand
        Dim cm As New SqlCommand(SQL, cn, tr)
        For i As Integer = 0 To Hodnoty.Length - 1
            cm.Parameters.AddWithValue("@p" & i, Hodnoty(i))
        Next
        Return cm
    End Function

    ''' <summary>A new transfer document (issue or receipt) of the warehouse; returns its ID.</summary>
    Private Function Doklad(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal IDSklad As Integer, ByVal JeVydej As Boolean) As Integer
        ' Both issues and receipts go into DOKLADY_Prijemky with server date and Je_Interni 1.
        ' JeVydej chooses the kind column and value: an issue stores iIDDruhVydeje in
        ' ID_DruhVydeje, a receipt stores iIDDruhPrijmu in ID_DruhPrijmu. The new identity comes
        ' back from SCOPE_IDENTITY and is converted by CInt.
        Return CInt(Prikaz(cn, tr, "INSERT INTO DOKLADY_Prijemky (ID_Typ, Datum, Je_Interni, ID_Sklad, " & If(JeVydej, "ID_DruhVydeje", "ID_DruhPrijmu") & ", ID_Prevod, ID_Uzivatel) VALUES (@p0, GETDATE(), 1, @p1, @p2, @p3, @p4); SELECT SCOPE_IDENTITY()",
                                DokladPrevod, IDSklad, If(JeVydej, iIDDruhVydeje, iIDDruhPrijmu), iIDPrevod, Core.CurrentConnection.mdCurrent.User.ID).ExecuteScalar())
    End Function

    ''' <summary>
    ''' One document line, posted (PrijmutoNaSklad 1), and the card's stock: the issue takes Mnozstvi off, the receipt adds it
    ''' at CenaMJ into the card's prices as Core's receipts do (Prijemka.CenyPoPrijmu).
    ''' </summary>
    Private Sub Pohyb(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal IDDoklad As Integer, ByVal IDKarta As Integer, ByVal IDPodprodukt As Integer, ByVal Mnozstvi As Double, ByVal CenaMJ As Double, ByVal JeVydej As Boolean)
        ' The quantity goes into Mnozstvi_Vydej or Mnozstvi_Prijem, with 0 in the other. @p6 fills
        ' both unit price columns, and the total is CenaMJ times Mnozstvi, for example 3 × 12.5 =
        ' 37.5.
        Prikaz(cn, tr, "INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Typ, ID_Produkt, ID_SkladKarta, Mnozstvi_Vydej, Mnozstvi_Prijem, Cena_MJ_Nakupni, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, PrijmutoNaSklad) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p6, @p7, 1)",
               IDDoklad, CInt(Warehouse.enumDODLAD_POLOZKY_Types.NormalItem), IDPodprodukt, IDKarta, If(JeVydej, Mnozstvi, 0), If(JeVydej, 0, Mnozstvi), CenaMJ, CenaMJ * Mnozstvi).ExecuteNonQuery()
        If JeVydej Then
            ' An issue lowers MJ_FIFO and raises MJ_Vydej by the same amount; isnull treats empty
            ' counters as 0.
            Prikaz(cn, tr, "UPDATE SKLAD_Karty SET MJ_FIFO=isnull(MJ_FIFO,0)-@p0, MJ_Vydej=isnull(MJ_Vydej,0)+@p0 WHERE ID=@p1", Mnozstvi, IDKarta).ExecuteNonQuery()
        Else
            Dim cm = Prikaz(cn, tr, "UPDATE SKLAD_Karty SET " & Warehouse.Prijemka.CenyPoPrijmu & ", MJ_FIFO=isnull(MJ_FIFO,0)+@p0, MJ_Prijem=isnull(MJ_Prijem,0)+@p0 WHERE ID=@p1", Mnozstvi, IDKarta)
            ' Prikaz only creates @p0 and @p1, so @Prijem and @Cena are added by name for the
            ' spliced CenyPoPrijmu fragment before execution.
            cm.Parameters.AddWithValue("@Prijem", Mnozstvi)
            cm.Parameters.AddWithValue("@Cena", CenaMJ)
            cm.ExecuteNonQuery()
        End If
    End Sub

    Private Function Polozky(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal Podminka As String) As DataTable
        Dim t As New DataTable
        ' Podminka is spliced as SQL text, and callers pass fixed conditions. The read runs inside
        ' tr, so it sees updates made earlier in the same transaction.
        Using da As New SqlDataAdapter(Prikaz(cn, tr, "SELECT * FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@p0 AND " & Podminka & " ORDER BY ID", iIDPrevod))
            da.Fill(t)
        End Using
        Return t
    End Function

    Private Function Vydej(ByVal cn As SqlConnection, ByVal tr As SqlTransaction) As Integer
        Dim IDDoklad As Integer = Doklad(cn, tr, iIDSkladZdroj, True)
        ' Only lines without an issue are taken. The absolute quantity is used, so a negative
        ' Mnozstvi still removes stock. Setting ID_Vydejka stops a second run from issuing the
        ' line again.
        For Each r As DataRow In Polozky(cn, tr, "isnull(ID_Vydejka,0)<1").Rows
            Pohyb(cn, tr, IDDoklad, CInt(r("Z_ID_SkladKarta")), CInt(r("Z_ID_Podprodukt")), Math.Abs(Database.cSysnum(r("Mnozstvi") & "")), Database.cSysnum(r("Cena_MJ") & ""), True)
            Prikaz(cn, tr, "UPDATE DOKLADY_Prevody_Polozky SET ID_Vydejka=@p0, Valid=1 WHERE ID=@p1", IDDoklad, r("ID")).ExecuteNonQuery()
        Next
        ' Links the issue to the transfer header.
        Prikaz(cn, tr, "UPDATE DOKLADY_Prevody SET ID_Vydejka=@p0 WHERE ID=@p1", IDDoklad, iIDPrevod).ExecuteNonQuery()
        Return IDDoklad
    End Function

    ''' <summary>Receives the issued lines; Prijato (line ID, quantity) limits them, Nothing takes all in full.</summary>
    Private Function Prijem(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal Prijato As Dictionary(Of Integer, Double)) As Integer
        Dim IDDoklad As Integer = Doklad(cn, tr, iIDSkladCil, False)
        For Each r As DataRow In Polozky(cn, tr, "isnull(ID_Vydejka,0)>0 AND isnull(ID_Prijemka,0)<1").Rows
            ' Defaults to the absolute ordered quantity. With Prijato, lines missing from it stay
            ' pending, and a confirmed value replaces the ordered one: ordered 10, confirmed 8
            ' receives 8, stores Mnozstvi_Prijem 8, and the grid shows -2.
            Dim Mnozstvi As Double = Math.Abs(Database.cSysnum(r("Mnozstvi") & ""))
            If Prijato IsNot Nothing Then
                If Not Prijato.ContainsKey(CInt(r("ID"))) Then Continue For
                Mnozstvi = Prijato(CInt(r("ID")))
            End If
            Dim IDKarta As Integer = Val(r("C_ID_SkladKarta") & "")
            ' Val turns an empty C_ID_SkladKarta into 0; the card from Karta.GetID for the target
            ' subproduct and warehouse is then stored on the line below.
            If IDKarta < 1 Then IDKarta = Warehouse.SkladoveKarty.Karta.GetID(CInt(r("C_ID_Podprodukt")), iIDSkladCil, True)
            ' A zero quantity posts no movement, but the line is still marked received with
            ' Mnozstvi_Prijem 0, so Korekce later picks up the full difference.
            If Mnozstvi > 0 Then Pohyb(cn, tr, IDDoklad, IDKarta, CInt(r("C_ID_Podprodukt")), Mnozstvi, Database.cSysnum(r("Cena_MJ") & ""), False)
            Prikaz(cn, tr, "UPDATE DOKLADY_Prevody_Polozky SET ID_Prijemka=@p0, C_ID_SkladKarta=@p1, Mnozstvi_Prijem=@p2 WHERE ID=@p3", IDDoklad, IDKarta, Mnozstvi, r("ID")).ExecuteNonQuery()
        Next
        Prikaz(cn, tr, "UPDATE DOKLADY_Prevody SET ID_Prijemka=@p0 WHERE ID=@p1", IDDoklad, iIDPrevod).ExecuteNonQuery()
        Return IDDoklad
    End Function

    ''' <summary>Receives the quantity that did not arrive on the given warehouse and closes the difference.</summary>
    Private Sub Korekce(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal IDSklad As Integer)
        Dim IDDoklad As Integer = Doklad(cn, tr, IDSklad, False)
        ' Takes received lines whose received quantity differs from the ordered one. Rozdil is the
        ' absolute ordered quantity minus received: 10 − 8 = 2 is booked as a receipt on IDSklad.
        For Each r As DataRow In Polozky(cn, tr, "isnull(ID_Prijemka,0)>0 AND isnull(Mnozstvi_Prijem,0)<>Mnozstvi").Rows
            Dim Rozdil As Double = Math.Abs(Database.cSysnum(r("Mnozstvi") & "")) - Database.cSysnum(r("Mnozstvi_Prijem") & "")
            ' The card belongs to the source subproduct when correcting onto the source warehouse,
            ' and to the target subproduct otherwise.
            Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(CInt(If(IDSklad = iIDSkladZdroj, r("Z_ID_Podprodukt"), r("C_ID_Podprodukt"))), IDSklad, True)
            Pohyb(cn, tr, IDDoklad, IDKarta, CInt(r("C_ID_Podprodukt")), Rozdil, Database.cSysnum(r("Cena_MJ") & ""), False)
            ' Setting Mnozstvi_Prijem to Mnozstvi zeroes Mnozstvi_Rozdil, which clears HasErros
            ' and keeps the line out of any further correction.
            Prikaz(cn, tr, "UPDATE DOKLADY_Prevody_Polozky SET Mnozstvi_Prijem=Mnozstvi WHERE ID=@p0", r("ID")).ExecuteNonQuery()
        Next
    End Sub

#End Region

End Class
