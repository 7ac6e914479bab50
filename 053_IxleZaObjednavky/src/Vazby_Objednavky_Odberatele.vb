' A user control that lists the links between one supplier order item and customer order items,
' and lets the user add, edit or delete those links or open the linked customer order. The public
' Nacist overload stores the four IDs, then the private Nacist queries the links of that item into
' Grd and refreshes the toolbar through Set_Tlacitka. Toolbar clicks and grid double-clicks go to
' Add, Edit and Delete. After each change these call Polozka.UpdateCustomerOrders for the item,
' reload the grid and raise OdEdit. iReadOnly blocks all three changes, and grid selection, key
' and mouse events keep the toolbar buttons in step with the selection.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient

Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Produkty
Imports Core.NETCore.Objednavky.Dodavatele
Imports Core.NETCore.Exporting
Public Class Vazby_Objednavky_Odberatele

    ''' <summary>
    ''' True = zablokuje možnost editace prvků v gridu
    ''' </summary>
    ''' <remarks></remarks>
    Public iReadOnly As Boolean = False

#Region "Promenne"

    ''' <summary>
    ''' Each ID stays -1 until the public Nacist overload sets it, and the query and the AddVazba
    ''' dialog receive whatever value is held at that moment.
    ''' </summary>
    Dim iIDObjednavkaDodavatele As Integer = -1
    Dim iIDPolozkaObjednavkyDodavatele As Integer = -1
    Dim iIDDodavatel As Integer = -1
    Dim iIDProdukt As Integer = -1

    ''' <summary>
    ''' Set from outside the control and only forwarded to the AddVazba dialog constructor in Add
    ''' and Edit.
    ''' </summary>
    Public iIDPripad As Integer = -1
#End Region

#Region "Formular - Grafika a chovani"

    ''' <summary>
    ''' Konstruktor DX
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Inicializace
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The fields must be filled before loading, because the query filters on
    ''' iIDPolozkaObjednavkyDodavatele and takes its unit text from iIDProdukt.
    ''' </summary>
    Public Sub Nacist(ByVal IDObjednavkaDodavatele As Integer, IDPolozkaObjednavkyDodavatele As Integer, ByVal IDDodavatel As Integer, ByVal IDProdukt As Integer)

        ' Naplneni promennych
        Me.iIDObjednavkaDodavatele = IDObjednavkaDodavatele
        Me.iIDPolozkaObjednavkyDodavatele = IDPolozkaObjednavkyDodavatele
        Me.iIDDodavatel = IDDodavatel
        Me.iIDProdukt = IDProdukt

        ' Nacteni dat do formulare
        Nacist()

    End Sub

#End Region

