' Two test classes for the customer order editor Objednavka_Odberatel. The first inserts a
' customer, a transport group, a product group with a brand and a product under it. It opens the
' editor from frmList_ObjednavkyPrijate's Add tool (AddFromList) or through Core's Open(ID), and
' Editor hands it to the test body whether it opens modal or not. Dialogs answers the item,
' import, rate and message windows the editor opens, and results are checked in OBJEDNAVKY and
' OBJEDNAVKY_Polozky, with Orders listing the customer's orders. The second class keeps to the
' seeded data: it starts OBJED_ODBER through the main window and answers every window with its own
' timer, failing on any that is neither the partner list nor the editor.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Objednavky

''' <summary>
''' 053's customer order editor (Objednavka_Odberatel) as the program opens it: through
''' PCLObjednavkyOdberatele, which MapClasses hands to Core, from the customer order list's Add and
''' Edit; its items (Add_Polozka) and the item import from a file (Import_Polozky).
''' </summary>
<Collection("Start")>
Public Class ObjednavkyOdberatelTests
    Implements IDisposable

    ''' <summary>
    ''' Ids of the rows the constructor inserts, deleted by Dispose.
    ''' </summary>
    Private ReadOnly IDOdberatel As Integer
    Private ReadOnly IDSkupina As Integer
    Private ReadOnly IDProdukt As Integer
    Private ReadOnly IDDoprava As Integer
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        ' As MapClasses does.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Core.NETCore.Objednavky.Odberatele.Objednavka.SetNew(PCLObjednavkyOdberatele.GetInterface)
        IDOdberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeOdberatel) VALUES (N'Test 053 Zákazník', 1); SELECT SCOPE_IDENTITY()"))
        ' The editor offers the firm's transport services.
        IDDoprava = CInt(Value("INSERT INTO DOPRAVA_CIS_SkupinyDoprav (NazevDopravy, Zakazat) VALUES (N'Test 053 doprava', 0); SELECT SCOPE_IDENTITY()"))
        ' The group carries the brand T53BRAND, which the imported file's Znacka column gives; the
        ' product below it has its own code, T053-SVICKA-P, which the item dialog searches for.
        IDSkupina = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, ID_Level, Archivace) VALUES (N'T053-SVICKA', N'T53BRAND', 1, 0); SELECT SCOPE_IDENTITY()"))
        IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, Archivace) VALUES (N'T053-SVICKA-P', @ID, 2, 0); SELECT SCOPE_IDENTITY()", IDSkupina))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(PCLUI).Assembly).ToList
            f.Dispose()
        Next
        ' Items of the customer's orders before the orders; the code prefix takes both product
        ' rows; the transport and the global setting 6011771100 come last.
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt=@ID); DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@ID", IDOdberatel)
        Value("DELETE FROM SKLAD_Produkty WHERE Kod_Zbozi LIKE N'T053-SVICKA%'")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDOdberatel)
        Value("DELETE FROM DOPRAVA_CIS_SkupinyDoprav WHERE ID=@ID", IDDoprava)
        Value("DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=6011771100")
    End Sub

