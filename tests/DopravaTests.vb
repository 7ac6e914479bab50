' Drives the loading-list screen through its own toolbar and dialogs, then checks the grid and the
' database. Open builds the form, Tool clicks a toolbar entry by its caption, and Dialogs answers
' the modal windows that the click raises. Search and SelectRow read the list and pick rows from
' it. Each test adds rows under the recipient constant or under fixed names and keys, and Dispose
' deletes them afterwards. The tests depend on that cleanup, because Add expects exactly one row
' for the recipient.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Doprava

''' <summary>
''' Menu key NAKLISTY (IxleZa.Doprava.frmList_NakladoveListy) through 044's own code on the SQL
''' Server stand-in: a loading list made in its dialog, found in the list, edited, printed through
''' the print server's queue and deleted.
''' </summary>
<Collection("Start")>
Public Class DopravaTests
    Implements IDisposable

    Private Const Prijemce As String = "Autodíly Zásilka"
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the language in force
    ''' before the constructor switches it, and Dispose restores it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' A session user and a main window are set before any screen is opened by a test.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' Rows are removed by the report name and the names and keys the tests insert, so a failed
        ' test leaves nothing behind for the next one.
        Value("DELETE FROM OBROLIN_PrintSpooler WHERE ReportName=N'Nákladový list test'; DELETE FROM PRINT_Report WHERE Nazev=N'Nákladový list test'")
        Value("DELETE FROM DOKLADY WHERE Cislo_Dokladu=N'FV-NL-1'; DELETE FROM DOPRAVA_CIS_SeznamDoprav WHERE NazevDopravy=N'Kurýr s kódem'")
        ' Removing every list for the recipient is what lets Add and Search expect a single
        ' matching row.
        Value("DELETE FROM DOPRAVA_NakladoveListy WHERE Prijemce_NazevFirmy=N'" & Prijemce & "'")
        Value("DELETE FROM DOPRAVA_Export_Dopravci WHERE ID_Dopravce=10; DELETE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=300044001")
    End Sub