#Region "Metody: Nacteni dat"

    ''' <summary>
    ''' Raised after links change: on an OK dialog in Add or Edit, and after Delete. It always comes
    ''' after Polozka.UpdateCustomerOrders has run for the item.
    ''' </summary>
    Public Event OdEdit()

    ''' <summary>
    ''' Nacteni dat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()

        ' AKtualizace
        Application.DoEvents()
        ' The wait cursor is set both on this control and on the main form, and DoEvents lets them
        ' repaint before the query runs. The reset after the Try block runs on success and on
        ' error alike, because the Catch does not rethrow.
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' Left joins keep a link row even when its customer item, order or company is missing;
            ' those columns then come back null. MJednotky is one literal that is the same on
            ' every row: the product's translated base unit, with each apostrophe doubled so the
            ' text stays a valid SQL string literal.
            Dim Qry As String = "SELECT " & _
            "      OBJEDNAVKY_Polozky_Vazby.ID, " & _
            "      OBJEDNAVKY_Polozky_Vazby.ID_Polozka, " & _
            "       OBJEDNAVKY.ID as ID_Objednavka , " & _
            "      OBJEDNAVKY_Polozky_Vazby.Mnozstvi , " & _
            "       OBJEDNAVKY.Datum,  " & _
            "        OBJEDNAVKY.Cislo_Objednavky as Cislo , " & _
            "       OBJEDNAVKY.Poznamka , " & _
            "      std_NazevFirmy.Nazev_Firmy as Odberatel, " & _
            "       '" & Replace(Translator.Ctext(Ciselnik.GetItem(Skupina.MernaJednotka_Zakladni(Me.iIDProdukt), 1)), "'", "''") & "' as MJednotky " & _
            "FROM " & _
            "      OBJEDNAVKY_Polozky_Vazby with (nolock) " & _
            "           LEFT OUTER JOIN " & _
            "           OBJEDNAVKY_Polozky with (nolock) " & _
            "           ON  OBJEDNAVKY_Polozky_Vazby.ID_PolozkaOdberatele=OBJEDNAVKY_Polozky.ID " & _
            "           LEFT OUTER JOIN " & _
            "           OBJEDNAVKY with (nolock) " & _
            "           ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID " & _
            "           LEFT OUTER JOIN " & _
            "           std_NazevFirmy  with (nolock) " & _
            "           ON OBJEDNAVKY.ID_Kontakt=std_NazevFirmy.ID" & _
            " WHERE " & _
            "      OBJEDNAVKY_Polozky_Vazby.ID_Polozka=" & Me.iIDPolozkaObjednavkyDodavatele

            ' Nacteni dat
            Grd.LoadData(Qry, True)

            ' Nastav tlacitka
            Set_Tlacitka()

        Catch eX As Exception
            ' Error - connection
            Core.NETCore.UI.ErrorHandler.HandleErr(eX, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        ' Aktualizace
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

#End Region


#Region "Grid - grafika a chovani"


    ''' <summary>
    ''' Grafika gridu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Columns 0, 1 and 2 are hidden by position and match ID, ID_Polozka and ID_Objednavka in
        ' the SELECT order, so reordering the query would hide different columns. Errors here go
        ' to a message box instead of the error handler.
        Try


            ' Grafika
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 1

            ' Schovat sloupec
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True

            ' Schovat sloupec
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            ' Popisky sloupcu
            e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(183)
            e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(184)
            e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(185)
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(186)
            e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(187)
            e.Layout.Bands(0).Columns("MJednotky").Header.Caption = Translator.LocalizedString(188)


            ' Zarovnani
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Format
            e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
            ' With the format above, a quantity of 2.5 shows as 2.50 and 0 as 0.00. Dates show as
            ' day.month.year with a two-digit day and month.
            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Cislo").Format = ""
            e.Layout.Bands(0).Columns("Poznamka").Format = ""
            e.Layout.Bands(0).Columns("Odberatel").Format = ""


            ' Poradi sloupcu
            e.Layout.Bands(0).Columns("Cislo").Header.VisiblePosition = 1

            ' The visible order becomes Cislo, Odberatel, Datum, Mnozstvi, MJednotky. Poznamka
            ' gets position 20, which puts it after all of them, although it is hidden.
            e.Layout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("MJednotky").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 20


            ' Sirka sloupcu
            e.Layout.Bands(0).Columns("Cislo").Width = 80
            e.Layout.Bands(0).Columns("Odberatel").Width = 250
            e.Layout.Bands(0).Columns("Datum").Width = 80
            e.Layout.Bands(0).Columns("Mnozstvi").Width = 50
            e.Layout.Bands(0).Columns("Poznamka").Width = 0
            e.Layout.Bands(0).Columns("MJednotky").Width = 50


            ' Bold
            e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Preview text
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            ' Poznamka is hidden as a column but still appears as preview text under each row, up
            ' to four lines, in crimson on white.
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

        Catch ex As Exception

            ' Chyba
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try
    End Sub

    ''' <summary>
    ''' Nastavení tlacítek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Tlacitka()

        ' Kontrola
        Select Case Grd.Selected.Rows.Count

            ' With nothing selected, every tool that needs a selected row is disabled.
            Case 0 ' Zadne selectovane

                UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False

            Case 1 ' Jeden selectovany


                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True

                ' Appending "" turns a null ID_Objednavka into an empty string, and Val gives 0
                ' for it. For example, a link whose customer item has no order yields null, then
                ' "", then 0, so mnDoklad stays disabled. It is enabled only for a positive order
                ' ID.
                If Val(Grd.Selected.Rows(0).Cells("ID_Objednavka").Value & "") > 0 Then

                    ' Nastaveni zpusobu editace
                    UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = True

                Else

                    ' Nastaveni zpusobu editace
                    UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = False


                End If

            ' Editing and opening an order need a single row, while Delete handles every selected
            ' row.
            Case Else ' Více selectů

                UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = False


                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True

        End Select

    End Sub

#End Region

#Region "Grid - Obsluha tlacitek"

    ''' <summary>
    ''' Pridani vazby
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Add()

        ' Kontrola
        If iReadOnly Then
            ' A new ID for the link table is taken before the dialog opens and passed with True;
            ' Edit passes the selected row's ID with False. On OK, customer orders are updated,
            ' the grid is reloaded, and then OdEdit fires. On Cancel nothing is updated, and the
            ' dialog is disposed in both cases.
            Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro editaci.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        ' Vyvoalni okna
        Dim frmZbozi As AddVazba = New AddVazba(Database.NewID("OBJEDNAVKY_Polozky_Vazby"), iIDPolozkaObjednavkyDodavatele, iIDObjednavkaDodavatele, iIDProdukt, iIDDodavatel, iIDPripad, True)

        ' Zpracovani vysledku
        If frmZbozi.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Call Polozka.UpdateCustomerOrders(iIDPolozkaObjednavkyDodavatele)

            ' Nacteni dat
            Nacist()

            RaiseEvent OdEdit()

        End If

        ' Uvolneni pameti
        If Not frmZbozi Is Nothing Then : frmZbozi.Dispose() : frmZbozi = Nothing : End If

    End Sub


    ''' <summary>
    ''' Editace
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Edit()

        ' Kontrola
        If iReadOnly Then
            ' Reads the first selected row. The Edit tool is enabled only with exactly one row
            ' selected, and the double-click handler checks the same before calling.
            Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro editaci.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        ' Vyvoalni okna
        Dim frmZbozi As AddVazba = New AddVazba(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDPolozkaObjednavkyDodavatele, iIDObjednavkaDodavatele, iIDProdukt, iIDDodavatel, iIDPripad, False)

        ' Zpracovani vysledku
        If frmZbozi.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Call Polozka.UpdateCustomerOrders(iIDPolozkaObjednavkyDodavatele)

            ' Nacteni dat
            Nacist()
            RaiseEvent OdEdit()

        End If

        ' Uvolneni pameti
        If Not frmZbozi Is Nothing Then : frmZbozi.Dispose() : frmZbozi = Nothing : End If

    End Sub

    ''' <summary>
    ''' Odstranění vazby
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Delete()

        ' Kontrola
        If iReadOnly Then
            Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro editaci.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' Kontrola
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' Odstraneni vazby 
        Dim Cmd As SqlCommand

        ' One parameterized DELETE runs per selected row, and each command is closed through
        ' Database.Close. If a delete throws, the loop stops, the remaining rows stay,
        ' UpdateCustomerOrders is skipped, and the exception reaches the ToolClick handler.
        For Index As Integer = 0 To Grd.Selected.Rows.Count - 1

            ' delete dat
            Cmd = New SqlCommand("DELETE OBJEDNAVKY_Polozky_Vazby WHERE ID=@ID", Database.Connection)
            Cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(Index).Cells("ID").Value)
            Cmd.ExecuteNonQuery()
            Database.Close(Cmd)
        Next

        Call Polozka.UpdateCustomerOrders(iIDPolozkaObjednavkyDodavatele)

        ' Here OdEdit fires before the grid reloads, whereas Add and Edit reload first.
        RaiseEvent OdEdit()
        ' Nacteni dat
        Nacist()
    End Sub

    ''' <summary>
    ''' Toolbar manager
    ''' </summary>
    ''' <param name="sender">Polozka menu</param>
    ''' <param name="e">Objekt, ktery vyvolal udalost</param>
    ''' <remarks></remarks>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Exceptions from any tool, including delete and open order, are reported here through the
        ' error handler.
        Try

            ' Keys not listed are ignored. Every call runs inside this Try, so exceptions from any
            ' tool reach the error handler.
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                Case "Export" : DataExporter.ExportGrid(Grd)
                Case "mnRefresh"
                    Call Nacist()
                Case "mnDoklad"
                    ' Opens the customer order of the first selected row. The tool is enabled only
                    ' when exactly one row with a positive order ID is selected.
                    Call Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Objednavka").Value))
            End Select

        Catch ex As Exception
            ' Chyba
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' The element last under the pointer decides the action: a row or anything inside one passes,
    ''' while headers or empty space return without editing. Row serves only for that check.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        Dim Sender2 As UltraGrid = sender

        ' Kliknuto na radek ?
        Dim obj As Infragistics.Win.UIElement = Sender2.DisplayLayout.UIElement.LastElementEntered
        Dim Row As RowUIElement
        If TypeOf obj Is RowUIElement Then
            Row = obj
        Else
            Row = obj.GetAncestor(GetType(RowUIElement))
            If Row Is Nothing Then : Return : End If

        End If

        If Grd.Selected.Rows.Count = 1 Then
            Call Edit()
        End If

    End Sub

    ''' <summary>
    ''' Selection changes, key releases and mouse releases each recompute which toolbar tools are
    ''' enabled from the current selection count.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(sender As Object, e As KeyEventArgs) Handles Grd.KeyUp
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub


#End Region

End Class
