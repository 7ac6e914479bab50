' The constructor sets the session and language, registers the partner and contract classes, and
' changes two settings of user 1. It seeds two partners with one contract each, the first of
' centre 1 and the second of centre 2, plus a document of 1000 on the first contract with a
' payment of 400. Each row it inserts and each setting it changes leaves an undo statement in
' Made. Dispose closes the contracts part's forms, deletes the tests' own contracts and documents,
' then runs Made. The tests reach the list through Otevrit, press its toolbar through Klik, answer
' message boxes through Answering and check both the grid and the rows.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Smlouvy

''' <summary>
''' 048 Smlouvy (menu key SMLOUVY_SEZNAM, FrmSeznamSmluv) on the SQL Server stand-in: two partners
''' with a contract each, one with an item (a document of 1000) paid in part (400); the list shows
''' both with the balance; a new contract for a partner and an edit through the contract card
''' (FrmSmlouva); the card refuses a contract without its second party; a contract deleted from the
''' list takes its items with it; a role limited to the session's centre sees that centre's contracts.
''' </summary>
<Collection("Start")>
Public Class SmlouvyTests
    Implements IDisposable

    ' User setting: forms open inside the main window (020's MainForm shows them as its children).
    Private Const SetInsideMainWindow As Integer = 30000010

    ''' <summary>
    ''' Undo statements that Dispose runs in list order: Insert puts each delete at the front, so
    ''' rows are deleted newest first (payment, document, contracts, partners), and Add puts the
    ''' setting restores last.
    ''' </summary>
    Private ReadOnly Made As New List(Of String)
    ''' <summary>
    ''' Saved so Dispose can restore the language the constructor overrides.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    ''' <summary>
    ''' Field initializers run before the constructor body, so this reads the setting before the
    ''' constructor changes it.
    ''' </summary>
    Private ReadOnly Vsechna As Object = Value("SELECT set_VsechnaStrediska FROM UZIVATELE WHERE ID=1")
    Private ReadOnly Partner1, Partner2, Smlouva1, Smlouva2, Doklad As Integer
    ''' <summary>
    ''' The codebook IDs are looked up by caption, so the tests do not depend on their numbers.
    ''' </summary>
    Private ReadOnly Kupni As Integer = CInt(Value("SELECT ID FROM a_Ciselnik WHERE CiselnikID=48001 AND Val_1=N'Kupní smlouva'"))
    Private ReadOnly Najemni As Integer = CInt(Value("SELECT ID FROM a_Ciselnik WHERE CiselnikID=48001 AND Val_1=N'Nájemní smlouva'"))
    Private ReadOnly Kupujici As Integer = CInt(Value("SELECT ID FROM a_Ciselnik WHERE CiselnikID=48002 AND Val_1=N'Kupující'"))

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' As MapClasses hands the parts' classes to Core.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Core.NETCore.Doklady.Ostatni.Smlouva.SetNew(PCLSmlouvy.GetNew)
        ' The language the login sets; the part's captions are looked up by it.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' Delete then insert, so the setting ends up '1' whether or not the user already had a
        ' row.
        Value("DELETE FROM GLOBAL_Setting_User WHERE SET_ID=" & SetInsideMainWindow & " AND SET_IDUser=1; INSERT INTO GLOBAL_Setting_User (SET_ID, SET_IDUser, SET_VALUE) VALUES (" & SetInsideMainWindow & ", 1, '1')")
        Made.Add("DELETE FROM GLOBAL_Setting_User WHERE SET_ID=" & SetInsideMainWindow & " AND SET_IDUser=1")
        ' The user sees every centre's contracts (the second contract is of centre 2).
        Value("UPDATE UZIVATELE SET set_VsechnaStrediska=1 WHERE ID=1")
        ' A NULL setting is restored as NULL rather than as an empty value.
        Made.Add("UPDATE UZIVATELE SET set_VsechnaStrediska=" & If(IsDBNull(Vsechna), "NULL", CStr(Vsechna)) & " WHERE ID=1")
        Partner1 = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Stavby 048', 0)")
        Partner2 = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Nájmy 048', 0)")
        ' The buyer position as second party makes the list show "Kupující : Stavby 048"; the
        ' second contract has no position and belongs to centre 2.
        Smlouva1 = Insert("SMLOUVY", "INSERT INTO SMLOUVY (Cislo, Cislo_2, ID_Typ, ID_Kontakt, ID_Pozice_2, ID_Stredisko, Datum, Platnost_Od, Predmet) VALUES (N'S048-1', N'K-1', " & Kupni & ", " & Partner1 & ", " & Kupujici & ", 1, getdate(), getdate(), N'Dodávka oken')")
        Smlouva2 = Insert("SMLOUVY", "INSERT INTO SMLOUVY (Cislo, Cislo_2, ID_Typ, ID_Kontakt, ID_Stredisko, Datum, Platnost_Od, Predmet) VALUES (N'S048-2', N'N-2', " & Najemni & ", " & Partner2 & ", 2, getdate(), getdate(), N'Nájem skladu')")
        Doklad = Insert("DOKLADY", "INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Smlouva, ID_TypZavazku, Datum, Datum_Splatnost, VariabilniSymbol, Castka, ID_Mena) VALUES (3, 15555, " & Smlouva1 & ", 1, getdate(), getdate(), N'480001', 1000, 1)")
        ' 1000 less 400 gives the balance of 600 that the list test expects.
        Insert("DOKLADY_Uhrady", "INSERT INTO DOKLADY_Uhrady (ID_Doklad, Castka) VALUES (" & Doklad & ", 400)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' ToList copies the open forms first, because disposing a form removes it from
        ' Application.OpenForms during the loop.
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(PCLSmlouvy).Assembly Then f.Dispose()
        Next
        ' Documents and contracts made by the tests themselves are not in Made, so they are caught
        ' by the seeded partners and by the "048" in their subjects.
        Value("DELETE FROM DOKLADY WHERE ID_Smlouva IN (SELECT ID FROM SMLOUVY WHERE ID_Kontakt IN (" & Partner1 & ", " & Partner2 & "))")
        Value("DELETE FROM SMLOUVY WHERE ID_Kontakt IN (" & Partner1 & ", " & Partner2 & ") OR Predmet LIKE N'%048%'")
        For Each s In Made
            Value(s)
        Next
    End Sub

#Region "Helpers"
    ''' <summary>Inserts a row that Dispose removes again.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        ' Inserted at the front so a row is deleted before the rows it refers to, which were
        ' inserted earlier.
        Made.Insert(0, "DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    ''' <summary>Opens the list as MainForm's RunModuleInternal does for SMLOUVY_SEZNAM (right 124).</summary>
    Private Shared Function Otevrit() As FrmSeznamSmluv
        ' Fails the test unless the seeded user holds right 124.
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(124))
        Dim F As New FrmSeznamSmluv
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Shared Function Grid(F As FrmSeznamSmluv) As UltraGrid
        Return Find(Of UltraGrid)(F, "Grd")
    End Function

    Private Shared Function Row(F As FrmSeznamSmluv, ID As Integer) As UltraGridRow
        ' Returns Nothing when the contract is not in the grid, which the centre and delete tests
        ' assert.
        Return Grid(F).Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) CInt(r.Cells("ID").Value) = ID)
    End Function

    ''' <summary>Clicks a tool of the list's toolbar (Add, Edit, Delete).</summary>
    Private Shared Sub Klik(F As FrmSeznamSmluv, Key As String)
        ' The toolbar manager is a non-public property of Synaptic_Smlouvy, so it is read by
        ' reflection.
        Dim Bar = DirectCast(GetType(Synaptic_Smlouvy).GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Find(Of Synaptic_Smlouvy)(F, "Synaptic_Smlouvy1")), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        ' Calls the manager's protected OnToolClick with the tool of that key, so the tool's click
        ' handlers run as on a real click.
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    Private Shared Sub Vybrat(F As FrmSeznamSmluv, ID As Integer)
        ' Cleared first, so the action applies to this contract only.
        Grid(F).Selected.Rows.Clear()
        Row(F, ID).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Action, answering each message box it shows with Answer; returns their count.</summary>
    Private Shared Function Answering(Answer As DialogResult, Action As Action) As Integer
        Dim Answered As New List(Of Form)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' The newest visible modal form not answered yet; each box
                                      ' is answered once, and the list's count tells how many
                                      ' boxes appeared.
                                      Dim Box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Answered.Contains(x))
                                      If Box Is Nothing Then Return
                                      Answered.Add(Box)
                                      ' Posted so the result is applied after the tick handler
                                      ' returns; the box then closes and Action continues.
                                      Box.BeginInvoke(New MethodInvoker(Sub() Box.DialogResult = Answer))
                                  End Sub
            Tick.Start()
            Action()
            Tick.Stop()
        End Using
        Return Answered.Count
    End Function

    ''' <summary>The contract card that Add or Edit opened.</summary>
    Private Shared Function Karta() As FrmSmlouva
        ' Last throws if no card is visible, so a missing card fails the test here.
        Return Application.OpenForms.OfType(Of FrmSmlouva).Last(Function(x) x.Visible)
    End Function

    Private Shared Sub OK(K As FrmSmlouva)
        ' The card's save path; a refused card stays visible, which the tests check through
        ' K.Visible.
        Find(Of Button)(K, "BtnOK").PerformClick()
        Application.DoEvents()
    End Sub
