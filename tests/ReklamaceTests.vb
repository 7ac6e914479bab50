' Drives the Reklamace and Vracenky screens end to end, including the modal dialogs they open,
' against a database the tests write into directly. The constructor logs in user 1, maps the
' partner, Reklamace and ZpetneListy interfaces, switches the texts to Czech, and inserts a
' customer, a supplier, and a product with its group. Insert records a delete for each row in
' Made, and Dispose runs those deletes in list order. Modal flows run through Playing: a timer
' takes the top visible form and answers foreign modal boxes Yes while noting their text. When the
' form type of the next scripted step appears, the timer runs that step, while the test polls a
' Done condition. Assertions then read the resulting rows straight from the database.
Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports IxleZa.Reklamace

''' <summary>
''' 027 Reklamace on the SQL Server stand-in, on a partner and a product (card with its group) of
''' the test's own: a customer's claim entered through the claims list (REKLAM_ODBER) and its
''' partner picker, its goods first taken in without the product card, which the claim refuses; the
''' claims list as the supplier claims key opens it (REKLAM_DODAV); a return (VRACENKY) entered
''' for the partner's branch; the claims' task settings saved with Uložit and left with Zavřít.
''' </summary>
<Collection("Start")>
Public Class ReklamaceTests
    Implements IDisposable

    ''' <summary>
    ''' Cleanup SQL, run in list order by Dispose; Insert appends to it, while statements placed at
    ''' index 0 run before all of those appended deletes.
    ''' </summary>
    Private ReadOnly Made As New List(Of String)
    ''' <summary>
    ''' The language active before the constructor switches to Czech; Dispose restores it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    ''' <summary>
    ''' IDs of the rows every test builds on: the customer, the supplier, the product group and the
    ''' product.
    ''' </summary>
    Private ReadOnly Partner, Dodavatel, Skupina, Produkt As Integer

    Public Sub New(Fixture As StartFixture)
        ' Logs in as user 1 and sets the session info and main window before any screen is built.
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' What the program's start maps (IxlezaAppFramework.MapClasses).
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        ' 027's texts are in Czech and Polish only.
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' Maps the Reklamace and ZpetneListy interfaces to this assembly's implementations.
        Core.NETCore.Reklamace.Reklamace.SetNew(PCLReklamace.GetInterface)
        Core.NETCore.ZpetneListy.ZpetnyList.SetNew(PCLZpetneListy.GetInterface)
        ' The customer the claims and returns are entered for.
        Partner = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Zákazník 027', 0)")
        ' The supplier's JeDodavatel_Zkratka, DOD027, is what the supplier claims list shows in
        ' Zkratka_DOD.
        Dodavatel = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, JeDodavatel_Zkratka) VALUES (N'Dodavatel 027', 0, N'DOD027')")
        ' Skupina has no parent; Produkt hangs under it through ID_Parent and names Dodavatel as
        ' its ID_Dodavatel.
        Skupina = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, Nazev_Polozky) VALUES (N'R027', N'Čerpadlo 027')")
        Produkt = Insert("SKLAD_Produkty", "INSERT INTO SKLAD_Produkty (Kod_Zbozi, Nazev_Polozky, ID_Parent, ID_Dodavatel) VALUES (N'R027-D', N'Čerpadlo 027', " & Skupina & ", " & Dodavatel & ")")
        ' These deletes by partner cover rows the screens make, which Insert never records; index
        ' 0 puts them ahead of the deletes of the partner and product rows.
        Made.Insert(0, "DELETE FROM REKLAMACE WHERE ID_Kontakt=" & Partner)
        Made.Insert(0, "DELETE FROM VRACENKY_Polozky WHERE ID_Vracenka IN (SELECT ID FROM VRACENKY WHERE ID_Kontakt=" & Partner & ")")
        Made.Insert(0, "DELETE FROM VRACENKY WHERE ID_Kontakt=" & Partner)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ixleza.Controls.TSaver.ActiveLanguage = Language
        ' Only forms from the Reklamace assembly are disposed; ToList copies OpenForms, since
        ' disposing a form removes it from that collection.
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Assembly Is GetType(Seznam_Reklamace).Assembly Then f.Dispose()
        Next
        ' Each cleanup statement runs on its own through Value.
        For Each s In Made
            Value(s)
        Next
    End Sub

#Region "Helpers"
    ''' <summary>Inserts a row that Dispose removes again.</summary>
    Private Function Insert(Table As String, Sql As String) As Integer
        ' SCOPE_IDENTITY is appended so the insert answers with the new ID, and the matching
        ' delete by that ID is recorded.
        Dim ID = CInt(Value(Sql & "; SELECT SCOPE_IDENTITY()"))
        Made.Add("DELETE FROM " & Table & " WHERE ID=" & ID)
        Return ID
    End Function

    Private Shared Sub WaitFor(Done As Func(Of Boolean))
        ' Pumps messages every 20 ms until Done holds or 60 seconds pass; the Assert after the
        ' loop fails the test on timeout.
        Dim Until = Now.AddSeconds(60)
        Do Until Done() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    Private Shared Sub ClickTool(Bar As UltraToolbarsManager, Key As String)
        ' Calls the toolbar manager's protected OnToolClick with the tool of that key, as a click
        ' on the tool would.
        GetType(UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    Private Shared Function Toolbar(c As Control) As UltraToolbarsManager
        ' The list controls expose their toolbar manager as a property named
        ' UltraToolbarsManager1, public or not, so it is read by reflection.
        Return DirectCast(c.GetType.GetProperty("UltraToolbarsManager1", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(c), UltraToolbarsManager)
    End Function

    Private Shared Sub Click(f As Form, Name As String)
        ' PerformClick on a Windows Forms Button raises Click only when the button can be
        ' selected, so a hidden or disabled button does nothing here.
        Find(Of Button)(f, Name).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs Action while a timer plays the dialogs it opens: each step runs once, in order, on the
    ''' topmost visible form when that form is of the step's kind and ready (Pripraven); message boxes
    ''' are answered Yes and counted in Messages; windows still open after two minutes are cancelled.
    ''' </summary>
    Private Shared Sub Playing(Steps As List(Of KeyValuePair(Of Type, Action(Of Form))), Messages As List(Of String), Action As Action, Done As Func(Of Boolean))
        ' Forms from this assembly are the scripted ones; modal forms from any other assembly are
        ' treated as message boxes, except the partner picker, which steps play.
        Dim Known = GetType(Seznam_Reklamace).Assembly
        ' Deadline for open windows, two minutes from now, checked on each tick.
        Dim Konec = Now.AddMinutes(2)
        Using Tick As New Timer With {.Interval = 200}
            AddHandler Tick.Tick, Sub()
                                      ' Each tick handles only the last visible open form, which
                                      ' is the newest one.
                                      Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible)
                                      If f Is Nothing Then Return
                                      ' Past the deadline, a note is added, Konec is moved to
                                      ' Date.MaxValue, and the tick ends without touching the
                                      ' form.
                                      If Prosle(Konec) Then Messages.Add("Windows still open after 2 minutes") : Konec = Date.MaxValue : Return
                                      If f.Modal AndAlso f.GetType.Assembly IsNot Known AndAlso f.GetType IsNot GetType(Ixleza.Partneri.UI_Seznam) Then
                                          ' The text comes from a non-public msgbox_text field
                                          ' when the form has one, cut to 300 characters, and is
                                          ' joined with the texts of the form's own controls.
                                          Dim fi = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                          Messages.Add(f.Text & ": " & If(fi Is Nothing, "", CStr(fi.GetValue(f)).Substring(0, Math.Min(300, CStr(fi.GetValue(f)).Length))) & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                          ' Setting DialogResult on a modal form closes it, so the
                                          ' box counts as answered Yes.
                                          f.DialogResult = DialogResult.Yes
                                      ElseIf Steps.Count > 0 AndAlso Steps(0).Key Is f.GetType AndAlso Pripraven(f) Then
                                          Dim s = Steps(0)
                                          ' Removed before it runs, so a later tick cannot start
                                          ' the same step again.
                                          Steps.RemoveAt(0)
                                          ' Run from the message loop, not inside this tick, so the dialogs it opens are played too.
                                          f.BeginInvoke(Sub()
                                                            Try
                                                                s.Value.Invoke(f)
                                                            Catch ex As Exception
                                                                ' A failing step is noted with its form type and
                                                                ' message, and the remaining steps are dropped.
                                                                Messages.Add("Step " & f.GetType.Name & ": " & ex.Message)
                                                                Steps.Clear()
                                                            End Try
                                                        End Sub)
                                      End If
                                  End Sub
            Tick.Start()
            ' Action starts the flow only once the timer is running, so every dialog it opens is
            ' seen.
            Action()
            Dim Until = Now.AddSeconds(60)
            ' The same 60-second polling as WaitFor; the two-minute note comes from the timer.
            Do Until Done() OrElse Now > Until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Tick.Stop()
            ' On failure, the message lists the steps left, the open forms (hidden ones marked),
            ' and all notes.
            Assert.True(Done(), "Steps left: " & Steps.Count & "; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(x) x.GetType.Name & If(x.Visible, "", "(hidden)"))) & "; messages: " & String.Join(" | ", Messages))
        End Using
    End Sub

    Private Shared Function KStep(Of T As Form)(Action As Action(Of T)) As KeyValuePair(Of Type, Action(Of Form))
        ' Keyed by T's exact type; the action receives the form cast back to T.
        Return New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Action(DirectCast(f, T)))
    End Function

    ''' <summary>The partner picker (046's list, played once loaded): the partner's row selected, OK.</summary>
    Private Function VybratPartnera() As KeyValuePair(Of Type, Action(Of Form))
        ' The partner's ID is copied into a local for the lambda, which runs later on the picker.
        Dim ID = Partner
        Return KStep(Of Ixleza.Partneri.UI_Seznam)(Sub(f)
                                                      Dim Grid = Find(Of UltraGrid)(f, "Grd")
                                                      ' Clearing first leaves only the partner's row
                                                      ' selected, which the Assert checks through
                                                      ' Selected.Rows(0).
                                                      Grid.Selected.Rows.Clear()
                                                      Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
                                                      Assert.Equal(ID, CInt(Grid.Selected.Rows(0).Cells("ID").Value))
                                                      Click(f, "BtnOK")
                                                  End Sub)
    End Function
#End Region

    <Fact>
    Public Sub ReklamOdber_ReklamaceZakaznika()
        Dim Messages As New List(Of String)
        Dim Odmitnuto As Boolean
        ' Two steps: the partner picker, then the new claim form.
        Dim Steps As New List(Of KeyValuePair(Of Type, Action(Of Form))) From {
            VybratPartnera(),
            KStep(Of Add_Reklamace)(Sub(f)
                                        Find(Of Control)(f, "TxtPopisZavady").Text = "Netěsní"
                                        ' Taking the goods in without the claimed product card: the claim is saved
                                        ' first (answered Yes), then the intake is refused and nothing is booked.
                                        Dim n = Messages.Count
                                        Click(f, "btnSaveToStock")
                                        ' n is the box count before the click; Odmitnuto holds
                                        ' only with exactly n + 2 boxes afterwards and no
                                        ' DOKLADY_Prijemky row naming the partner.
                                        Odmitnuto = Messages.Count = n + 2 AndAlso CInt(Value("SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID", Partner)) = 0
                                        ' The product card is set only after the refused intake,
                                        ' so the final save carries Produkt.
                                        Find(Of Core.ctlProductGroup)(f, "CtlProductGroup1").IDPodprodukt = Produkt
                                        ' Ticking "assessed" proposes the verdict "wait for the supplier".
                                        Find(Of CheckBox)(f, "ChkPosouzeno").Checked = True
                                        Click(f, "BtnOK")
                                    End Sub)}
        Using F As New Seznam_Reklamace With {.ModuleKey = "REKLAM_ODBER"}
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of Synaptic_Reklamace_Seznam)(F, "Synaptic_Reklamace_Seznam1")
            ' The Add tool opens the partner picker first; Done waits until both steps ran and no
            ' Add_Reklamace is open.
            Playing(Steps, Messages, Sub() ClickTool(Toolbar(Seznam), "Add"),
                    Function() Steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of Add_Reklamace).Any)
            Assert.True(Odmitnuto, String.Join(" | ", Messages))
            Dim ID = CInt(Value("SELECT ID FROM REKLAMACE WHERE ID_Kontakt=@ID", Partner))
            Assert.Equal(Produkt, CInt(Value("SELECT ID_Produkt FROM REKLAMACE WHERE ID=@ID", ID)))
            Assert.Equal(4, CInt(Value("SELECT ID_Posouzeni FROM REKLAMACE WHERE ID=@ID", ID)))
            ' ID_Vydejka stays NULL, matching the refused intake.
            Assert.True(IsDBNull(Value("SELECT ID_Vydejka FROM REKLAMACE WHERE ID=@ID", ID)))
            ' & "" turns a NULL number into "", so the NotEqual below also fails when no number
            ' was given.
            Dim Cislo = CStr(Value("SELECT Cislo FROM REKLAMACE WHERE ID=@ID", ID) & "")
            Assert.NotEqual("", Cislo)
            ' Assessed, no resolution yet: the claim waits for the resolution.
            Assert.Equal(CInt(Add_Reklamace.enums_StavReklamace.RozhodnutiReseni), CInt(Value("SELECT STAV_IDStav FROM REKLAMACE WHERE ID=@ID", ID)))
            ' After a refresh, the list must show the claim by its number.
            ClickTool(Toolbar(Seznam), "Aktualizovat")
            Assert.Contains(Find(Of UltraGrid)(Seznam, "Grd").Rows.Cast(Of UltraGridRow), Function(r) CStr(r.Cells("Cislo").Value & "") = Cislo)
        End Using
    End Sub

    <Fact>
    Public Sub ReklamDodav_SeznamUkazujeDodavatele()
        ' A claim with no FILES yet; the two attachments below point at it through AttachDocID.
        Dim ID = Insert("REKLAMACE", "INSERT INTO REKLAMACE (Cislo, ID_Kontakt, ID_Produkt, ID_Stredisko, ID_Uzivatel, DT_Prijeti, Mnozstvi) VALUES (N'R027-1', " & Partner & ", " & Produkt & ", 1, 1, getdate(), 1)")
        ' Two attachments, one of them with no deleted flag: the claim stays one row.
        Insert("FILES", "INSERT INTO FILES (F_Nazev, AttachDocID, AttachDocType, Deleted) VALUES (N'R027-1.pdf', " & ID & ", 350, NULL)")
        Insert("FILES", "INSERT INTO FILES (F_Nazev, AttachDocID, AttachDocType, Deleted) VALUES (N'R027-2.pdf', " & ID & ", 350, 0)")
        Using F As New Seznam_Reklamace With {.ModuleKey = "REKLAM_DODAV"}
            F.Show()
            Application.DoEvents()
            Dim Grid = Find(Of UltraGrid)(Find(Of Synaptic_Reklamace_Seznam)(F, "Synaptic_Reklamace_Seznam1"), "Grd")
            ' Polls until the claim's row shows, for up to 60 seconds.
            WaitFor(Function() Grid.Rows.Cast(Of UltraGridRow).Any(Function(r) CInt(r.Cells("ID").Value) = ID))
            Dim Radek = Assert.Single(Grid.Rows.Cast(Of UltraGridRow).Where(Function(r) CInt(r.Cells("ID").Value) = ID))
            ' Zkratka_DOD comes from the product's supplier through ID_Dodavatel: DOD027.
            Assert.Equal("DOD027", CStr(Radek.Cells("Zkratka_DOD").Value & ""))
            ' The customer's name, compared after Trim.
            Assert.Equal("Zákazník 027", CStr(Radek.Cells("Odberatel_Dodavatel").Value & "").Trim)
            Assert.Equal(2, CInt(Radek.Cells("PocetPriloh").Value))
        End Using
    End Sub

    <Fact>
    Public Sub Vracenky_ZpetnyList()
        ' A branch of the customer: Je_Provozovna 1 and ID_Centraly pointing at Partner.
        Dim Provozovna = Insert("SYSTEM_Kontakty", "INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, Je_Provozovna, ID_Centraly) VALUES (N'Provozovna 027', 0, 1, " & Partner & ")")
        Dim Messages As New List(Of String)
        Dim Steps As New List(Of KeyValuePair(Of Type, Action(Of Form))) From {
            VybratPartnera(),
            KStep(Of Add_Vracenka)(Sub(f)
                                       ' The goods come back from the partner's branch.
                                       Dim Prijemce = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(f, "cboPrijemce")
                                       ' The recipient is picked by the item whose DataValue is
                                       ' the branch's ID; First throws if the branch is not
                                       ' offered.
                                       Prijemce.SelectedItem = Prijemce.Items.Cast(Of Infragistics.Win.ValueListItem).First(Function(i) CInt(i.DataValue) = Provozovna)
                                       Find(Of Control)(f, "TxtPoznamka").Text = "Vráceno 027"
                                       Click(f, "BtnOK")
                                   End Sub)}
        Using F As New Seznam_Vracenky With {.ModuleKey = "VRACENKY"}
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of ctlVratky)(F, "Synaptic_Vracenky_Seznam1")
            ' The Add tool opens the partner picker, then Add_Vracenka.
            Playing(Steps, Messages, Sub() ClickTool(Toolbar(Seznam), "Add"),
                    Function() Steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of Add_Vracenka).Any)
            ' The return is found through the customer, and its recipient must be the branch.
            Dim ID = CInt(Value("SELECT ID FROM VRACENKY WHERE ID_Kontakt=@ID", Partner))
            Assert.NotEqual("", CStr(Value("SELECT Cislo FROM VRACENKY WHERE ID=@ID", ID) & ""))
            Assert.Equal(Provozovna, CInt(Value("SELECT ID_Prijemce FROM VRACENKY WHERE ID=@ID", ID)))
            Assert.Equal("Vráceno 027", CStr(Value("SELECT Poznamka FROM VRACENKY WHERE ID=@ID", ID)))
        End Using
    End Sub
    ''' <summary>
    ''' A return (VRACENKY) of the customer, who has no branch: its item's Add (Synaptic_Vracenky_Polozky)
    ''' opens the item for the customer, whose "Vybrat" lists the goods sold to the customer; the item
    ''' picked is stored with the customer and the sale's document.
    ''' </summary>
    <Fact>
    Public Sub Vracenky_PolozkaZProdanehoZbozi()
        ' A sale to the customer: invoice F027-1, issue document V027-1 tied to it by ID_Doklad,
        ' and one line of two units of Produkt at 470 each, 940 in all.
        Dim Faktura = Insert("DOKLADY", "INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, Cislo_Dokladu, Datum) VALUES (2, 1, " & Partner & ", N'F027-1', getdate())")
        Dim Vydejka = Insert("DOKLADY_Prijemky", "INSERT INTO DOKLADY_Prijemky (ID_Typ, ID_Dodavatel, ID_Sklad, ID_Doklad, Cislo, Datum) VALUES (2, " & Partner & ", 1, " & Faktura & ", N'V027-1', getdate())")
        Insert("DOKLADY_Polozky", "INSERT INTO DOKLADY_Polozky (ID_Prijemka, ID_Doklad, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve, Cena_Celkem_PoSleve) VALUES (" & Vydejka & ", " & Faktura & ", 1, " & Produkt & ", 2, 470, 940)")
        ' The return head is made with Value, not Insert; the constructor's deletes by ID_Kontakt
        ' remove it and its items.
        Dim ID = CInt(Value("INSERT INTO VRACENKY (ID_Kontakt, Datum) VALUES (" & Partner & ", getdate()); SELECT SCOPE_IDENTITY()"))
        Dim Prodano As Integer = -1
        ' Add_Vracenka is shown modally for this existing return; the next delegates act on the
        ' return form, on the item form (Polozka) and on the goods list (Prehled).
        Dialogy(Sub()
                    Using F As New Add_Vracenka(ID, False)
                        F.ShowDialog()
                    End Using
                End Sub,
                Sub(F)
                    ' Adds an item through the items list's Add tool, then closes the return with
                    ' BtnOK.
                    Dialogove.Nastroj(Find(Of Synaptic_Vracenky_Polozky)(F, "Synaptic_Vracenky_Polozky1"), "Add")
                    Click(F, "BtnOK")
                End Sub,
                Sub(Polozka)
                    ' BtnVybrat opens the goods list; the reason, OptVina_Zakaznik and a quantity
                    ' of 1 of the 2 sold are then set before BtnOk.
                    Klik(Find(Of Control)(Polozka, "BtnVybrat"))
                    Find(Of Control)(Polozka, "CboDuvodVraceni").Text = "Nevyhovuje"
                    Find(Of RadioButton)(Polozka, "OptVina_Zakaznik").Checked = True
                    Find(Of Ixleza.Controls.INumericEditor)(Polozka, "nm_Mnozstvi").Value = 1
                    Klik(Find(Of Control)(Polozka, "BtnOk"))
                End Sub,
                Sub(Prehled)
                    Dim Grd = Find(Of UltraGrid)(Prehled, "Grd")
                    ' The row count of the goods list, checked below to be exactly one sale line.
                    Prodano = Grd.Rows.Count
                    Grd.Rows(0).Selected = True
                    Klik(Find(Of Control)(Prehled, "btnOK"))
                End Sub)
        Assert.Equal(1, Prodano)
        ' The stored item must carry the customer and the invoice as its document.
        Assert.Equal(Partner, CInt(Value("SELECT ID_Kontakt FROM VRACENKY_Polozky WHERE ID_Vracenka=@ID", ID)))
        Assert.Equal(Faktura, CInt(Value("SELECT ID_Doklad FROM VRACENKY_Polozky WHERE ID_Vracenka=@ID", ID)))
    End Sub

    ''' <summary>
    ''' A returned item resolved as a refund, with its sale line and no issue slip: the returns list's
    ''' Add_Dobropis makes the customer's credit note, and the item is linked to the credit note's
    ''' stock document.
    ''' </summary>
    <Fact>
    Public Sub Vracenky_DobropisKVracenePolozce()
        ' The credit note's rows are deleted by partner. Insert(0) reverses these four, so the
        ' lines and stock documents, which find their parent through DOKLADY, are removed before
        ' DOKLADY itself.
        Made.Insert(0, "DELETE FROM SKLAD_Karty WHERE ID_Produkt=" & Produkt)
        Made.Insert(0, "DELETE FROM DOKLADY WHERE ID_Kontakt=" & Partner)
        Made.Insert(0, "DELETE FROM DOKLADY_Prijemky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")")
        Made.Insert(0, "DELETE FROM DOKLADY_Polozky WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE ID_Kontakt=" & Partner & ")")
        Dim Faktura = Insert("DOKLADY", "INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, Cislo_Dokladu, Datum) VALUES (2, 1, " & Partner & ", N'F027-2', getdate())")
        ' A sale line with no issue document; it names the invoice only.
        Dim Prodej = Insert("DOKLADY_Polozky", "INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_Produkt, Mnozstvi_Vydej, Cena_MJ_PoSleve, Cena_Celkem_PoSleve) VALUES (" & Faktura & ", 1, " & Produkt & ", 2, 470, 940)")
        Dim Vracenka = CInt(Value("INSERT INTO VRACENKY (ID_Kontakt, ID_Stredisko, Datum) VALUES (" & Partner & ", 1, getdate()); SELECT SCOPE_IDENTITY()"))
        ' The item names the sale line through ID_Doklad_Polozka and has ID_Reseni 1 and quantity
        ' 1.
        Dim ID = CInt(Value("INSERT INTO VRACENKY_Polozky (ID_Vracenka, ID_Kontakt, ID_Skupina, ID_Produkt, ID_Doklad, ID_Doklad_Polozka, Mnozstvi, ID_Reseni) VALUES (" & Vracenka & ", " & Partner & ", " & Skupina & ", " & Produkt & ", " & Faktura & ", " & Prodej & ", 1, 1); SELECT SCOPE_IDENTITY()"))
        Dim Messages As New List(Of String)
        Using F As New Seznam_Vracenky With {.ModuleKey = "VRACENKY"}
            F.Show()
            Application.DoEvents()
            Dim Seznam = Find(Of ctlVratky)(F, "Synaptic_Vracenky_Seznam1")
            Dim Grid = Find(Of UltraGrid)(Seznam, "Grd")
            ' Rows are matched by ID_Polozka, the item's ID, since the list shows items.
            WaitFor(Function() Grid.Rows.Cast(Of UltraGridRow).Any(Function(r) CInt(r.Cells("ID_Polozka").Value) = ID))
            Grid.Selected.Rows.Clear()
            Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID_Polozka").Value) = ID).Selected = True
            ' No scripted steps, so every modal box from another assembly is answered Yes; Done
            ' waits for RS_Dobropis_ID (NULL read as -1) to be positive and for no modal form to
            ' remain.
            Playing(New List(Of KeyValuePair(Of Type, Action(Of Form))), Messages, Sub() ClickTool(Toolbar(Seznam), "Add_Dobropis"),
                    Function() CInt(Value("SELECT isnull(RS_Dobropis_ID,-1) FROM VRACENKY_Polozky WHERE ID=@ID", ID)) > 0 AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(x) x.Modal))
        End Using
        ' The credit note's stock document is the DOKLADY_Prijemky row whose ID_Doklad is the
        ' credit note, and the item's ID_Vydejka must point at it.
        Dim Dobropis = CInt(Value("SELECT RS_Dobropis_ID FROM VRACENKY_Polozky WHERE ID=@ID", ID))
        Dim Vydejka = CInt(Value("SELECT ID FROM DOKLADY_Prijemky WHERE ID_Doklad=@ID", Dobropis))
        Assert.Equal(Vydejka, CInt(Value("SELECT ID_Vydejka FROM VRACENKY_Polozky WHERE ID=@ID", ID)))
    End Sub

    <Fact>
    Public Sub NastaveniUkolu_UlozitAZavrit()
        ' Added at the end, so after the test the settings row with ID -1 gets IDU_Prijeti_LIMIT
        ' NULL back.
        Made.Add("UPDATE REKLAMACE_Nastaveni_Ukoly SET IDU_Prijeti_LIMIT=NULL WHERE ID=-1")
        Dim Messages As New List(Of String)
        ' Uložit saves the task settings and closes; Zavřít closes without saving.
        Dim Steps As New List(Of KeyValuePair(Of Type, Action(Of Form))) From {
            KStep(Of NastaveniUkoluRK)(Sub(f)
                                           ' NM_Prijeti is filled through its Text.
                                           Find(Of Control)(f, "NM_Prijeti").Text = "5"
                                           Click(f, "BtnOK")
                                       End Sub),
            KStep(Of NastaveniUkoluRK)(Sub(f)
                                           Find(Of Control)(f, "NM_Prijeti").Text = "9"
                                           Click(f, "BtnStorno")
                                       End Sub)}
        Using F As New Seznam_Reklamace With {.ModuleKey = "REKLAM_ODBER"}
            F.Show()
            Application.DoEvents()
            Dim Bar = Toolbar(Find(Of Synaptic_Reklamace_Seznam)(F, "Synaptic_Reklamace_Seznam1"))
            ' The Seting tool opens the settings; this Done waits for one step used (Count 1) and
            ' the dialog closed.
            Playing(Steps, Messages, Sub() ClickTool(Bar, "Seting"), Function() Steps.Count = 1 AndAlso Not Application.OpenForms.OfType(Of NastaveniUkoluRK).Any)
            ' 5 was saved by BtnOK.
            Assert.Equal(5, CInt(Value("SELECT IDU_Prijeti_LIMIT FROM REKLAMACE_Nastaveni_Ukoly WHERE ID=-1")))
            ' The second step plays on a second opening of the same dialog, leaving Count 0.
            Playing(Steps, Messages, Sub() ClickTool(Bar, "Seting"), Function() Steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of NastaveniUkoluRK).Any)
            ' Still 5, because BtnStorno left the 9 unsaved.
            Assert.Equal(5, CInt(Value("SELECT IDU_Prijeti_LIMIT FROM REKLAMACE_Nastaveni_Ukoly WHERE ID=-1")))
        End Using
    End Sub
End Class