#Region "Helpers"
    Private Shared Sub ClickTool(Owner As Control, Key As String)
        ' The toolbar manager is read by reflection from the owner's UltraToolbarsManager1
        ' property, public or not, and its non-public OnToolClick is invoked with the tool of the
        ' given key, as a click on that tool would be.
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Action; each modal window that opens meanwhile is handed once to Handle.</summary>
    Private Shared Sub Dialogs(Action As Action, Handle As Action(Of Form))
        ' Forms already open when Dialogs starts count as seen, so a modal editor in which Work is
        ' running is never handed to this Handle; only windows that Action opens are.
        Dim Seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f Is Nothing OrElse Seen.Contains(f) Then Return
                                      Seen.Add(f)
                                      ' BeginInvoke runs Handle after the tick returns, inside the
                                      ' dialog's own message loop.
                                      f.BeginInvoke(New MethodInvoker(Sub() Handle(f)))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>Runs Action, which opens the order editor, and hands the editor to Work (as a dialog when it opens modal).</summary>
    Private Shared Sub Editor(Action As Action, Work As Action(Of Objednavka_Odberatel))
        Dim Done As Boolean = False
        ' When the editor opens modal, Action blocks until it closes, so Work runs from the timer
        ' inside its loop, and Done notes that Work has already run.
        Dialogs(Action, Sub(f) If TypeOf f Is Objednavka_Odberatel Then Done = True : Work(DirectCast(f, Objednavka_Odberatel)))
        ' Opened beside an active window, the editor is not modal.
        If Not Done Then Work(Application.OpenForms.OfType(Of Objednavka_Odberatel).Last)
        Application.DoEvents()
    End Sub

    Private Shared Function Items(E As Objednavka_Odberatel) As Synaptic_Objednavky_Prijate_Polozky
        Return Find(Of Synaptic_Objednavky_Prijate_Polozky)(E, "Synaptic_Objednavky_Prijate_Polozky1")
    End Function

    ''' <summary>Fills the item dialog with Quantity of the test product, found by its code unless it holds one already, and confirms it.</summary>
    Private Sub Polozka(D As Form, Quantity As Double)
        Dim P = Find(Of Core.ctlProductGroup)(D, "CtlProductGroup1")
        ' IDPodprodukt below 1 means no product is chosen yet, as in a new item; on Edit the
        ' dialog already holds one, so no search runs.
        If P.IDPodprodukt < 1 Then
            P.GroupCode = "T053-SVICKA-P"
            P.Hledat()
        End If
        Find(Of Ixleza.Controls.INumericEditor)(D, "nmeMnozstvi").Value = Quantity
        Find(Of Button)(D, "BtnOK").PerformClick()
    End Sub

    Private Function Orders() As List(Of Integer)
        Dim r As New List(Of Integer)
        ' Customer orders (ID_Typ=1) of the test customer, oldest first.
        Using cn = Core.NETCore.Database.Connection, cm As New Data.SqlClient.SqlCommand("SELECT ID FROM OBJEDNAVKY WHERE ID_Typ=1 AND ID_Kontakt=@ID ORDER BY ID", cn)
            cm.Parameters.AddWithValue("@ID", IDOdberatel)
            Using rd = cm.ExecuteReader
                While rd.Read
                    r.Add(CInt(rd(0)))
                End While
            End Using
        End Using
        Return r
    End Function

    ''' <summary>Adds an order from the customer order list (OBJED_ODBER) filtered to the test customer; Work fills the editor.</summary>
    Private Sub AddFromList(Work As Action(Of Objednavka_Odberatel))
        Using L As New frmList_ObjednavkyPrijate
            L.Show()
            Application.DoEvents()
            Dim C = Find(Of ctlObjednavky)(L, "CtlObjednavkyOdberatele21")
            ' The list control's customer is set so that Add makes the order for the test
            ' customer; the list form is disposed only after Work has finished with the editor.
            C.IDOdberatel = IDOdberatel
            Editor(Sub() ClickTool(C, "Add"), Work)
        End Using
    End Sub
