' Tests in the "Start" collection for the deposit-card screen FrmASTZalohy, running against a live
' database. The constructor sets a user and the main window, then NewKarta inserts a supplier, a
' product with a subproduct, a card, and two documents with one line each. Dispose deletes those
' rows by the card's ID and the fixed names. xUnit builds a new instance for each test, so each
' test inserts and removes its own card. Each test opens the form, finds controls by name and
' picks out the card's row by IDKarta, so other cards in the database do not affect the result.
' The card tests call the list's private Edit method through reflection and take the opened
' ASTZaloha form from Application.OpenForms.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.ASTZalohy

''' <summary>
''' Menu key SKLAD_ZALOHY (IxleZa.ASTZalohy.FrmASTZalohy) through 004's own code on the SQL Server
''' stand-in: the list of deposit cards for returnable packaging, and one card opened from it with
''' its totals and the document lines that moved it, each with its running balance.
''' </summary>
<Collection("Start")>
Public Class ASTZalohyTests
    Implements IDisposable
    ''' <summary>
    ''' ID of the AST_Karty row that NewKarta inserted; Row, Dispose and the line updates all key on
    ''' it.
    ''' </summary>
    Private ReadOnly IDKarta As Integer

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' The card is made after the user is set, and it is made again for every test instance.
        IDKarta = NewKarta()
    End Sub

    ''' <summary>Removes what NewKarta made, so other screens' lists do not see it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The documents are deleted before the lines because the subquery finds them through the
        ' lines; in the other order it would match nothing. After the last test the receipt line
        ' points at the invoice, so that invoice is the document deleted here.
        Value("DELETE DOKLADY WHERE ID IN (SELECT ID_Doklad FROM DOKLADY_Polozky WHERE ID_ASTKarta=@ID); DELETE DOKLADY_Polozky WHERE ID_ASTKarta=@ID", IDKarta)
        ' Both SKLAD_Produkty rows share Kod_Zbozi AST-PREP, so one delete removes the product and
        ' its subproduct.
        Value("DELETE DOKLADY_CIS_Typy WHERE Nazev=N'Příjemka AST'; DELETE SKLAD_Produkty WHERE Kod_Zbozi=N'AST-PREP'; DELETE SKLAD_CIS_Nazvy WHERE Nazev=N'Přepravka AST'; DELETE SYSTEM_Kontakty WHERE NazevFirmy=N'Pivovar Zálohy'; DELETE AST_Karty WHERE ID=@ID", IDKarta)
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' A crate (supplier Pivovar, short code PIV) with a card that received 10, issued 4 and took 1
    ''' back from a customer; its lines: receipt of 10 (oldest), issue of 4.
    ''' </summary>
    Private Shared Function NewKarta() As Integer
        ' Each INSERT ends with SELECT SCOPE_IDENTITY() so the next row can refer to it. The one
        ' extra argument to Value fills @ID, so any other IDs are joined into the SQL text.
        Dim IDDodavatel = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu, JeDodavatel_Zkratka) VALUES (N'Pivovar Zálohy', 0, N'PIV'); SELECT SCOPE_IDENTITY()"))
        Dim IDNazev = CInt(Value("INSERT INTO SKLAD_CIS_Nazvy (Nazev, ID_Sortiment) VALUES (N'Přepravka AST', 0); SELECT SCOPE_IDENTITY()"))
        Dim IDProdukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Nazev, ID_Level) VALUES (N'AST-PREP', @ID, 1); SELECT SCOPE_IDENTITY()", IDNazev))
        ' The level-2 row under the product carries the supplier; the card refers to both rows.
        Dim IDPodprodukt = CInt(Value("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Parent, ID_Level, ID_Dodavatel) VALUES (N'AST-PREP', " & IDProdukt & ", 2, @ID); SELECT SCOPE_IDENTITY()", IDDodavatel))
        ' The totals agree with the lines: 10 bought − 4 sold + 1 returned by a customer − 0
        ' returned to the supplier gives the MJ_Zustatek of 7. The large Hodnota_Zustatek makes
        ' the card's grouped number format show its separators.
        Dim ID = CInt(Value("INSERT INTO AST_Karty (IDProdukt, IDPodprodukt, MJ_Nakup, MJ_Prodej, MJ_Vraceni_Zakaznik, MJ_Vraceni_Dodavatel, MJ_Zustatek, Hodnota_Zustatek) VALUES (" & IDProdukt & ", @ID, 10, 4, 1, 0, 7, 1234567.5); SELECT SCOPE_IDENTITY()", IDPodprodukt))
        Dim IDTyp = CInt(Value("INSERT INTO DOKLADY_CIS_Typy (Nazev) VALUES (N'Příjemka AST'); SELECT SCOPE_IDENTITY()"))
        ' Both documents use the one type inserted above, which is why the issue line later shows
        ' "Příjemka AST" too. The receipt is dated before the issue, so it is the older line.
        Dim IDPrijem = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, Datum, Cislo_Dokladu, ID_Kontakt) VALUES (@ID, '2026-03-02', N'PR-AST-1', " & IDDodavatel & "); SELECT SCOPE_IDENTITY()", IDTyp))
        Dim IDVydej = CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, Datum, Cislo_Dokladu, ID_Kontakt) VALUES (@ID, '2026-03-05', N'VY-AST-1', " & IDDodavatel & "); SELECT SCOPE_IDENTITY()", IDTyp))
        ' Receipt line: 10 in, 0 out, 50 per unit, on the receipt document and the subproduct.
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_ASTKarta, ID_Typ, ID_Produkt, Mnozstvi_Prijem, Mnozstvi_Vydej, Cena_MJ) VALUES (" & IDPrijem & ", @ID, 10, " & IDPodprodukt & ", 10, 0, 50)", ID)
        ' Issue line: 4 out on the later document, so the running balance goes 10, then 6.
        Value("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_ASTKarta, ID_Typ, ID_Produkt, Mnozstvi_Prijem, Mnozstvi_Vydej, Cena_MJ) VALUES (" & IDVydej & ", @ID, 9, " & IDPodprodukt & ", 0, 4, 50)", ID)
        Return ID
    End Function

    ''' <summary>Opens the screen as MainForm's RunModuleInternal does for SKLAD_ZALOHY.</summary>
    Private Shared Function Open() As FrmASTZalohy
        ' Opens the form the same way a menu call would, without going through the main window.
        Dim F As New FrmASTZalohy
        F.Show()
        ' Lets the messages queued by Show be handled, so the grid is filled before a test reads
        ' it.
        Application.DoEvents()
        Return F
    End Function

    Private Function Row(Grid As UltraGrid) As UltraGridRow
        ' Single throws when the card is missing or listed twice, so it also checks that the card
        ' appears exactly once.
        Return Grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = IDKarta)
    End Function
#End Region

    <Fact>
    Public Sub SKLAD_ZALOHY_ListsTheCards()
        Using F = Open()
            Dim R = Row(Find(Of UltraGrid)(F, "Grd"))
            Assert.Equal("AST-PREP", R.Cells("Kod_Zbozi").Value)
            Assert.Equal("Přepravka AST", R.Cells("Nazev").Value)
            Assert.Equal("Pivovar Zálohy", R.Cells("Dodavatel").Value)
            Assert.Equal("PIV", R.Cells("Dodavatel_Zkratka").Value)
            ' CDbl compares the balance whatever numeric type the cell holds.
            Assert.Equal(7.0, CDbl(R.Cells("MJ_Zustatek").Value))
        End Using
    End Sub

    <Fact>
    Public Sub SKLAD_ZALOHY_FindBarSearchesSupplierAndCode()
        Using F = Open()
            Dim Bar = Find(Of Core.AXFindBar)(F, "AxFindBar1")
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            ' Only this card's supplier has this name, so the filtered grid must hold exactly one
            ' row, and that row must be the card.
            Bar.FindedText = "Pivovar Zálohy"
            Find(Of Button)(Bar, "BtnFind").PerformClick()
            Assert.Equal(IDKarta, CInt(Grid.Rows.Cast(Of UltraGridRow).Single().Cells("ID").Value))
            ' A text no card matches must leave the grid empty.
            Bar.FindedText = "žádná taková přepravka"
            Find(Of Button)(Bar, "BtnFind").PerformClick()
            Assert.Equal(0, Grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SKLAD_ZALOHY_OpensTheSelectedCard()
        Using F = Open()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            ' Clearing the selection first means Edit sees only this card's row as selected.
            Grid.Selected.Rows.Clear()
            Row(Grid).Selected = True
            ' What a double-click on a row does.
            Dim Seznam = Find(Of IxleZa.ASTZalohy.ASTZalohy)(F, "AstZalohy1")
            ' Edit is non-public, so it is found with Instance or NonPublic binding flags and
            ' called with no arguments.
            GetType(IxleZa.ASTZalohy.ASTZalohy).GetMethod("Edit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Seznam, Nothing)
            Application.DoEvents()
            ' Single requires exactly one card form to be open. Using disposes it, so a later test
            ' does not find it still open.
            Using Karta = Application.OpenForms.OfType(Of ASTZaloha).Single()
                Assert.Equal("6", Find(Of Control)(Karta, "LblKProdeji").Text)
                Assert.Equal("1", Find(Of Control)(Karta, "LblKVraceni").Text)
                Assert.Equal("7", Find(Of Control)(Karta, "LblZustatek").Text)
                ' Formats the expected text with the same pattern, so the check holds under
                ' whatever group and decimal separators the current culture uses.
                Assert.Equal(Format(1234567.5, "# ### ##0.00"), Find(Of Control)(Karta, "LblHodnota").Text)
                Assert.Equal("AST-PREP", Find(Of Control)(Karta, "LblSkladCislo").Text)
                Assert.Equal("Pivovar Zálohy", Find(Of Control)(Karta, "LblDodavatel").Text)

                ' The lines, newest first, each with the balance after it: 10 received, then 4 issued.
                Dim Lines = Find(Of UltraGrid)(Karta, "Grd")
                Assert.Equal(2, Lines.Rows.Count)
                ' Newest first: Rows(0) is the issue with balance 10 − 4 = 6, and Rows(1) is the
                ' receipt with balance 10.
                Assert.Equal("VY-AST-1", Lines.Rows(0).Cells("Cislo_Dokladu").Value)
                Assert.Equal(6.0, CDbl(Lines.Rows(0).Cells("Zustatek").Value))
                Assert.Equal(10.0, CDbl(Lines.Rows(1).Cells("Zustatek").Value))
                Assert.Equal("AST záloha výdej", Lines.Rows(0).Cells("TypPolozky").Value)
                Assert.Equal("Příjemka AST", Lines.Rows(0).Cells("TypDokladu").Value)
            End Using
        End Using
    End Sub


    <Fact>
    Public Sub SKLAD_ZALOHY_CardLineOpensItsDocumentInTheReceivingPart()
        ' The receipt line's document is a received invoice; 009's editor, handed to Core as MapClasses does, opens it.
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        ' Registers the receiving part's editor with Core, so opening a received document shows
        ' IxleZa.Prijem.Doklad.
        Core.NETCore.Doklady.Prijate.Doklad.SetNew(IxleZa.Prijem.PCLDoklady.GetNew)
        Dim IDKontakt = CInt(Value("SELECT ID FROM SYSTEM_Kontakty WHERE NazevFirmy=N'Pivovar Zálohy'"))
        ' Makes a received invoice for the supplier contact that NewKarta inserted, and returns
        ' its document ID.
        Dim IDFaktura = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, IDKontakt, IDKontakt, 1, "FA-AST-1", Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, 1, 1, 1)
        ' This note is read back from the editor, which proves the editor opened this document and
        ' not another one.
        Value("UPDATE DOKLADY SET Poznamka=N'Přepravky AST' WHERE ID=@ID", IDFaktura)
        ' Moves the receipt line (the only line with Mnozstvi_Prijem 10) onto the invoice, so the
        ' card's lines show FA-AST-1 in place of PR-AST-1.
        Value("UPDATE DOKLADY_Polozky SET ID_Doklad=" & IDFaktura & " WHERE ID_ASTKarta=@ID AND Mnozstvi_Prijem=10", IDKarta)
        Using F = Open()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Grid.Selected.Rows.Clear()
            Row(Grid).Selected = True
            Dim Seznam = Find(Of IxleZa.ASTZalohy.ASTZalohy)(F, "AstZalohy1")
            GetType(IxleZa.ASTZalohy.ASTZalohy).GetMethod("Edit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Seznam, Nothing)
            Application.DoEvents()
            Using Karta = Application.OpenForms.OfType(Of ASTZaloha).Single()
                Dim Polozky = Find(Of ASTZalohy_Polozky)(Karta, "AstZalohy_Polozky1")
                Dim Lines = Find(Of UltraGrid)(Polozky, "Grd")
                Lines.Selected.Rows.Clear()
                Lines.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells("Cislo_Dokladu").Value.ToString = "FA-AST-1").Selected = True
                Dim Editor As Form = Nothing, Poznamka As String = Nothing
                ' Dialogy runs the card's Edit tool and passes each dialog it opens to the
                ' handler; the texts it returns become the assert's failure message.
                Dim Texty = Dialogy(Sub() Nastroj(Polozky, "Edit"),
                                    Sub(Dlg)
                                        Editor = Dlg
                                        ' Any other dialog is closed so that the run can go on;
                                        ' only the receiving editor is read.
                                        If TypeOf Dlg IsNot IxleZa.Prijem.Doklad Then Dlg.Close() : Return
                                        Poznamka = Find(Of Ixleza.Controls.ITextEditor)(Dlg, "TxtPoznamka").Text
                                        ' Storno closes the editor without saving, so the document
                                        ' stays as the test set it.
                                        Klik(Find(Of Control)(Dlg, "BtnStorno"))
                                    End Sub)
                Assert.True(TypeOf Editor Is IxleZa.Prijem.Doklad, String.Join(" | ", Texty))
                Assert.Equal("Přepravky AST", Poznamka)
            End Using
        End Using
    End Sub
End Class
