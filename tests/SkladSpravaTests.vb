' Tests the storage location manager through its toolbar, dialogs and grid, against one product
' and one stock card in warehouse 1 that the constructor seeds. ClickTool presses a tool by
' calling the toolbar manager's protected OnToolClick. While that call is blocked in a dialog, the
' Dialogs timer answers each modal window the tool opens. Each test makes positions in sector T35.
' Dispose first closes the module's forms, then deletes the card links, the positions, the card
' and the product, so links go before the rows they name.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' 035 SkladSprava on the SQL Server stand-in: the storage location manager (SKLAD_UMISTENI) adds a
''' position through its dialog, shows the stock card assigned to it, refuses to delete an assigned
''' position and deletes it once the assignment is removed.
''' </summary>
<Collection("Start")>
Public Class SkladSpravaTests
    Implements IDisposable

    ''' <summary>
    ''' Set once by the constructor; each test links positions to IDKarta, and Dispose deletes both
    ''' rows.
    ''' </summary>
    Private ReadOnly IDProdukt As Integer
    Private ReadOnly IDKarta As Integer

    ''' <summary>
    ''' VB runs field initializers before the constructor body, so this holds the language that was
    ''' active before the constructor switched to Czech, and Dispose restores it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        ' Czech is chosen because PrirazenouPoziciNelzeOdstranit looks for the Czech text "nelze
        ' odstranit" in the refusal message.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' Logs in as user 1; UmisteniPridanoAPrirazeno expects this user as the new position's
        ' Created_UserID.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' With this session, positions made through the dialog land in warehouse 1, which
        ' UmisteniPridanoAPrirazeno asserts.
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi) VALUES (N'T035'); SELECT SCOPE_IDENTITY()"))
        ' The card gets 3 units in warehouse 1; SCOPE_IDENTITY in the same batch returns the new
        ' row's ID.
        IDKarta = CInt(Value("INSERT INTO SKLAD_Karty (ID_Sklad, ID_Produkt, MJ_FIFO) VALUES (1, @ID, 3); SELECT SCOPE_IDENTITY()", IDProdukt))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' ToList takes a snapshot, because disposing a form removes it from OpenForms while the
        ' loop runs; only forms of the module's assembly are closed, so the main window stays.
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(IxleZa.Sklad.Sprava.frmSpravceUmisteni).Assembly Then f.Dispose()
        Next
        ' Links are deleted first, then every T35 position (copies made by Save as copy included),
        ' then the card and its product.
        Value("DELETE FROM SKLAD_Karty_Pozice WHERE ID_SkladKarta=@ID", IDKarta)
        Value("DELETE FROM SKLAD_CIS_Pozice WHERE Sektor=N'T35'")
        Value("DELETE FROM SKLAD_Karty WHERE ID=@ID", IDKarta)
        Value("DELETE FROM SKLAD_Produkty WHERE ID=@ID", IDProdukt)
    End Sub

    ''' <summary>
    ''' Runs Action; each modal window that opens meanwhile is handed once to Handle. A window still
    ''' open after ten seconds is cancelled and fails the test.
    ''' </summary>
    Private Shared Sub Dialogs(Action As Action, Handle As Action(Of Form))
        ' Seen holds the time each modal form was first met, so each form is handed to Handle
        ' once; Chyba keeps only the first failure.
        Dim Seen As New Dictionary(Of Form, Date), Chyba As Exception = Nothing
        ' A Windows Forms timer ticks through the message loop, so it keeps firing while Action
        ' sits inside a dialog's ShowDialog loop.
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Only forms that are modal and visible count; ToList
                                      ' snapshots OpenForms, because Handle may close forms.
                                      For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList
                                          If Not Seen.ContainsKey(f) Then
                                              Seen(f) = Now
                                              ' Handle is queued on the dialog rather than run in
                                              ' the tick, so a Handle that blocks, for instance by
                                              ' clicking a button that shows a message box, does
                                              ' not stop the timer, and a later tick can answer
                                              ' that box.
                                              f.BeginInvoke(New MethodInvoker(Sub()
                                                                                  Try
                                                                                      Handle(f)
                                                                                  Catch ex As Exception
                                                                                      ' A failing Handle cancels its dialog, so Action can
                                                                                      ' return and the exception reaches the test.
                                                                                      If Chyba Is Nothing Then Chyba = ex
                                                                                      f.DialogResult = DialogResult.Cancel
                                                                                  End Try
                                                                              End Sub))
                                          ElseIf Now > Seen(f).AddSeconds(10) Then
                                              If Chyba Is Nothing Then Chyba = New Exception(f.GetType.Name & " stayed open")
                                              f.DialogResult = DialogResult.Cancel
                                          End If
                                      Next
                                  End Sub
            ' The timer runs only for Action's duration; Using disposes it before any failure is
            ' rethrown.
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        ' Failures caught in the dialog callbacks surface here on the test's own call.
        If Chyba IsNot Nothing Then Throw Chyba
    End Sub

    Private Shared Sub ClickTool(Owner As Control, Key As String)
        ' The manager is read through a property that may be non-public, so public and non-public
        ' instance bindings are both searched.
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), UltraToolbarsManager)
        ' OnToolClick is protected, so it is invoked by reflection with the tool found by key,
        ' raising ToolClick as a user's click would.
        GetType(UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        ' Processes the messages the tool's handler posted, such as the grid's reload, before the
        ' caller reads the grid.
        Application.DoEvents()
    End Sub

    Private Shared Function Radek(Grid As UltraGrid, ID As Integer) As UltraGridRow
        ' Gives Nothing when no row has that ID.
        Return Grid.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    Private Shared Sub Vybrat(Grid As UltraGrid, ID As Integer)
        ' Clearing first leaves exactly one row selected, since the tools act on the grid's
        ' selection.
        Grid.Selected.Rows.Clear()
        Grid.Selected.Rows.Add(Radek(Grid, ID))
    End Sub

    ''' <summary>Adds a position in row T35 through the manager's Add tool and dialog; returns its ID.</summary>
    Private Shared Function Pridat(F As IxleZa.Sklad.Sprava.frmSpravceUmisteni, Regal As String) As Integer
        ' The dialog fills in sector T35, first part A and the rack; for Regal "07" the grid shows
        ' the position as "T35-A-07".
        Dialogs(Sub() ClickTool(F, "Add"),
                Sub(D)
                    Find(Of Control)(D, "txtSektor").Text = "T35"
                    Find(Of Control)(D, "cboUmisteni1").Text = "A"
                    Find(Of Control)(D, "cboUmisteni3").Text = Regal
                    Find(Of Button)(D, "BtnSave").PerformClick()
                End Sub)
        ' The rack goes into the SQL text; each test uses its own rack (07, 08, 21, 22), so the
        ' query finds exactly the position just saved.
        Return CInt(Value("SELECT ID FROM SKLAD_CIS_Pozice WHERE Sektor=N'T35' AND Regal=N'" & Regal & "'"))
    End Function

    <Fact>
    Public Sub UmisteniPridanoAPrirazeno()
        ' SKLAD_UMISTENI: a new position in the session's warehouse, listed under its name; the card
        ' assigned to it (as CreateConnection assigns the picked product's card) shows on its row.
        Dim F As New IxleZa.Sklad.Sprava.frmSpravceUmisteni
        F.Show()
        ' Opens the Add dialog and saves a T35-A-07 position.
        Dim ID = Pridat(F, "07")
        Assert.Equal(1, CInt(Value("SELECT ID_Sklad FROM SKLAD_CIS_Pozice WHERE ID=@ID", ID)))
        Assert.Equal(1, CInt(Value("SELECT Created_UserID FROM SKLAD_CIS_Pozice WHERE ID=@ID", ID)))
        Dim Grid = Find(Of UltraGrid)(F, "grd")
        Assert.Equal("T35-A-07", CStr(Radek(Grid, ID).Cells("Umisteni").Value))

        ' Links the card directly, then derives the card's simplified position from its positions,
        ' as CreateConnection does.
        Core.NETCore.Warehouse.SkladoveKarty.Karta.AddPozice(ID, IDKarta)
        Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(IDKarta) = Core.NETCore.Warehouse.SkladoveKarty.Karta.ZakladniPoziceDoZjednodusenePozice(IDKarta)
        ' Reloads the grid so the position's row shows the linked card's product code.
        ClickTool(F, "Aktualizovat")
        Assert.Equal("T035", CStr(Radek(Grid, ID).Cells("SkladovaKarta").Value))
        Assert.Equal("T35-A-07", CStr(Value("SELECT Pozice_Zjednodusena FROM SKLAD_Karty WHERE ID=@ID", IDKarta)))
    End Sub

    <Fact>
    Public Sub PrirazeniVeSkladuPozice()
        ' CreateConnection on a position of another warehouse: the product picked from its group gets
        ' its card of that warehouse; at group level (setting 70000003 = 2) the group itself is linked.
        Dim Sklad = CInt(Value("INSERT INTO PROVOZOVNY_CIS_Sklady (ID_Stredisko, ID_Level, Number, Name, Archivace) VALUES (1, 1, N'T35', N'Test 035 sklad', 0); SELECT SCOPE_IDENTITY()"))
        ' A product with no parent acts as the group, and the child product under it is what the
        ' product picker offers.
        Dim Skupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi) VALUES (N'T035G'); SELECT SCOPE_IDENTITY()"))
        Dim Produkt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent) VALUES (N'T035G-1', @ID); SELECT SCOPE_IDENTITY()", Skupina))
        ' Both positions are inserted straight into the new warehouse, not through the dialog,
        ' which would put them in the session's warehouse.
        Dim Pozice = {"21", "22"}.Select(Function(r) CInt(Value("INSERT INTO SKLAD_CIS_Pozice (ID_Sklad, Sektor, Regal) VALUES (@ID, N'T35', N'" & r & "'); SELECT SCOPE_IDENTITY()", Sklad))).ToArray
        Try
            Dim F As New IxleZa.Sklad.Sprava.frmSpravceUmisteni
            F.Show()
            ClickTool(F, "Aktualizovat")
            Dim Grid = Find(Of UltraGrid)(F, "grd")
            ' Selects the position and runs CreateConnection. In the group list it selects the
            ' group and returns OK; any other dialog is taken as the product picker, where the
            ' product is chosen and confirmed.
            Dim Pripojit = Sub(ID As Integer)
                               Vybrat(Grid, ID)
                               Dialogs(Sub() ClickTool(F, "CreateConnection"),
                                       Sub(D)
                                           If TypeOf D Is IxleZa.Produkty.frmList_Skupiny Then
                                               Dim Seznam = DirectCast(D, IxleZa.Produkty.frmList_Skupiny).Grd
                                               Vybrat(Seznam, Skupina)
                                               D.DialogResult = DialogResult.OK
                                           Else
                                               Find(Of ListBox)(D, "lstProdukty").SelectedValue = Produkt
                                               Find(Of Button)(D, "btnOK").PerformClick()
                                           End If
                                       End Sub)
                           End Sub
            Pripojit(Pozice(0))
            ' The card linked to position 21 must belong to the position's warehouse, not the
            ' session's.
            Assert.Equal(Sklad, CInt(Value("SELECT K.ID_Sklad FROM SKLAD_Karty_Pozice V JOIN SKLAD_Karty K ON K.ID=V.ID_SkladKarta WHERE V.ID_Pozice=@ID", Pozice(0))))
            ' The setting is inserted only after the first link, so that link ran without it;
            ' Finally deletes it even when an assertion fails.
            Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (70000003, N'2')")
            Pripojit(Pozice(1))
            Assert.Equal(Skupina, CInt(Value("SELECT ID_Skupina FROM SKLAD_Karty_Skupiny_Pozice WHERE ID_Sklad=" & Sklad & " AND ID_Pozice=@ID", Pozice(1))))
        Finally
            Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=70000003")
            For Each ID In Pozice
                Value("DELETE FROM SKLAD_Karty_Pozice WHERE ID_Pozice=@ID; DELETE FROM SKLAD_Karty_Skupiny_Pozice WHERE ID_Pozice=@ID", ID)
            Next
            ' Removes the group's rows, the product's cards in any warehouse, and then both
            ' products.
            Value("DELETE FROM SKLAD_Karty_Skupiny_PoziceZ WHERE ID_Skupina=@ID; DELETE FROM SKLAD_Karty WHERE ID_Produkt=" & Produkt & "; DELETE FROM SKLAD_Produkty WHERE ID=" & Produkt & " OR ID=@ID", Skupina)
            Value("DELETE FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", Sklad)
        End Try
    End Sub

    <Fact>
    Public Sub PrirazenouPoziciNelzeOdstranit()
        ' A position with a card opens locked (no Save; Copy leaves it as it is) and is not deleted (a
        ' message says why);
        ' once DeleteConnection has removed the card's link, Delete removes it and the card's
        ' simplified position is cleared.
        Dim F As New IxleZa.Sklad.Sprava.frmSpravceUmisteni
        F.Show()
        ' Creates position T35-A-08 and links the seeded card, so the position opens as assigned.
        Dim ID = Pridat(F, "08")
        Core.NETCore.Warehouse.SkladoveKarty.Karta.AddPozice(ID, IDKarta)
        ClickTool(F, "Aktualizovat")
        Dim Grid = Find(Of UltraGrid)(F, "grd")
        Dim Zpravy As New List(Of String)
        Dim Odpovedet = Sub(D As Form)
                            ' Joins the dialog's private string fields, which hold a message box's
                            ' text, then answers Yes, so any question the tool asks is confirmed.
                            Zpravy.Add(String.Join(" ", D.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(p) p.FieldType Is GetType(String)).Select(Function(p) p.GetValue(D))))
                            D.DialogResult = DialogResult.Yes
                        End Sub

        Vybrat(Grid, ID)
        Dialogs(Sub() ClickTool(F, "Edit"),
                Sub(D)
                    ' A locked position's dialog hides Save; switching on the picking flag and
                    ' copying must not change the original row.
                    Assert.False(Find(Of Button)(D, "BtnSave").Visible)
                    Find(Of Ixleza.Controls.ISwitch)(D, "chkVychystavaci").Checked = True
                    Find(Of Button)(D, "btnSaveCopy").PerformClick()
                    Find(Of Button)(D, "BtnStorno").PerformClick()
                End Sub)
        ' isnull maps a NULL flag to 0, so the original counts as unchanged whether the column was
        ' never set or set to 0.
        Assert.Equal(0, CInt(Value("SELECT isnull(Expedition,0) FROM SKLAD_CIS_Pozice WHERE ID=@ID", ID)))
        ' Under Mono the dialog closes on Copy already, before Storno could remove the copy's new row.
        Value("DELETE FROM SKLAD_CIS_Pozice WHERE ID>@ID", ID)

        Vybrat(Grid, ID)
        Dialogs(Sub() ClickTool(F, "Delete"), Odpovedet)
        ' The refused delete leaves the row in place, and one of the recorded messages gives the
        ' reason.
        Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM SKLAD_CIS_Pozice WHERE ID=@ID", ID)))
        Assert.Contains(Zpravy, Function(z) z.Contains("nelze odstranit"))

        Vybrat(Grid, ID)
        Dialogs(Sub() ClickTool(F, "DeleteConnection"), Odpovedet)
        ' DeleteConnection marks the link Deleted = 1 instead of removing the row, and empties the
        ' card's simplified position; isnull lets both NULL and '' pass.
        Assert.Equal(1, CInt(Value("SELECT Deleted FROM SKLAD_Karty_Pozice WHERE ID_Pozice=@ID", ID)))
        Assert.Equal("", CStr(Value("SELECT isnull(Pozice_Zjednodusena,'') FROM SKLAD_Karty WHERE ID=@ID", IDKarta)))

        Vybrat(Grid, ID)
        Dialogs(Sub() ClickTool(F, "Delete"), Odpovedet)
        ' With no live link left, Delete removes the position row.
        Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM SKLAD_CIS_Pozice WHERE ID=@ID", ID)))
    End Sub
End Class