#End Region

    <Fact>
    Public Sub OBJED_ODBER_NewOrderWithItemsSavedReopenedAndEdited()
        AddFromList(Sub(E)
                        ' The item dialog opened by the items control's Add tool gets 3 pieces.
                        Dialogs(Sub() ClickTool(Items(E), "Add"), Sub(D) Polozka(D, 3))
                        Find(Of Ixleza.Controls.ITextEditor)(E, "TxtObjedOdberatel").Text = "T053-ZAK-1"
                        Find(Of Button)(E, "BtnOK").PerformClick()
                    End Sub)
        ' Single: Add made exactly one order.
        Dim ID = Orders.Single
        Assert.Equal("T053-ZAK-1", CStr(Value("SELECT Cislo_Objednavky_Odberatele FROM OBJEDNAVKY WHERE ID=@ID", ID)))
        Assert.Equal(3.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND ID_Produkt=" & IDProdukt, ID)))

        ' Reopened as the list's Edit and the other parts do, the item edited to 5.
        Editor(Sub() Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(ID),
               Sub(E)
                   Dim Grid = Find(Of UltraGrid)(Items(E), "Grd")
                   ' The reopened editor fills its items grid later, so messages are pumped for up
                   ' to 10 seconds until a row appears.
                   Dim Till = Now.AddSeconds(10)
                   Do While Grid.Rows.Count = 0 AndAlso Now < Till
                       Application.DoEvents()
                   Loop
                   ' Edit acts on the selected row.
                   Grid.Rows(0).Selected = True
                   Dialogs(Sub() ClickTool(Items(E), "Edit"), Sub(D) Polozka(D, 5))
                   Find(Of Button)(E, "BtnOK").PerformClick()
               End Sub)
        Assert.Equal(5.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
        ' Edit changes the line to 5 instead of adding another, so one item is left.
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
    End Sub

    <Fact>
    Public Sub OBJED_ODBER_CancelledNewOrderIsDeleted()
        ' Add writes the order before the editor shows (the second class reads it from the
        ' database while the editor is open), so Storno must remove it again.
        AddFromList(Sub(E) Find(Of Button)(E, "BtnStorno").PerformClick())
        Assert.Empty(Orders)
    End Sub

    ''' <summary>The release rule of a warehouse's stock orders (read by AddToFastRelease) is kept for warehouse 100 too.</summary>
    <Fact>
    Public Sub UvolneniObjednavky_KeptForWarehouse100()
        Dim Skladova = InterfaceDefinition.Enums.DruhObjednavky.Skladova
        ' Writes Immediate for stock orders of warehouse 100; reading it back must give the same
        ' value.
        Core.Shared.Setting.SettingForSkladProdukty.UvolneniObjednavky(Skladova, 100) = Core.Shared.Setting.SettingForSkladProdukty.OrderReleaseInterval.Immediate
        Assert.Equal(Core.Shared.Setting.SettingForSkladProdukty.OrderReleaseInterval.Immediate, Core.Shared.Setting.SettingForSkladProdukty.UvolneniObjednavky(Skladova, 100))
    End Sub

    <Fact>
    Public Sub OBJED_ODBER_ItemsImportedFromAFile()
        ' Temporary file named by process id.
        Dim Soubor = System.IO.Path.Combine(System.IO.Path.GetTempPath, "obj053-" & Diagnostics.Process.GetCurrentProcess.Id & ".csv")
        ' The second line's part is in no group: it is reported, not imported.
        System.IO.File.WriteAllText(Soubor, "Kod;Znacka;Pocet" & vbCrLf & "T053-SVICKA;T53BRAND;4" & vbCrLf & "T053-NENI;T53BRAND;2" & vbCrLf, Text.Encoding.UTF8)
        Dim Vysledek As String = Nothing
        Try
            AddFromList(Sub(E)
                            Dialogs(Sub() ClickTool(Items(E), "Import"),
                                    Sub(D)
                                        If TypeOf D Is Import_Polozky Then
                                            ' Loads the file as CSV into the import's data source.
                                            Find(Of Core.ctlDataSource)(D, "CtlDataSource1").SelectDataFile(Soubor, "", Core.ctlDataSource.ImportType.CSV)
                                            ' Each entry is "combo name:column header", split at
                                            ' the colon; the combo item whose display text equals
                                            ' the header is selected.
                                            For Each m In {"cbo_CisloDodavatele:Kod", "cboDodavatelZnacka:Znacka", "cbo_Mnozstvi:Pocet"}
                                                Dim Combo = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(D, m.Split(":"c)(0))
                                                ' FindIndex gives -1 when no item matches, which
                                                ' leaves the combo with no selection.
                                                Combo.SelectedIndex = Combo.Items.Cast(Of Infragistics.Win.ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = m.Split(":"c)(1))
                                            Next
                                            Find(Of Button)(D, "BtnStart").PerformClick()
                                        ElseIf TypeOf D Is Import_Result Then
                                            ' The summary text is kept for the check after the
                                            ' editor has closed.
                                            Vysledek = Find(Of Label)(D, "lblSouhrn").Text
                                            D.Close()
                                        Else
                                            ' The file dialog the import opens first.
                                            D.DialogResult = DialogResult.Cancel
                                        End If
                                    End Sub)
                            Find(Of Button)(E, "BtnOK").PerformClick()
                        End Sub)
        Finally
            ' In Finally, so the file is deleted even when the import fails.
            System.IO.File.Delete(Soubor)
        End Try
        ' "1 / 2": one of the two data rows was imported.
        Assert.EndsWith("1 / 2", Vysledek)
        Dim ID = Orders.Single
        Assert.Equal(4.0, CDbl(Value("SELECT Mnozstvi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID AND ID_Produkt=" & IDProdukt, ID)))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)))
    End Sub

    ''' <summary>An order of the test customer with one item of 2 pieces at 100 in the order's foreign currency, made by Core.</summary>
    Private Function OrderWithItem() As Integer
        ' Created through Core for the test customer under the current session.
        Dim ID = Core.NETCore.Objednavky.Odberatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDOdberatel)
        Core.[Shared].Objednavky.Odberatele.Objednavka.CreateItem_NEW(ID, IDProdukt, -1, -1, "T053 položka", 2, 0, 0, 100, 121, 100, 121, 0, "", "", "", False, New InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor("", ""), False)
        Return ID
    End Function

    ''' <summary>
    ''' The rate change is tested on an order none of whose goods are delivered; the order's
    ''' currency, rate and item prices are read from the database afterwards.
    ''' </summary>
    <Fact>
    Public Sub OBJED_ODBER_RateChangeKeepsForeignPricesAndRecalculatesTheItems()
        Dim ID = OrderWithItem()
        Editor(Sub() Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(ID),
               Sub(E)
                   Dialogs(Sub() Find(Of Button)(E, "UltraButton1").PerformClick(),
                           Sub(D)
                               ' Currency 2 at a rate of 25, keeping the foreign prices.
                               Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(D, "cboMenaNova").Value = 2
                               Find(Of Ixleza.Controls.INumericEditor)(D, "nm_Kurz2").Value = 25
                               Find(Of RadioButton)(D, "optPonechatCizi").Checked = True
                               Find(Of Button)(D, "BtnOK").PerformClick()
                           End Sub)
                   ' Storno closes the editor and the asserts read the database, so the rate
                   ' change must already be stored by the rate dialog's OK.
                   Find(Of Button)(E, "BtnStorno").PerformClick()
               End Sub)
        Assert.Equal({2.0, 25.0}, {CDbl(Value("SELECT ID_MenaCizi FROM OBJEDNAVKY WHERE ID=@ID", ID)), CDbl(Value("SELECT Kurz FROM OBJEDNAVKY WHERE ID=@ID", ID))})
        ' 100 in the foreign currency stays; at 25 the item's price is 2 500 and its total 5 000.
        Assert.Equal({100.0, 2500.0, 5000.0}, {CDbl(Value("SELECT Cena_MJ_Cizi FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)), CDbl(Value("SELECT Cena_MJ FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID)), CDbl(Value("SELECT Cena_Celkem FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID))})
    End Sub

    <Fact>
    Public Sub OBJED_ODBER_RateOfAnOrderWithDeliveredGoodsStays()
        Dim ID = OrderWithItem()
        ' One piece marked delivered makes the order partly processed.
        Value("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=1 WHERE ID_Objednavka=@ID", ID)
        ' The rate before the attempt, for the comparison at the end.
        Dim Kurz = CDbl(Value("SELECT Kurz FROM OBJEDNAVKY WHERE ID=@ID", ID))
        Dim Shown As String = Nothing
        Editor(Sub() Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(ID),
               Sub(E)
                   Dialogs(Sub() Find(Of Button)(E, "UltraButton1").PerformClick(),
                           Sub(D)
                               ' Notes the type of whatever window opens and closes it.
                               Shown = D.GetType.Name
                               D.Close()
                           End Sub)
                   Find(Of Button)(E, "BtnStorno").PerformClick()
               End Sub)
        ' "Objednávka je již částečně nebo kompletně zpracovaná ..." instead of the rate dialog.
        Assert.Contains("MessageBox", Shown)
        ' The rate is unchanged.
        Assert.Equal(Kurz, CDbl(Value("SELECT Kurz FROM OBJEDNAVKY WHERE ID=@ID", ID)))
    End Sub
End Class

''' <summary>
''' OBJED_ODBER's Add on the database as db/ loads it: this class inserts no transport (the class
''' above does), so the order editor offers the transports that the seed ships.
''' </summary>
<Collection("Start")>
Public Class ObjednavkaOdberateleNovaTests
    Implements IDisposable

    Private ReadOnly IDOdberatel As Integer

    ''' <summary>
    ''' No language switch, transport or product here; the customer is the only row this class adds.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.AP_WORKING
        ' As MapClasses does.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Core.NETCore.Objednavky.Odberatele.Objednavka.SetNew(PCLObjednavkyOdberatele.GetInterface)
        IDOdberatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, JeOdberatel) VALUES (N'Test 053 Ložiska', 1); SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Turns the error handler's UI off again; the test turns it on to catch errors shown in
        ' windows.
        Core.[Shared].ErrorHandler.IsUiEnabled = False
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Assembly Is GetType(PCLUI).Assembly).ToList
            f.Dispose()
        Next
        Value("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt=@ID); DELETE FROM OBJEDNAVKY WHERE ID_Kontakt=@ID; DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", IDOdberatel)
    End Sub

    <Fact>
    Public Sub OBJED_ODBER_AddForAPickedCustomerOpensTheOrder()
        ' RunModule opens the customer order list; the newest one in OpenForms is the one just
        ' opened.
        MainWindow.RunModule("OBJED_ODBER")
        Dim Seznam = Find(Of ctlObjednavky)(Application.OpenForms.OfType(Of frmList_ObjednavkyPrijate).Last, "CtlObjednavkyOdberatele21")
        ' Highest order id before Add; isnull gives 0 on an empty table, so any order Add makes
        ' has a higher id.
        Dim Posledni = CInt(Value("SELECT isnull(max(ID),0) FROM OBJEDNAVKY"))
        Dim Zakaznik As Object = Nothing
        Dim Boxy As New List(Of String)
        Dim Chyba As Exception = Nothing
        ' The editor notes the customer of the order that Add made, and is cancelled.
        Dim Editor = Sub(E As Objednavka_Odberatel)
                         ' Reads the contact of the new order while the editor is still open, so
                         ' Add must already have saved it.
                         Zakaznik = Value("SELECT ID_Kontakt FROM OBJEDNAVKY WHERE ID_Typ=1 AND ID>@ID", Posledni)
                         Find(Of Button)(E, "BtnStorno").PerformClick()
                     End Sub
        ' Errors handed to the error handler show in its box, and are noted.
        Core.[Shared].ErrorHandler.IsUiEnabled = True
        Dim Videno As New List(Of Form)
        ' Two minutes ahead, checked at each tick through Dialogove.Prosle.
        Dim Konec = Now.AddMinutes(2)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      If Dialogove.Prosle(Konec) Then Return
                                      ' Handled forms are left out within the search itself, so an
                                      ' unhandled modal is still found under one already handled.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Videno.Contains(x))
                                      ' A form is handled only once Dialogove.Pripraven accepts
                                      ' it; until then it is looked at again on later ticks.
                                      If f Is Nothing OrElse Not Dialogove.Pripraven(f) Then Return
                                      Videno.Add(f)
                                      f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              If TypeOf f Is Ixleza.Partneri.UI_Seznam Then
                                                                                  Dim Grd = Find(Of Core.IxleZaGrid)(f, "Grd")
                                                                                  Grd.Selected.Rows.Clear()
                                                                                  ' First throws if the customer is not listed; that
                                                                                  ' exception is caught below.
                                                                                  Grd.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = IDOdberatel).Selected = True
                                                                                  Find(Of Button)(f, "BtnOK").PerformClick()
                                                                              ElseIf TypeOf f Is Objednavka_Odberatel Then
                                                                                  Editor(DirectCast(f, Objednavka_Odberatel))
                                                                              Else
                                                                                  ' Any other window counts as a box: its private
                                                                                  ' string fields are joined to record its text, and
                                                                                  ' it is closed.
                                                                                  Boxy.Add(String.Join(" ", f.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                                                                  f.Close()
                                                                              End If
                                                                          Catch ex As Exception
                                                                              ' An exception in this callback would be raised in
                                                                              ' the message loop, not in the test, so the window
                                                                              ' is closed and the exception kept to be thrown
                                                                              ' after the timer stops; a later one replaces an
                                                                              ' earlier one.
                                                                              Chyba = ex
                                                                              f.Close()
                                                                          End Try
                                                                      End Sub))
                                  End Sub
            Tick.Start()
            Dialogove.Nastroj(Seznam, "Add")
            ' Opened beside an active window, the editor is not modal.
            Dim Otevreny = Application.OpenForms.OfType(Of Objednavka_Odberatel).FirstOrDefault(Function(x) x.Visible AndAlso Not Videno.Contains(x))
            ' The editor opened without being modal is handled here.
            If Otevreny IsNot Nothing Then Editor(Otevreny)
            Application.DoEvents()
            Tick.Stop()
        End Using
        ' Rethrown with the kept exception as the inner one.
        If Chyba IsNot Nothing Then Throw New Exception("A window failed", Chyba)
        ' No window other than the partner list and the editor may have opened.
        Assert.Empty(Boxy)
        ' The order Add made belongs to the customer picked in the partner list.
        Assert.Equal(IDOdberatel, CInt(Zakaznik))
    End Sub
End Class