#Region "Helpers"
    ''' <summary>Opens the screen as MainForm's RunModuleInternal does for NAKLISTY.</summary>
    Private Shared Function Open() As frmList_NakladoveListy
        ' When the access check fails, no form is built and Nothing is returned.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(113) Then Return Nothing
        Dim F As New frmList_NakladoveListy
        F.Show()
        ' Pumping messages lets the form's load and show handlers run before the test touches its
        ' controls.
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>Clicks the list's toolbar tool of the key, as its button or menu item.</summary>
    Private Shared Sub Tool(F As Form, Key As String)
        Dim Seznam = Find(Of ctlNakladoveListy)(F, "AX_NakladoveListy1")
        ' The toolbar manager is a non-public property, so reflection fetches it; it maps the tool
        ' key to the caption that the visible strip items carry.
        Dim Nastroje = CType(GetType(ctlNakladoveListy).GetProperty("UltraToolbarsManager1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Seznam), Ixleza.Controls.IToolbar)
        Dim Caption = Nastroje.Tools(Key).SharedProps.Caption
        ' Menu items nested in drop-downs are included, so a tool shown only as a menu entry is
        ' still found; First throws when no item has the caption.
        Dim Items = Descendants(Seznam).OfType(Of ToolStrip).SelectMany(Function(s) All(s.Items))
        Items.First(Function(i) i.Text = Caption).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Depth-first walk that yields each control before its own children.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    Private Shared Function All(Items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        ' Items without drop-downs contribute only themselves, and drop-down items add their whole
        ' subtree.
        Return Items.Cast(Of ToolStripItem).SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, All(CType(i, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    ''' <summary>Searches the list for Text with the find bar.</summary>
    Private Shared Function Search(F As Form, Text As String) As UltraGridRow()
        Dim Bar = Find(Of Core.AXFindBar)(F, "AxFindBar1")
        ' The text is set and then the bar's button is clicked. Afterwards every top-level grid
        ' row is returned, so the result reflects whatever the search left in the grid.
        Bar.FindedText = Text
        Find(Of Button)(Bar, "BtnFind").PerformClick()
        Application.DoEvents()
        Return Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).ToArray
    End Function

    ''' <summary>Selects the grid's row as a click on it does.</summary>
    Private Shared Sub SelectRow(F As Form, Row As UltraGridRow)
        Dim Grd = Find(Of UltraGrid)(F, "Grd")
        ' Clearing first leaves only this row selected, and the active row is set as well, so a
        ' tool reading either one sees the same list.
        Grd.Selected.Rows.Clear()
        Row.Selected = True
        Grd.ActiveRow = Row
    End Sub

    ''' <summary>
    ''' Runs Action and acts on each modal window it shows, in turn, with the next of Steps;
    ''' returns the texts of the windows acted on.
    ''' </summary>
    Private Shared Function Dialogs(Action As Action, ParamArray Steps() As Action(Of Form)) As List(Of String)
        Dim Done As New List(Of Form)
        Dim Texts As New List(Of String)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Once every step has been used, any further windows are
                                      ' left alone.
                                      If Done.Count >= Steps.Length Then Return
                                      ' The newest visible modal form not yet handled is chosen,
                                      ' so a message box raised over a dialog is handled after
                                      ' that dialog.
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Done.Contains(x))
                                      If Dlg Is Nothing Then Return
                                      Done.Add(Dlg)
                                      ' A message box keeps its text in a field of its own, not in a control.
                                      Dim Fields = Dlg.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                                      ' The text combines the window caption with every private
                                      ' string field of the form.
                                      Texts.Add(Dlg.Text & " " & String.Join(" ", Fields.Select(Function(x) CStr(x.GetValue(Dlg)))))
                                      ' The step is copied now because Done.Count grows if another
                                      ' window is handled before the posted call runs.
                                      Dim S = Steps(Done.Count - 1)
                                      ' Posting the step lets this tick handler return first. A
                                      ' step that blocks in a further modal window still lets
                                      ' later ticks reach that window, as in the tests where OK
                                      ' raises a message box.
                                      Dlg.BeginInvoke(New MethodInvoker(Sub() S(Dlg)))
                                  End Sub
            Tick.Start()
            ' Action returns only after the modal windows it opened have closed, since each blocks
            ' in its own message loop.
            Action()
            Application.DoEvents()
            Tick.Stop()
        End Using
        Return Texts
    End Function

    ''' <summary>Types the recipient, town, amount, transport and currency into the dialog and presses OK.</summary>
    Private Shared Function Fill(Mesto As String, Doprava As Integer, Optional Mena As Object = 1) As Action(Of Form)
        Return Sub(Dlg)
                   Find(Of Control)(Dlg, "Prijemce_Nazev").Text = Prijemce
                   Find(Of Control)(Dlg, "Prijemce_Mesto").Text = Mesto
                   Find(Of Control)(Dlg, "Prijemce_PSC").Text = "602 00"
                   ' This is the amount that the first test expects to find stored in words.
                   Find(Of UltraNumericEditor)(Dlg, "Hodnota_Castka").Value = 1250
                   Find(Of UltraComboEditor)(Dlg, "CboDoprava").Value = Doprava
                   Find(Of UltraComboEditor)(Dlg, "CboMena").Value = Mena
                   Find(Of Button)(Dlg, "BtnOK").PerformClick()
               End Sub
    End Function

    Private Shared Function Answer(Result As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it with that result.
        Return Sub(Dlg) Dlg.DialogResult = Result
    End Function

    ''' <summary>Makes a loading list through the screen's Add tool; returns its row in the list.</summary>
    Private Shared Function Add(F As Form, Mesto As String) As UltraGridRow
        ' The new row is found through the search, and Single fails if the add produced none or
        ' duplicated one.
        Dialogs(Sub() Tool(F, "Add"), Fill(Mesto, 1))
        Return Search(F, Prijemce).Single()
    End Function
#End Region

    <Fact>
    Public Sub NAKLISTY_NewLoadingListIsFoundInTheList()
        Dim Posledni = CInt(Value("SELECT Posledni FROM DOKLADY_CiselneRady WHERE DruhDokladu=800001"))
        Using F = Open()
            Dim Row = Add(F, "Brno")
            ' The number is the series' last value plus one, padded to six digits: with Posledni
            ' 41 the expected text is NL000042.
            Assert.Equal("NL" & (Posledni + 1).ToString("000000"), Row.Cells("Cislo").Value)
            Assert.Equal("Vlastní doprava", Row.Cells("Doprava").Value)
            Assert.Equal("Brno", Row.Cells("Mesto").Value)
            Assert.Equal("CZK", Row.Cells("Mena").Value)
            Assert.Equal("jedentisícdvěstěpadesát", Value("SELECT Dobirka_Slovy FROM DOPRAVA_NakladoveListy WHERE ID=@ID", CInt(Row.Cells("ID").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub NAKLISTY_EditedListKeepsItsNumberAndDeleteAsksFirst()
        Using F = Open()
            Dim Row = Add(F, "Brno")
            ' ID and number are kept so that the edit can be checked to leave the number
            ' unchanged, and the delete can be checked against the table.
            Dim ID = CInt(Row.Cells("ID").Value), Cislo = Row.Cells("Cislo").Value
            SelectRow(F, Row)
            Dialogs(Sub() Tool(F, "Edit"), Sub(Dlg)
                                               Find(Of Control)(Dlg, "Prijemce_Mesto").Text = "Ostrava"
                                               Find(Of Button)(Dlg, "BtnOK").PerformClick()
                                           End Sub)
            Row = Search(F, Prijemce).Single()
            Assert.Equal("Ostrava", Row.Cells("Mesto").Value)
            Assert.Equal(Cislo, Row.Cells("Cislo").Value)

            ' No keeps the list; Yes deletes it and the list no longer shows it.
            SelectRow(F, Row)
            ' Answering No to the confirmation must leave the row in the table.
            Dialogs(Sub() Tool(F, "Delete"), Answer(DialogResult.No))
            Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOPRAVA_NakladoveListy WHERE ID=@ID", ID)))
            ' The search before the first delete left only this list in the grid, so its first row
            ' is the same list.
            SelectRow(F, Find(Of UltraGrid)(F, "Grd").Rows(0))
            Dialogs(Sub() Tool(F, "Delete"), Answer(DialogResult.Yes))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOPRAVA_NakladoveListy WHERE ID=@ID", ID)))
            Assert.Empty(Search(F, Prijemce))
        End Using
    End Sub

    <Fact>
    Public Sub NAKLISTY_ListWithoutTransportIsNotSavedAndCancelRemovesIt()
        Dim Radky = CInt(Value("SELECT count(*) FROM DOPRAVA_NakladoveListy"))
        Using F = Open()
            ' No transport: the dialog says so and stays open; Storno then drops the new row.
            Dim Texts = Dialogs(Sub() Tool(F, "Add"), Sub(Dlg)
                                                          Fill("Brno", -1)(Dlg)
                                                          Find(Of Button)(Dlg, "BtnStorno").PerformClick()
                                                      End Sub, Answer(DialogResult.OK))
            ' Index 1 is the message box, because the dialog itself was window 0.
            Assert.Contains("Není definovám dopravce!", Texts(1))
            Assert.Equal(Radky, CInt(Value("SELECT count(*) FROM DOPRAVA_NakladoveListy")))
        End Using
    End Sub

    <Fact>
    Public Sub NAKLISTY_ListWhoseSaveFailsStaysOpen()
        Dim Radky = CInt(Value("SELECT count(*) FROM DOPRAVA_NakladoveListy"))
        Using F = Open()
            ' No currency: the save fails and says so, the dialog stays open, and Storno drops the new row.
            Dialogs(Sub() Tool(F, "Add"), Sub(Dlg)
                                              ' Passing Nothing clears the currency combo, while
                                              ' the transport stays valid.
                                              Fill("Brno", 1, Nothing)(Dlg)
                                              Find(Of Button)(Dlg, "BtnStorno").PerformClick()
                                          End Sub, Answer(DialogResult.OK))
            Assert.Equal(Radky, CInt(Value("SELECT count(*) FROM DOPRAVA_NakladoveListy")))
        End Using
    End Sub

    <Fact>
    Public Sub NAKLISTY_PrintQueuesEachShownListOnThePrintServer()
        ' SCOPE_IDENTITY returns the new report's ID, which the print dialog's combo is then set
        ' to.
        Dim IDReport = CInt(Value("INSERT INTO PRINT_Report (ID_Skupina, Nazev, SortIndex, Copies) VALUES (2, N'Nákladový list test', 0, 1); SELECT SCOPE_IDENTITY()"))
        Using F = Open()
            Dim ID = CInt(Add(F, "Brno").Cells("ID").Value)
            Dialogs(Sub() Tool(F, "Print_NaklListy"), Sub(Dlg)
                                                          Find(Of UltraComboEditor)(Dlg, "CboDokument").Value = IDReport
                                                          Find(Of Button)(Dlg, "BtnTisk").PerformClick()
                                                      End Sub, Answer(DialogResult.Yes))
            ' The spooler row for the report carries the list's ID as its query text.
            Assert.Equal(CStr(ID), Value("SELECT ReportQry FROM OBROLIN_PrintSpooler WHERE ID_Report=@ID", IDReport))
        End Using
    End Sub
    <Fact>
    Public Sub NAKLISTY_ScanAsksForTheCodeOnlyWhenTheDocumentsTransportWantsIt()
        Dim IDKuryr = CInt(Value("INSERT INTO DOPRAVA_CIS_SeznamDoprav (NazevDopravy, DotazNa_CarovyKod) VALUES (N'Kurýr s kódem', 1); SELECT SCOPE_IDENTITY()"))
        Dim IDDoklad = CInt(Value("INSERT INTO DOKLADY (Cislo_Dokladu, Datum, ID_Doprava) VALUES (N'FV-NL-1', getdate(), 1); SELECT SCOPE_IDENTITY()"))
        Using F = Open()
            Dim ID = CInt(Add(F, "Brno").Cells("ID").Value)
            ' The list is linked to the inserted document directly in the table, because the
            ' dialog is not used for this.
            Value("UPDATE DOPRAVA_NakladoveListy SET ID_Doklad=" & IDDoklad & " WHERE ID=@ID", ID)
            ' The document goes by a transport that wants no code: nothing is asked.
            SelectRow(F, Search(F, Prijemce).Single())
            ' An empty result means no window appeared; the Cancel step only closes one if it
            ' does.
            Assert.Empty(Dialogs(Sub() Tool(F, "Scan_NaklListy"), Answer(DialogResult.Cancel)))
            ' By the courier the code is asked for and saved trimmed.
            Value("UPDATE DOKLADY SET ID_Doprava=" & IDKuryr & " WHERE ID=@ID", IDDoklad)
            Dim Texts = Dialogs(Sub() Tool(F, "Scan_NaklListy"), Sub(Dlg)
                                                                     ' The code is typed with spaces around it, to show
                                                                     ' that it is stored trimmed.
                                                                     Find(Of TextBox)(Dlg, "TxtKod").Text = " 4711 "
                                                                     Find(Of Button)(Dlg, "BtnOK").PerformClick()
                                                                 End Sub)
            ' Exactly one window, the code prompt, is shown when the transport asks for a code.
            Assert.Single(Texts)
            Assert.Equal("4711", Value("SELECT EAN_Dynamic FROM DOPRAVA_NakladoveListy WHERE ID=@ID", ID))
        End Using
    End Sub
    <Fact>
    Public Sub NAKLISTY_ExportSpecProposesTheCarriersFileAndSaysItsFormatIsNotAvailable()
        ' The export row and the global setting are what the dialog reads; Dispose deletes both by
        ' the same keys.
        Value("INSERT INTO DOPRAVA_Export_Dopravci (ID_Dopravce, CisloPodavatele, CisloExportu) VALUES (10, N'156234', 6)")
        Value("INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (300044001, N'C:\Export')")
        Using F = Open()
            Dim Soubor As String = ""
            ' Czech Post's file is named from the sender number and the next export number; the ČD
            ' courier's format is shown by no file, so its export says it is not available.
            Dim Texts = Dialogs(Sub() Tool(F, "Export_Spec"), Sub(Dlg)
                                                                  Dim Format = Find(Of UltraComboEditor)(Dlg, "Cbo_Format")
                                                                  Format.Value = Core.Doprava.Enums.Dopravci.CzechPost_DR
                                                                  ' The proposed path is read while the first format
                                                                  ' is selected, before the switch to the second
                                                                  ' format changes it.
                                                                  Soubor = Find(Of Control)(Dlg, "TxtUmisteni").Text
                                                                  Format.Value = Core.Doprava.Enums.Dopravci.cd_kurier
                                                                  Find(Of Button)(Dlg, "BtnOK").PerformClick()
                                                              End Sub, Answer(DialogResult.OK))
            Assert.Equal("C:\Export\k1007234.t56", Soubor)
            ' Index 1 is the message box raised by OK, which is answered by the second step.
            Assert.Contains("cd_kurier není k dispozici", Texts(1))
        End Using
    End Sub
End Class
