' Shows the still-open order items for a set of orders, or for one contact, in the grid Grd. The
' public Nacist stores the order IDs, the excluded item IDs, the contact ID and the all-orders
' flag in fields, then calls the private Nacist. The private Nacist reads those fields to build a
' query in nested layers, runs it on the shared connection and binds the resulting DataTable to
' Grd. Binding makes the grid raise InitializeLayout, whose handler hides the key columns and sets
' captions, formats, order and widths. The fields must be set before the private Nacist runs, and
' the public overload is the one path that guarantees this.
Option Explicit On

Imports Core
Imports System.ComponentModel
Imports System.Data

Public Class ctlSublistOrderItems

    ''' <summary>
    ''' Filters by ID_Kontakt only when iAllOrders is True. Left at -1, that filter is
    ''' ID_Kontakt=-1.
    ''' </summary>
    Private iIDOdberatel As Integer = -1
    ''' <summary>
    ''' Used only when iAllOrders is False. An empty list leaves the filter as WHERE 1 = 0 with no
    ''' OR terms, so the grid gets no rows.
    ''' </summary>
    Private iOrderIDs As New List(Of Integer)
    ''' <summary>
    ''' Must not be Nothing when the private Nacist runs. A Nothing list fails at Count, and the
    ''' exception goes to the error handler. An empty list skips the exclusion layer.
    ''' </summary>
    Private iIgnoredItemIDs As New List(Of Integer)
    Private iAllOrders As Boolean = False

    ''' <summary>
    ''' Setting this only stores the value. The grid reloads only through the public Nacist, which
    ''' overwrites this field with its own argument.
    ''' </summary>
    Public Property IDOdberatel() As Integer
        Get
            Return iIDOdberatel
        End Get
        Set(ByVal Value As Integer)
            iIDOdberatel = Value
        End Set
    End Property


    ''' <summary>
    ''' The lists are stored by reference, not copied, so later changes the caller makes to them
    ''' affect the next reload.
    ''' </summary>
    Public Sub Nacist(ByVal OrderIDs As List(Of Integer), ByVal IgnoredItemIDs As List(Of Integer), ByVal IDOdberatel As Integer, ByVal AllOrders As Boolean)
        iOrderIDs = OrderIDs
        iIgnoredItemIDs = IgnoredItemIDs
        iAllOrders = AllOrders
        iIDOdberatel = IDOdberatel
        Nacist()
    End Sub

    Private Sub Nacist()

        ' DoEvents runs on both sides of the cursor change so the wait cursor is painted before
        ' the query blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            Dim SQL As String
            ' The remaining quantity is Mnozstvi - Mnozstvi_Dodano - Mnozstvi_Zruseno, with nulls
            ' read as 0. ID_Stav is 1 when the remainder is 0. It is 2 when the remainder is above
            ' 0 and something was delivered. Otherwise it is 0. Examples: 10,4,0 gives 6 and 2;
            ' 10,0,0 gives 0; 10,7,3 gives 1; 10,12,0 gives -2 and falls to 0. Stav applies the
            ' same cases as text. ObjDod counts the OBJEDNAVKY_Polozky_Vazby rows for each item,
            ' so ObjDodav is 1 ('ANO') when at least one exists. The INNER JOIN drops items that
            ' have no SKLAD_Produkty row.
            SQL = "SELECT      OBJEDNAVKY_Polozky.ID , " & _
                  "                    OBJEDNAVKY_Polozky.ID as ID_Polozka, " & _
                  "                    OBJEDNAVKY_Polozky.ID_Objednavka, " & _
                  "                    OBJEDNAVKY_Polozky.ID_Objednavka_Dodavatele, " & _
                  "                    OBJEDNAVKY_Polozky.ID_Produkt as    ID_Podprodukt, " & _
                  "                    std_Produkty.ID as                  ID_Produkt   , " & _
                  "                    SKLAD_Produkty.ID_Dodavatel as      ID_Dodavatel , " & _
                  "                    CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END as ObjDodav , " & _
                  "                    CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 1 WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 2 ELSE 0 END as ID_Stav, " & _
                  "                    OBJEDNAVKY_Polozky.ID_MJednotka, " & _
                  "                    OBJEDNAVKY.ID_Typ, " & _
                  "                    OBJEDNAVKY.ID_Kontakt, " & _
                  "                    OBJEDNAVKY_Polozky.ID_SkladKarta , " & _
                  "                    OBJEDNAVKY_Polozky.Uzavreno, " & _
                  "                    std_Produkty.Kod_Zbozi, " & _
                  "                    Dodavatele.JeDodavatel_Zkratka as Zkratka , " & _
                  "                    std_Produkty.Nazev_Polozky, " & _
                  "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)           as Mnozstvi, " & _
                  "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)    as Mnozstvi_Dodano, " & _
                  "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)   as Mnozstvi_Zruseno, " & _
                  "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0) as Mnozstvi_Expedovat , " & _
                  "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)     as Mnozstvi_Zbyva, " & _
                  "                    std_Produkty.MJednotka_Zkratka  as MJ , " & _
                  "                    OBJEDNAVKY_Polozky.Cena_Celkem as castka, " & _
                  "                    OBJEDNAVKY_Polozky.Poznamka, " & _
                  "                    CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 'Vyřízeno' WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 'Částečně' ELSE 'Nevyřízeno' END as Stav, " & _
                  "                    CASE WHEN isnull(ObjDod.cid,0)=0 THEN 'NE' ELSE 'ANO' END as ObjDodavText" & _
                  " FROM           OBJEDNAVKY with (nolock)" & _
                  "                    INNER JOIN " & _
                  "                    OBJEDNAVKY_Polozky with (nolock)" & _
                  "                    ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka" & _
                  "                    INNER JOIN " & _
                  "                    SKLAD_Produkty with (nolock)" & _
                  "                    ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID" & _
                  "                    LEFT OUTER JOIN " & _
                  "                    std_Produkty with (nolock)" & _
                  "                    ON SKLAD_Produkty.ID_Parent = std_Produkty.ID" & _
                  "                    LEFT OUTER JOIN " & _
                  "                    std_Kontakty with (nolock)" & _
                  "                    ON OBJEDNAVKY.ID_Kontakt = std_Kontakty.ID" & _
                  "                    LEFT OUTER JOIN " & _
                  "                    std_Kontakty Dodavatele with (nolock)" & _
                  "                    ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID" & _
                  "                    LEFT OUTER JOIN " & _
                  "                    (SELECT Count(ID) as cid,ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby with (nolock) GROUP BY ID_PolozkaOdberatele) ObjDod" & _
                  "                    ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID" & _
                  " WHERE              OBJEDNAVKY.ID_Typ=" & 1


            ' With IDs {5,8} this yields WHERE 1 = 0 OR ID_Objednavka=5 OR ID_Objednavka=8. The 1
            ' = 0 seed lets every appended term start with OR.
            If iAllOrders = False Then
                SQL = "SELECT * FROM (" & SQL & ") DTBL WHERE 1 = 0 "
                For C As Integer = 0 To iOrderIDs.Count - 1
                    SQL &= " OR ID_Objednavka=" & iOrderIDs(C) & " "
                Next
            Else
                ' In this branch iOrderIDs is ignored, and every order of the contact is included.
                SQL = "SELECT * FROM (" & SQL & ") DTBL WHERE ID_Kontakt=" & iIDOdberatel
            End If

            ' With {3,7} this yields WHERE ID_Polozka != 3 AND ID_Polozka != 7. The first term has
            ' no AND so the clause stays valid. ID_Polozka duplicates ID for this filter.
            If iIgnoredItemIDs.Count > 0 Then
                SQL = "SELECT * FROM (" & SQL & ") DTBL WHERE "
                For C As Integer = 0 To iIgnoredItemIDs.Count - 1
                    If C = 0 Then
                        SQL &= " ID_Polozka != " & iIgnoredItemIDs(C) & " "
                    Else
                        SQL &= " AND ID_Polozka != " & iIgnoredItemIDs(C) & " "
                    End If
                Next
            End If
            ' Drops items whose remaining quantity is exactly zero, so settled items never reach
            ' the grid whatever the other filters say.
            SQL = "SELECT * from (" & SQL & ") DTBLORDER WHERE ID_Stav !=1 "

            ' Highest item ID comes first. Each wrapping layer needs a derived-table alias, and
            ' reusing DTBLORDER works because each alias is scoped to its own nesting level.
            SQL = "SELECT * from (" & SQL & ") DTBLORDER ORDER BY ID Desc "
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQL, NETCore.Database.Connection)
            Dim TBL As New DataTable
            ' Load reads every row from the reader into the table before the connection is closed
            ' on the next lines.
            TBL.Load(cmd.ExecuteReader)
            ' Binding makes the grid raise InitializeLayout, which applies the column setup in
            ' Grd_InitializeLayout.
            Grd.DataSource = TBL
            NETCore.Database.Close(cmd)

        Catch ex As Exception
            ' Any failure in building or running the query ends up here. Because it fails before
            ' the DataSource assignment, the grid keeps its previous data.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' This sits after the Try block, so the cursors are restored whether the load succeeded or
        ' failed.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The hidden-column indexes and the named columns both depend on the SELECT in Nacist.
    ''' Renaming an alias there breaks the lookup by name, and reordering the select list changes
    ''' which columns the indexes hide.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            'hlavicka
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            ' Two header lines leave room for the captions below, which are joined with CR LF.
            e.Layout.Bands(0).ColHeaderLines = 2

            ' In the select order, indexes 0 to 13 are ID through Uzavreno, so every column before
            ' Kod_Zbozi is hidden. The SELECT * wrappers keep that order.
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
            Grd.DisplayLayout.Bands(0).Columns(12).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(13).Hidden = True
            ' Poznamka is hidden as a cell but still appears as the row preview set up at the end
            ' of this method.
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

            ' Each caption pair is joined with CR LF into a two-line header. The numbers are keys
            ' into Translator.
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(335) & Chr(13) & Chr(10) & Translator.LocalizedString(336)
            e.Layout.Bands(0).Columns("Zkratka").Header.Caption = Translator.LocalizedString(337)
            e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(338) & Chr(13) & Chr(10) & Translator.LocalizedString(339)
            e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(340) & Chr(13) & Chr(10) & Translator.LocalizedString(341)
            e.Layout.Bands(0).Columns("Mnozstvi_Dodano").Header.Caption = Translator.LocalizedString(342) & Chr(13) & Chr(10) & Translator.LocalizedString(343)
            e.Layout.Bands(0).Columns("Mnozstvi_Zruseno").Header.Caption = Translator.LocalizedString(344) & Chr(13) & Chr(10) & Translator.LocalizedString(345)
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Header.Caption = Translator.LocalizedString(346) & Chr(13) & Chr(10) & Translator.LocalizedString(347)
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Header.Caption = Translator.LocalizedString(274) & Chr(13) & Chr(10) & Translator.LocalizedString(275)

            e.Layout.Bands(0).Columns("MJ").Header.Caption = Translator.LocalizedString(348)
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(349)

            e.Layout.Bands(0).Columns("Stav").Header.Caption = Translator.LocalizedString(350) & Chr(13) & Chr(10) & Translator.LocalizedString(351)
            e.Layout.Bands(0).Columns("ObjDodavText").Header.Caption = Translator.LocalizedString(352) & Chr(13) & Chr(10) & Translator.LocalizedString(353)
            e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(354) & Chr(13) & Chr(10) & Translator.LocalizedString(355)
            ' Gives the amount two decimal places.
            e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"

            'Grid header Formaty

            e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
            e.Layout.Bands(0).Columns("Zkratka").Format = ""
            e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
            ' "#0.00" always shows at least one integer digit and two decimals, so 3 displays as
            ' 3.00 with the current culture's decimal separator.
            e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
            e.Layout.Bands(0).Columns("Mnozstvi_Dodano").Format = "#0.00"
            e.Layout.Bands(0).Columns("Mnozstvi_Zruseno").Format = "#0.00"
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Format = "#0.00"
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Format = "#0.00"
            e.Layout.Bands(0).Columns("MJ").Format = ""

            e.Layout.Bands(0).Columns("Poznamka").Format = ""
            e.Layout.Bands(0).Columns("Stav").Format = ""
            e.Layout.Bands(0).Columns("ObjDodavText").Format = ""
            'grid alignment
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mnozstvi_Dodano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mnozstvi_Zruseno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("ObjDodavText").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            'grid Column order
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("Zkratka").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 6
            e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 7
            e.Layout.Bands(0).Columns("Mnozstvi_Dodano").Header.VisiblePosition = 8
            e.Layout.Bands(0).Columns("Mnozstvi_Zruseno").Header.VisiblePosition = 9
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Header.VisiblePosition = 10
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Header.VisiblePosition = 11
            e.Layout.Bands(0).Columns("MJ").Header.VisiblePosition = 12
            e.Layout.Bands(0).Columns("Castka").Header.VisiblePosition = 13
            e.Layout.Bands(0).Columns("Stav").Header.VisiblePosition = 14
            e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 15

            e.Layout.Bands(0).Columns("ObjDodavText").Header.VisiblePosition = 16
            'grid width
            e.Layout.Bands(0).Columns("MJ").Width = 35
            e.Layout.Bands(0).Columns("Zkratka").Width = 45
            e.Layout.Bands(0).Columns("ObjDodavText").Width = 70

            ' Bold Arial makes the item code and the remaining quantity stand out from the other
            ' cells.
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Zbyva").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Zbyva").CellAppearance.FontData.Name = "Arial"

            ' The preview shows the Poznamka text under each row, cut to one line, in steel blue
            ' on white.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
        Catch
            ' A failure here shows a translated message box with Err.Description. The layout steps
            ' after the failing line are skipped, and the grid keeps whatever was applied before
            ' it.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        Finally
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch
        Finally
        End Try

    End Sub


End Class