#End Region

    <Fact>
    Public Sub SMLOUVY_SEZNAM_ListsContractsWithTheirBalance()
        Using F = Otevrit()
            Dim R = Row(F, Smlouva1)
            Assert.Equal("S048-1", R.Cells("CisloInterni").Value)
            Assert.Equal("K-1", R.Cells("Cislo").Value)
            Assert.Equal("Kupní smlouva", R.Cells("Typ").Value)
            Assert.Equal("Kupující : Stavby 048", R.Cells("Strana2").Value)
            ' The item of 1000 less its payment of 400.
            Assert.Equal(600.0, CDbl(R.Cells("Castka").Value))
            Assert.StartsWith("Pohledávka", CStr(R.Cells("CastkaTyp").Value))
            R = Row(F, Smlouva2)
            Assert.Equal(0.0, CDbl(R.Cells("Castka").Value))
            Assert.Equal("Není závazek ani pohledávka", R.Cells("CastkaTyp").Value)
        End Using
    End Sub

    <Fact>
    Public Sub NewContractForAPartner_IsNumberedAndListed()
        Using F = Otevrit()
            Klik(F, "Add")
            Dim K = Karta()
            Find(Of Ixleza.Partneri.ctlPartner)(K, "AX_Zakaznik2").IDKontakt = Partner2
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(K, "ContractTypeCombo").Value = Najemni
            Find(Of Control)(K, "TxtCislo").Text = "N-3"
            Find(Of Control)(K, "TxtPredmet").Text = "Nájem kanceláře 048"
            OK(K)
            Assert.False(K.Visible)
            Dim ID = CInt(Value("SELECT ID FROM SMLOUVY WHERE Cislo_2=N'N-3'"))
            Assert.Equal(Partner2, CInt(Value("SELECT ID_Kontakt FROM SMLOUVY WHERE ID=@ID", ID)))
            Assert.Equal(Najemni, CInt(Value("SELECT ID_Typ FROM SMLOUVY WHERE ID=@ID", ID)))
            Assert.Equal(1, CInt(Value("SELECT ID_Zavedl FROM SMLOUVY WHERE ID=@ID", ID)))
            Assert.Equal(1, CInt(Value("SELECT ID_Stredisko FROM SMLOUVY WHERE ID=@ID", ID)))
            ' The final number of the contracts' series, not the temporary one.
            Assert.NotEqual("", CStr(Value("SELECT Cislo FROM SMLOUVY WHERE ID=@ID", ID) & ""))
            ' The list is reloaded before the new contract is looked up in its grid.
            Find(Of Synaptic_Smlouvy)(F, "Synaptic_Smlouvy1").Nacist()
            Assert.Equal("Nájem kanceláře 048", Row(F, ID).Cells("Poznamka").Value)
        End Using
    End Sub

    <Fact>
    Public Sub EditFromTheList_SavesTheCard()
        Using F = Otevrit()
            Vybrat(F, Smlouva1)
            Klik(F, "Edit")
            Dim K = Karta()
            Assert.Equal("K-1", Find(Of Control)(K, "TxtCislo").Text)
            Assert.Equal(Partner1, Find(Of Ixleza.Partneri.ctlPartner)(K, "AX_Zakaznik2").IDKontakt)
            Find(Of Control)(K, "TxtPredmet").Text = "Dodávka a montáž oken"
            Find(Of CheckBox)(K, "ChkNeurcito").Checked = True
            OK(K)
            Assert.Equal("Dodávka a montáž oken", Value("SELECT Predmet FROM SMLOUVY WHERE ID=@ID", Smlouva1))
            Assert.Equal(1, CInt(Value("SELECT Platnost_Do_Neurcito FROM SMLOUVY WHERE ID=@ID", Smlouva1)))
            ' The number a contract already has stays.
            Assert.Equal("S048-1", Value("SELECT Cislo FROM SMLOUVY WHERE ID=@ID", Smlouva1))
        End Using
    End Sub

    <Fact>
    Public Sub NewContractWithoutSecondParty_IsRefusedAndCancelledLeavesNoRow()
        ' All contracts are counted, because the card reserves a row for a new contract before it
        ' is saved.
        Dim Pocet = CInt(Value("SELECT COUNT(*) FROM SMLOUVY"))
        Using F = Otevrit()
            Klik(F, "Add")
            Dim K = Karta()
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(K, "ContractTypeCombo").Value = Kupni
            Find(Of Control)(K, "TxtPredmet").Text = "Bez strany 048"
            ' Exactly one message box appears for the missing second party.
            Assert.Equal(1, Answering(DialogResult.OK, Sub() OK(K)))
            ' The card stays open and nothing is saved.
            Assert.True(K.Visible)
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM SMLOUVY WHERE Predmet=N'Bez strany 048'")))
            ' With a party but no type it is refused too.
            Find(Of Ixleza.Partneri.ctlPartner)(K, "AX_Zakaznik2").IDKontakt = Partner1
            ' -1 clears the contract type.
            Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(K, "ContractTypeCombo").Value = -1
            Assert.Equal(1, Answering(DialogResult.OK, Sub() OK(K)))
            Assert.True(K.Visible)
            ' Storno drops the row reserved for the new contract.
            Find(Of Button)(K, "BtnStorno").PerformClick()
            Application.DoEvents()
            ' After Storno the total is back to the count taken before Add.
            Assert.Equal(Pocet, CInt(Value("SELECT COUNT(*) FROM SMLOUVY")))
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyItems_TheBaseDateOnceAndOneItemAMonthAfterIt()
        ' The generator as the items' Navrhar tool opens it (monthly is its default period).
        Using G As New GeneratorPolozek(Smlouva2)
            G.Show()
            Find(Of Control)(G, "TxtVarSymbol").Text = "480200"
            ' Two months after the base date: the base date once plus one item a month gives 1 + 2
            ' = 3 documents, each due on a different date.
            Find(Of NumericUpDown)(G, "nmMesic").Value = 2
            Find(Of Button)(G, "BtnOK").PerformClick()
            Application.DoEvents()
        End Using
        Assert.Equal(3, CInt(Value("SELECT COUNT(*) FROM DOKLADY WHERE ID_Smlouva=@ID", Smlouva2)))
        Assert.Equal(3, CInt(Value("SELECT COUNT(DISTINCT Datum_Splatnost) FROM DOKLADY WHERE ID_Smlouva=@ID", Smlouva2)))
    End Sub

    <Fact>
    Public Sub DeleteFromTheList_RemovesTheContractWithItsItems()
        Using F = Otevrit()
            Vybrat(F, Smlouva1)
            ' Answered No: nothing goes.
            Assert.Equal(1, Answering(DialogResult.No, Sub() Klik(F, "Delete")))
            Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM SMLOUVY WHERE ID=@ID", Smlouva1)))
            ' Selected again before the second delete.
            Vybrat(F, Smlouva1)
            Assert.Equal(1, Answering(DialogResult.Yes, Sub() Klik(F, "Delete")))
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM SMLOUVY WHERE ID=@ID", Smlouva1)))
            ' The seeded document of the contract is deleted with it.
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM DOKLADY WHERE ID=@ID", Doklad)))
            Assert.Null(Row(F, Smlouva1))
            Assert.NotNull(Row(F, Smlouva2))
        End Using
    End Sub

    <Fact>
    Public Sub RoleForTheSessionCentre_ShowsThatCentresContractsOnly()
        Dim Role = Insert("UZIVATELE_Role", "INSERT INTO UZIVATELE_Role (Nazev) VALUES (N'Smlouvy 048')")
        ' The role's section option limits contracts to the session's centre; both role rows are
        ' put in Made and removed by Dispose.
        Insert("UZIVATELE_Role_Sekce", "INSERT INTO UZIVATELE_Role_Sekce (ID_Role, ID_Sekce, ID_Volba) VALUES (" & Role & ", " & CInt(Core.NETCore.Users.User.RoleSectionFilter.Smlouvy) & ", " & CInt(Core.NETCore.Users.User.RoleSectionOption.VlastniStrediskoPouzeZaznamyKtereVlastnim) & ")")
        Dim Puvodni = Value("SELECT ID_Role FROM UZIVATELE WHERE ID=1")
        ' Given the role for this test only; the Finally block puts back the role the user had.
        Value("UPDATE UZIVATELE SET ID_Role=@ID WHERE ID=1", Role)
        Try
            ' The role wins over the user's setting to see every centre.
            Using F = Otevrit()
                Assert.NotNull(Row(F, Smlouva1))
                Assert.Null(Row(F, Smlouva2))
            End Using
        Finally
            ' A NULL role is restored as NULL.
            Value("UPDATE UZIVATELE SET ID_Role=" & If(IsDBNull(Puvodni), "NULL", CStr(Puvodni)) & " WHERE ID=1")
        End Try
    End Sub

    <Fact>
    Public Sub WithoutRoleOrAllCentresSetting_TheSessionCentreOnly()
        ' Turned off for this test only; Dispose runs the restore that the constructor put in
        ' Made.
        Value("UPDATE UZIVATELE SET set_VsechnaStrediska=0 WHERE ID=1")
        Using F = Otevrit()
            Assert.NotNull(Row(F, Smlouva1))
            Assert.Null(Row(F, Smlouva2))
        End Using
    End Sub
End Class
