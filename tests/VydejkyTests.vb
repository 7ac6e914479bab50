Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' 052 Vydej, delivery notes and receipts, on the SQL Server stand-in: the tool Uhradit_Rozvoz
''' (frmUhradaParagonu), the delivery cash desk that pays ticked documents with cash vouchers
''' (Core Pokladna.PokladniDoklad.Create and the payment it books in DOKLADY_Uhrady).
''' </summary>
<Collection("Start")>
Public Class VydejkyTests
    Implements IDisposable

    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, -1)
        Core.NETCore.UserInterface.MainForm.SetNew(New NoMainForm)
        Value("UPDATE UZIVATELE SET Is_Pokladna=1 WHERE ID=1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Value("DELETE FROM DOKLADY_Uhrady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052B-%')")
        Value("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad IN (SELECT ID FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052B-%')")
        Value("DELETE FROM DOKLADY WHERE Cislo_Dokladu LIKE N'T052B-%'")
        Value("UPDATE UZIVATELE SET Is_Pokladna=NULL WHERE ID=1")
    End Sub

    ''' <summary>An unpaid issued document of kind Druh (6 receipt, 8 correction) in this centre.</summary>
    Private Shared Function Doklad(Druh As Integer, Castka As Double, Cislo As String) As Integer
        Return CInt(Value("INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, Datum, Cislo_Dokladu, Castka, Castka_Cizi, ID_Mena, ID_Stredisko, Rozvoz) VALUES (2, " & Druh & ", GetDate(), N'" & Cislo & "', " & Castka & ", " & Castka & ", 1, 1, 1); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>
    ''' Opens Uhradit_Rozvoz as 020 does, ticks the document's row and pays it; gives the name of the
    ''' print dialog of the cash vouchers, which is closed, or Nothing when none opened.
    ''' </summary>
    Private Shared Function Uhradit(ID As Integer) As String
        Dim Tisk As String = Nothing
        Assert.True(Core.NETCore.Users.User.MaPokladnu)
        Using Frm As New IxleZa.Vydej.frmUhradaParagonu
            Frm.Show()
            Application.DoEvents()
            Dim Tree = Find(Of UltraTree)(Frm, "treeFakturace")
            Dim Cell = Tree.Nodes(CStr(ID)).Cells("uhradit")
            Cell.EnterEditMode()
            Cell.Editor.Text = "1"
            Cell.ExitEditMode()
            Dim Btn = Find(Of Ixleza.Controls.IStandardButton)(Frm, "btnParagon")
            Assert.True(Btn.Enabled)
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                          If Dlg Is Nothing Then Return
                                          Tisk = Dlg.GetType.Name
                                          Dlg.Close()
                                      End Sub
                Tick.Start()
                Btn.PerformClick()
                Tick.Stop()
            End Using
            Application.DoEvents()
            Assert.False(Tree.Nodes.Exists(CStr(ID)))
        End Using
        Return Tisk
    End Function

    ''' <summary>A receipt ticked in Uhradit_Rozvoz gets an income cash voucher and is paid in full.</summary>
    <Fact>
    Public Sub UhraditRozvoz_PaysTheTickedReceiptWithAnIncomeVoucher()
        Dim ID = Doklad(6, 500, "T052B-P1")
        Assert.Null(Uhradit(ID))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID AND ID_Druh=1 AND Castka=500", ID)))
        Assert.Equal(Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno, Core.NETCore.Doklady.UniversalController.Castka(ID).Uhrada)
    End Sub

    ''' <summary>
    ''' A correction is paid back with an expense voucher (the default of its setting), which the
    ''' vouchers' print dialog then offers.
    ''' </summary>
    <Fact>
    Public Sub UhraditRozvoz_PaysACorrectionWithAnExpenseVoucher()
        Dim ID = Doklad(8, -120, "T052B-K1")
        Assert.Equal("frmTiskPokladnichDokladu", Uhradit(ID))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID AND ID_Druh=2 AND Castka=120", ID)))
    End Sub

    ''' <summary>A document paid already gets no second cash voucher.</summary>
    <Fact>
    Public Sub PokladniDoklad_PaidDocumentGetsNoVoucher()
        Dim ID = Doklad(6, 80, "T052B-P2")
        Value("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Cizi) VALUES (@ID, getdate(), 80, 80)", ID)
        Assert.Equal(-1, Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Rozvoz, True, 0, -1))
        Assert.Equal(0, CInt(Value("SELECT count(*) FROM DOKLADY_PrijmoveDoklady WHERE ID_Doklad=@ID", ID)))
    End Sub
End Class
