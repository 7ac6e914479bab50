' Each test instance resets the shared session (admin user, main window, session info,
' connection), registers the Partneri and PCLInterniDoklady implementations, switches captions to
' Czech and inserts two partner contacts. Dispose restores the language, closes the forms from the
' card's assembly and deletes the documents and contacts. The tests press toolbar tools with
' ClickTool, fill the newest card with Karta and answer message boxes with Answering. They then
' read DOKLADY rows of ID_TypDokladu 8 through Value, finding documents by their note with Doklad
' and grid rows by ID with Row.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.InterniDoklady

''' <summary>
''' 021 InterniDoklady on the SQL Server stand-in: the internal documents' list (OST_DOKLADY,
''' FrmList_InterniDoklady) with the card it opens through Core's InterniDoklad interface (as
''' MapClasses hands it PCLInterniDoklady) for a new document and for an existing one.
''' </summary>
<Collection("Start")>
Public Class InterniDokladyTests
    Implements IDisposable

    ''' <summary>
    ''' Identities of the two contacts the constructor inserts; documents are linked to them and
    ''' Dispose deletes by them.
    ''' </summary>
    Private ReadOnly PartnerA, PartnerB As Integer
    ''' <summary>
    ''' Field initialisers run before the constructor body switches to Czech, so this holds the
    ''' language that Dispose restores.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage

    Public Sub New(Fixture As StartFixture)
        ' Session state lives in shared members, so every test instance sets it again before any
        ' form opens.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        ' The list opens its card through this registered factory, so the factory has to be set
        ' before any list is shown.
        Core.NETCore.Doklady.Ostatni.InterniDoklad.SetNew(PCLInterniDoklady.GetNew)
        ' 021's captions are held per language (cs, pl, ...).
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' The insert and SCOPE_IDENTITY run in one batch, so the identity returned belongs to this
        ' row.
        PartnerA = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Test 021 Alfa', 0); SELECT SCOPE_IDENTITY()"))
        PartnerB = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Test 021 Beta', 0); SELECT SCOPE_IDENTITY()"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' ToList copies the open forms first, because disposing a form changes
        ' Application.OpenForms during the loop.
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            ' Only forms from FrmInterniDoklad's assembly are closed, so the main window and other
            ' modules' forms stay open.
            If f.GetType.Assembly Is GetType(FrmInterniDoklad).Assembly Then f.Dispose()
        Next
        ' Removes type 8 documents tied to either contact or whose note starts with "Test 021".
        ' This also catches a partnerless document that a failing test left behind.
        Value("DELETE FROM DOKLADY WHERE ID_TypDokladu=8 AND (ID_Kontakt IN (" & PartnerA & "," & PartnerB & ") OR Poznamka LIKE N'Test 021%')")
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID IN (" & PartnerA & "," & PartnerB & ")")
    End Sub

    Private Shared Sub ClickTool(Owner As Control, Key As String)
        ' Reads the owner's non-public UltraToolbarsManager1 property and invokes the manager's
        ' protected OnToolClick with the tool Key, so the same tool-click handling runs as for a
        ' mouse click. An unknown Key, or an owner without that property, makes this throw.
        Dim Bar = DirectCast(Owner.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        ' Lets the messages the click posted run before the caller looks at the result.
        Application.DoEvents()
    End Sub

    ''' <summary>Answers the next message box with Answer while Action runs.</summary>
    Private Shared Sub Answering(Answer As DialogResult, Action As Action)
        ' A Windows Forms timer ticks on the UI thread inside the message loop that a modal dialog
        ' runs. This lets it close the box while Action is still blocked in ShowDialog.
        Using Tick As New Timer With {.Interval = 150}
            AddHandler Tick.Tick, Sub()
                                      ' Each tick takes the last visible modal form. If Action
                                      ' shows several boxes in turn, each one gets the same
                                      ' Answer.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                      If f IsNot Nothing Then f.DialogResult = Answer
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
    End Sub

    ''' <summary>The card the list opened last: partner link, receivable or payable, amount, variable symbol, note.</summary>
    Private Shared Function Karta(IDPartner As Integer, Pohledavka As Boolean, Castka As Double, VS As String, Poznamka As String) As FrmInterniDoklad
        ' OpenForms keeps opening order, so Last is the card that Add or Edit just opened; it
        ' throws when no card is open.
        Dim F = Application.OpenForms.OfType(Of FrmInterniDoklad).Last
        ' The partner-card link is chosen before the partner is set. An IDPartner of 0 leaves the
        ' partner empty, as the last test needs.
        Find(Of RadioButton)(F, "OptVazbaAdrKarta").Checked = True
        If IDPartner > 0 Then Find(Of Ixleza.Partneri.ctlPartner)(F, "AX_Zakaznik1").IDKontakt = IDPartner
        Find(Of RadioButton)(F, If(Pohledavka, "OptPohledavka", "OptZavazek")).Checked = True
        ' The amount is always typed as a positive number; the receivable or payable option
        ' decides its stored sign.
        Find(Of Ixleza.Controls.INumericEditor)(F, "nm_Castka").Value = Castka
        Find(Of Control)(F, "TxtVarSymbol").Text = VS
        Find(Of Control)(F, "TxtPoznamka").Text = Poznamka
        Return F
    End Function

    Private Shared Function Row(Grd As UltraGrid, ID As Integer) As UltraGridRow
        ' Returns Nothing when the ID is not in the grid, so a caller that reads Cells then
        ' throws.
        Return Grd.Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    Private Shared Function Doklad(Poznamka As String) As Integer
        ' isnull turns "no such document" into 0, and MAX picks the newest row when earlier runs
        ' left the same note. The note is put straight into the SQL text, so it must not contain
        ' an apostrophe.
        Return CInt(Value("SELECT isnull(MAX(ID),0) FROM DOKLADY WHERE ID_TypDokladu=8 AND Poznamka=N'" & Poznamka & "'"))
    End Function

    <Fact>
    Public Sub OstDoklady_ListNewAndEdit()
        ' As MainForm opens OST_DOKLADY: right 151, then the list form.
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(151))
        Using F As New FrmList_InterniDoklady
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Ralrolix_Banka_InterniDoklady)(F, "Synaptic_Banka_OstatniDoklady1")

            ClickTool(Seznam, "Add")
            Find(Of Button)(Karta(PartnerA, True, 1500, "2101", "Test 021 první"), "BtnOK").PerformClick()
            ClickTool(Seznam, "Add")
            Find(Of Button)(Karta(PartnerB, False, 800, "2102", "Test 021 druhý"), "BtnOK").PerformClick()
            ' The card's ID is not read back, so each saved document is found again by its unique
            ' note.
            Dim Prvni = Doklad("Test 021 první"), Druhy = Doklad("Test 021 druhý")
            ' A receivable is stored positive, a payable negative; both are internal documents of the session's centre.
            Assert.Equal(1500.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID AND ID_Kontakt=" & PartnerA & " AND ID_TypZavazku=1 AND ID_DruhDokladu=19901 AND ID_Stredisko=1", Prvni)))
            Assert.Equal(-800.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID AND ID_Kontakt=" & PartnerB & " AND ID_TypZavazku=0", Druhy)))

            ' Refresh reloads the grid so that both new documents and their partner names are
            ' present; Trim allows for padded names.
            ClickTool(Seznam, "Refresh")
            Assert.Equal("Test 021 Alfa", CStr(Row(Seznam.Grd, Prvni).Cells("Nazev_Firmy").Value).Trim)
            Assert.Equal("Test 021 Beta", CStr(Row(Seznam.Grd, Druhy).Cells("Nazev_Firmy").Value).Trim)

            ' Edit: the first document opens from the list with its stored values and saves the change.
            Seznam.Grd.Selected.Rows.Clear()
            ' Clearing the selection first leaves only the first document selected when Edit runs.
            Row(Seznam.Grd, Prvni).Selected = True
            ClickTool(Seznam, "Edit")
            ' The edit card is the newest FrmInterniDoklad, opened by the Edit tool.
            Dim Uprava = Application.OpenForms.OfType(Of FrmInterniDoklad).Last
            Assert.Equal(1500.0, CDbl(Find(Of Ixleza.Controls.INumericEditor)(Uprava, "nm_Castka").Value))
            Find(Of Ixleza.Controls.INumericEditor)(Uprava, "nm_Castka").Value = 1750
            ' The constant and specific symbols are kept as typed, leading zeros included.
            Find(Of Control)(Uprava, "TxtKonstSymbol").Text = "0308"
            Find(Of Control)(Uprava, "TxtSpecSymbol").Text = "00123"
            Find(Of Button)(Uprava, "BtnOK").PerformClick()
            Assert.Equal(1750.0, CDbl(Value("SELECT Castka FROM DOKLADY WHERE ID=@ID", Prvni)))
            ' Both symbols are checked in one value. The & "" turns a NULL result into an empty
            ' string, so the assertion fails instead of throwing.
            Assert.Equal("0308/00123", Value("SELECT KonstantniSymbol + '/' + SpecifickySymbol FROM DOKLADY WHERE ID=@ID", Prvni) & "")
        End Using
    End Sub

    ''' <summary>
    ''' A document whose type has a posting template (518901 MD / 321901 D 1 000, 343901 MD / 321901 D
    ''' 210, full accounts as the template holds them) is posted from it on picking the type, and the
    ''' ledger (UCTO_HLAVNIKNIHA) counts the entries on their accounts.
    ''' </summary>
    <Fact>
    Public Sub OstDoklady_APostingFromTheTypesTemplateReachesTheLedger()
        ' A fresh document type; its identity keys the two template lines below.
        Dim Typ = CInt(Value("INSERT INTO DOKLADY_CIS_InterniDoklady (Nazev) VALUES (N'Test 021 Ložiska'); SELECT SCOPE_IDENTITY()"))
        ' Worked: 1000 + 210 = 1210 is credited to 321901, the same total typed as the card amount
        ' and later asserted in the ledger.
        Value("INSERT INTO DOKLADY_InterniDoklady_Predkontace (ID_TypDokladu, UCT_MD, UCT_DL, Castka, Text) VALUES " &
              "(@ID, '000-000-518901-000', '000-000-321901-000', 1000, N'Ložiska'), (@ID, '000-000-343901-000', '000-000-321901-000', 210, N'DPH')", Typ)
        ' Declared outside Try so that Finally can remove the journal entries; it stays 0 if the
        ' test fails before the document is found.
        Dim ID As Integer
        Try
            Using F As New FrmList_InterniDoklady
                F.Show()
                Application.DoEvents()
                ClickTool(Find(Of Ralrolix_Banka_InterniDoklady)(F, "Synaptic_Banka_OstatniDoklady1"), "Add")
                Dim K = Karta(PartnerA, True, 1210, "2104", "Test 021 šablona")
                ' Picking the type raises a message box, which is answered Yes while the combo
                ' value is being set.
                Answering(DialogResult.Yes, Sub() Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(K, "Cbo_Zarazeni").Value = Typ)
                Find(Of Button)(K, "BtnOK").PerformClick()
            End Using
            ID = Doklad("Test 021 šablona")
            ' The journal keeps the account's middle part, 518901, beside the full account that
            ' the template holds.
            Assert.Equal("518901", Value("SELECT UCT_MD_Raw FROM UCTO_Denik WHERE ID_Doklad=@ID AND UCT_MD='000-000-518901-000'", ID) & "")
            Using Kniha As New IxleZa.Ucto.FrmHlavniUcetniKniha
                Kniha.Show()
                Klik(Find(Of Control)(Kniha, "btnNacist"))
                ' Only data rows are keyed, by trimmed account number; a second row with the same
                ' account would make ToDictionary throw.
                Dim Ucty = Find(Of UltraGrid)(Kniha, "Grd").Rows.Cast(Of UltraGridRow).Where(Function(r) r.IsDataRow).ToDictionary(Function(r) Trim(r.Cells("Ucet").Value & ""))
                Assert.Equal(1000D, CDec(Ucty("518901").Cells("ObratRokMD").Value))
                ' 321901 is credited by both template lines (1000 + 210 = 1210), while 518901 is
                ' debited only 1000.
                Assert.Equal(1210D, CDec(Ucty("321901").Cells("ObratRokDL").Value))
            End Using
        Finally
            ' The document itself is removed by Dispose through its "Test 021" note.
            Value("DELETE FROM UCTO_Denik WHERE ID_Doklad=@ID", ID)
            Value("DELETE FROM DOKLADY_InterniDoklady_Predkontace WHERE ID_TypDokladu=@ID; DELETE FROM DOKLADY_CIS_InterniDoklady WHERE ID=@ID", Typ)
        End Try
    End Sub

    <Fact>
    Public Sub NewDocument_LinkedToPartnerCardWithoutPartner_StaysOpenAndCancelRemovesIt()
        Using F As New FrmList_InterniDoklady
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Ralrolix_Banka_InterniDoklady)(F, "Synaptic_Banka_OstatniDoklady1")
            ClickTool(Seznam, "Add")
            ' Add already creates the document's row before any save, so the highest type 8 ID
            ' right after it belongs to this document.
            Dim ID = CInt(Value("SELECT MAX(ID) FROM DOKLADY WHERE ID_TypDokladu=8"))
            Dim K = Karta(0, True, 300, "2103", "Test 021 bez partnera")
            ' The check refuses the save (its message answered) and keeps the card open.
            Answering(DialogResult.OK, Sub() Find(Of Button)(K, "BtnOK").PerformClick())
            Assert.False(K.IsDisposed)
            ' The row exists but its note is still empty, which shows that the refused save wrote
            ' nothing.
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM DOKLADY WHERE ID=@ID AND Poznamka IS NOT NULL AND Poznamka<>''", ID)))
            ' Storno on a new document deletes the row made for it.
            Find(Of Button)(K, "BtnStorno").PerformClick()
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM DOKLADY WHERE ID=@ID", ID)))
        End Using
    End Sub
End Class
