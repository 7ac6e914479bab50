' Tests for the business-case list. The constructor seeds one customer contact with two cases, and
' Dispose removes them again. Each test opens the list through Seznam, which waits until the
' seeded cases are shown, and then presses a tool of the Pripady1 control. The modal windows that
' follow are handled by Dialogy steps in order, partner list first and then the case card. The
' database, the grid and the window texts are checked afterwards. Dispose closes forms left open
' from the module or the partner list before deleting the cases and then the contact, and it
' restores the UI language.
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.ObchodniPripady

''' <summary>
''' 051 ObchodniPripady (PRIJATE_OBCHPRIPADY) on the SQL Server stand-in, with a customer and two of
''' its business cases entered: the list, a new case for a customer picked in 046's partner list,
''' and no case when no customer is picked.
''' </summary>
<Collection("Start")>
Public Class ObchodniPripadyTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the language in use
    ''' before it is switched to cs. Dispose restores it.
    ''' </summary>
    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Zakaznik As Integer

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        ' As MapClasses does.
        Core.NETCore.Partneri.Partner.SetNew(Ixleza.Partneri.PCLInterface_Partneri.GetNew)
        Core.NETCore.ObchodniPripady.Pripad.ActiveClass = New PCL
        ' SCOPE_IDENTITY yields the new contact's ID. Both seeded cases use it, and Dispose
        ' deletes by it.
        Zakaznik = CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (N'Test 051 Odběratel', 0); SELECT SCOPE_IDENTITY()"))
        For Each Cislo In {"OP051-1", "OP051-2"}
            ' Each case is seeded with costs 100 and revenue 250, which the list is expected to
            ' show as a profit of 250 - 100 = 150.
            Value("INSERT INTO PRIPADY (Cislo, Datum, ID_Kontakt, ID_Zavedl, ID_Stav, Naklady, Vynosy) VALUES (N'" & Cislo & "', getdate(), @ID, 1, 1, 100, 250)", Zakaznik)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied with ToList first, because disposing a form removes it from
        ' OpenForms while the loop is still running.
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If F.GetType.Assembly Is GetType(PCL).Assembly OrElse TypeOf F Is Ixleza.Partneri.UI_Seznam Then F.Dispose()
        Next
        Value("DELETE FROM PRIPADY WHERE ID_Kontakt=@ID", Zakaznik)
        Value("DELETE FROM SYSTEM_Kontakty WHERE ID=@ID", Zakaznik)
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

    ''' <summary>The list as MainForm's RunModuleInternal opens it for PRIJATE_OBCHPRIPADY (right 95).</summary>
    Private Shared Function Seznam() As FrmSeznamPripadu
        ' The access check is asserted first, so a missing right fails here rather than somewhere
        ' inside the list.
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(95))
        Dim F As New FrmSeznamPripadu
        F.Show()
        ' The list is returned only once the second seeded case is in its grid.
        Cekej(Function() Cisla(F).Contains("OP051-2"))
        Return F
    End Function

    Private Shared Function Cisla(F As FrmSeznamPripadu) As List(Of String)
        Return Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Cislo").Value & "")).ToList
    End Function

    Private Function Pocet() As Integer
        Return CInt(Value("SELECT count(*) FROM PRIPADY WHERE ID_Kontakt=@ID", Zakaznik))
    End Function

    <Fact>
    Public Sub PRIJATE_OBCHPRIPADY_NovyPripadZakaznika()
        Using F = Seznam()
            Dim Radek = Find(Of UltraGrid)(F, "Grd").Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Cislo").Value) = "OP051-1")
            Assert.Equal("Test 051 Odběratel", CStr(Radek.Cells("Odberatel").Value))
            ' The profit is the seeded revenue minus the costs: 250 - 100 = 150.
            Assert.Equal(150.0, CDbl(Radek.Cells("Zisk").Value))
            Dialogy(Sub() Nastroj(Find(Of Pripady)(F, "Pripady1"), "Add"),
                    Sub(Partneri)
                        Dim Grid = Find(Of UltraGrid)(Partneri, "Grd")
                        Grid.Selected.Rows.Clear()
                        ' First throws if the seeded customer is not offered in the partner list.
                        Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = Zakaznik).Selected = True
                        Klik(Find(Of Control)(Partneri, "BtnOK"))
                    End Sub,
                    Sub(Karta)
                        Find(Of Control)(Karta, "TxtPoznamka").Text = "Test 051 nový"
                        Karta.DialogResult = DialogResult.OK
                    End Sub)
            ' The two seeded cases plus the new one give 3.
            Assert.Equal(3, Pocet())
            Dim Cislo = CStr(Value("SELECT Cislo FROM PRIPADY WHERE ID_Kontakt=@ID AND Poznamka=N'Test 051 nový'", Zakaznik))
            ' The saved case must have received a number, and that number must appear in the
            ' reloaded list.
            Assert.NotEqual("", Cislo)
            Assert.Contains(Cislo, Cisla(F))
        End Using
    End Sub

    <Fact>
    Public Sub PRIJATE_OBCHPRIPADY_UpravenyPripadSiNechaCislo()
        Using F = Seznam()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Grid.Selected.Rows.Clear()
            Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Cislo").Value) = "OP051-1").Selected = True
            Dialogy(Sub() Nastroj(Find(Of Pripady)(F, "Pripady1"), "Edit"),
                    Sub(Karta)
                        Find(Of Control)(Karta, "TxtPoznamka").Text = "Test 051 upravený"
                        Karta.DialogResult = DialogResult.OK
                    End Sub)
            ' Editing the note must keep the number the case was seeded with.
            Assert.Equal("OP051-1", CStr(Value("SELECT Cislo FROM PRIPADY WHERE ID_Kontakt=@ID AND Poznamka=N'Test 051 upravený'", Zakaznik)))
        End Using
    End Sub

    <Fact>
    Public Sub PRIJATE_OBCHPRIPADY_BezZakaznikaPripadNevznikne()
        Using F = Seznam()
            ' The whole table is counted, because with no customer picked no case may be created
            ' for any contact.
            Dim Pred = CInt(Value("SELECT count(*) FROM PRIPADY"))
            Dim Texty = Dialogy(Sub() Nastroj(Find(Of Pripady)(F, "Pripady1"), "Add"),
                                Sub(Partneri)
                                    Find(Of UltraGrid)(Partneri, "Grd").Selected.Rows.Clear()
                                    Klik(Find(Of Control)(Partneri, "BtnOK"))
                                End Sub,
                                Odpoved(DialogResult.OK))
            Assert.Contains("Není vybrán zákazník.", String.Join(" ", Texty))
            Assert.Equal(Pred, CInt(Value("SELECT count(*) FROM PRIPADY")))
        End Using
    End Sub
End Class
