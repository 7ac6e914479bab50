Imports System.Reflection
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports IxleZa.Majetek

''' <summary>
''' 039 Majetek on the SQL Server stand-in, with two assets entered: the asset list
''' (EVIDENCE_MAJETEK) with a new asset whose tax depreciation plan its card proposes (none without a
''' depreciation group), and the disposal protocols (LIKVIDACE_MAJETEK) that dispose of both assets
''' (a committee member is not saved without a name).
''' </summary>
<Collection("Start")>
Public Class MajetekTests
    Implements IDisposable

    Private ReadOnly Language As Ixleza.Controls.TSaver.Languages = Ixleza.Controls.TSaver.ActiveLanguage
    Private ReadOnly Stroj, Stul As Integer

    Public Sub New(Fixture As StartFixture)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo = New Core.CurrentConnection.CurrentSessionInfo(1, 1)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Stroj = Majetek("MAJ039 Soustruh", 120000)
        Stul = Majetek("MAJ039 Stůl", 9000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            If F.GetType.Assembly Is GetType(FrmList_Majetek).Assembly Then F.Dispose()
        Next
        Const Nase As String = "(SELECT ID FROM MAJETEK WHERE Popis LIKE N'MAJ039%')"
        Value("DELETE FROM MAJETEK_Likvidace_Komise WHERE ID_Likvidace IN (SELECT ID_Likvidace FROM MAJETEK WHERE Popis LIKE N'MAJ039%')")
        Value("DELETE FROM MAJETEK_Likvidace WHERE Poznamka LIKE N'MAJ039%' OR ID IN (SELECT ID_Likvidace FROM MAJETEK WHERE Popis LIKE N'MAJ039%')")
        Value("DELETE FROM MAJETEK_Pohyby WHERE ID_Majetek IN " & Nase)
        Value("DELETE FROM MAJETEK_Odpisy WHERE ID_Majetek IN " & Nase)
        Value("DELETE FROM MAJETEK_Prideleni WHERE ID_Majetek IN " & Nase)
        Value("DELETE FROM MAJETEK WHERE Popis LIKE N'MAJ039%'")
        Ixleza.Controls.TSaver.ActiveLanguage = Language
    End Sub

#Region "Helpers"
    Private Shared Function Majetek(Popis As String, Cena As Integer) As Integer
        Return CInt(Value("INSERT INTO MAJETEK (Inv_Cislo, Popis, Cena, Cena_Vstupni, Datum_Porizeni, Is_Vyrazeno, ID_Stredisko) VALUES (N'" & Popis.Substring(7, 3) & "', N'" & Popis & "', " & Cena & ", " & Cena & ", getdate(), 0, 1); SELECT SCOPE_IDENTITY()"))
    End Function

    ''' <summary>The list as MainForm's RunModuleInternal opens it for EVIDENCE_MAJETEK (right 107), once its rows are in.</summary>
    Private Shared Function Seznam() As FrmList_Majetek
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(107))
        Dim F As New FrmList_Majetek
        F.Show()
        Cekej(Function() Nazvy(Find(Of UltraGrid)(F, "Grd")).Contains("MAJ039 Stůl"))
        Return F
    End Function

    ''' <summary>Selects the one row of the list with this name.</summary>
    Private Shared Sub Vyber(Grid As UltraGrid, Nazev As String)
        Grid.Selected.Rows.Clear()
        Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Nazev").Value) = Nazev).Selected = True
    End Sub

    Private Shared Function Nazvy(Grid As UltraGrid) As List(Of String)
        Return Grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Nazev").Value & "")).ToList
    End Function

    ''' <summary>The asset card's proposal of the tax depreciation plan, straight-line, in group Skupina (none: -1).</summary>
    Private Shared Sub Navrhnout(Karta As Form, Skupina As Integer)
        Find(Of UltraComboEditor)(Karta, "cboOdpisovaSkupina").Value = Skupina
        Find(Of RadioButton)(Karta, "OptOdpisRovnomerny").Checked = True
        Klik(Find(Of Control)(Karta, "NavrhnoutOdpisy"))
    End Sub
#End Region

    ''' <summary>
    ''' A new asset saved with no centre picked; its price entered on its card as the receipt
    ''' movement ("Prvotní příjem", kind 8), which gives it its purchase and its entry price.
    ''' </summary>
    <Fact>
    Public Sub EVIDENCE_MAJETEK_NovyMajetekSeOdpisovymPlanem()
        Dim Skupina2 = CInt(Value("SELECT ID FROM MAJETEK_OdpisoveSkupiny WHERE Nazev=N'2'"))
        Using F = Seznam()
            Dialogy(Sub() Nastroj(F, "Add"),
                    Sub(Karta)
                        Find(Of Control)(Karta, "TxtPopis").Text = "MAJ039 Lis"
                        ' The save reads the centre list's selected item (the list's first centre).
                        Assert.NotNull(Find(Of UltraComboEditor)(Karta, "CboStredisko").SelectedItem)
                        Karta.DialogResult = DialogResult.OK
                    End Sub)
            Dim ID = CInt(Value("SELECT ID FROM MAJETEK WHERE Popis=N'MAJ039 Lis'"))
            Assert.NotEqual("", CStr(Value("SELECT Inv_Cislo FROM MAJETEK WHERE ID=@ID", ID) & ""))
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Cekej(Function() Nazvy(Grid).Contains("MAJ039 Lis"))
            ' The plan is proposed on the saved asset's card, from its entry price.
            Vyber(Grid, "MAJ039 Lis")
            Dialogy(Sub() Nastroj(F, "Edit"),
                    Sub(Karta)
                        Nastroj(Find(Of Majetek_Pohyby)(Karta, "Majetek_Pohyby1"), "Add")
                        Navrhnout(Karta, Skupina2)
                        Karta.DialogResult = DialogResult.OK
                    End Sub,
                    Sub(Pohyb)
                        Find(Of UltraComboEditor)(Pohyb, "CboDruh").Value = 8
                        Find(Of UltraNumericEditor)(Pohyb, "nm_Castka").Value = 120000
                        Klik(Find(Of Control)(Pohyb, "BtnOK"))
                    End Sub)
            ' Group 2, straight-line: 5 years, 11 % of 120 000 in the first, 22.25 % in each later year.
            Assert.Equal(5, CInt(Value("SELECT count(*) FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID AND ID_TypOdpisu=2", ID)))
            Assert.Equal(120000.0, CDbl(Value("SELECT sum(Castka) FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID", ID)))
            Assert.Equal(13200.0, CDbl(Value("SELECT Castka FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID AND Datum=(SELECT min(Datum) FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID)", ID)))
            Assert.Equal(4, CInt(Value("SELECT count(*) FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID AND Castka=26700", ID)))
            Assert.Equal(5, CInt(Value("SELECT count(*) FROM MAJETEK_Pohyby WHERE ID_Majetek=@ID AND ID_Druh=5", ID)))
        End Using
    End Sub

    <Fact>
    Public Sub EVIDENCE_MAJETEK_BezOdpisoveSkupinyNicNenavrhne()
        Using F = Seznam()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Vyber(Grid, "MAJ039 Soustruh")
            Dim Texty = Dialogy(Sub() Nastroj(F, "Edit"),
                                Sub(Karta)
                                    Navrhnout(Karta, -1)
                                    Karta.DialogResult = DialogResult.Cancel
                                End Sub,
                                Odpoved(DialogResult.OK))
            Assert.Contains("Nemáte vybránu odpisovou skupinu!", String.Join(" ", Texty))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID", Stroj)))
        End Using
    End Sub

    ''' <summary>
    ''' The card of an asset priced with hellers, saved with its depreciation group cleared: the
    ''' price stays as it was and the group is saved as none.
    ''' </summary>
    <Fact>
    Public Sub EVIDENCE_MAJETEK_KartaBezSkupinyZachovaCenu()
        Value("UPDATE MAJETEK SET Cena=9000.5, Cena_Vstupni=9000.5, ID_OdpisovaSkupina=(SELECT ID FROM MAJETEK_OdpisoveSkupiny WHERE Nazev=N'2') WHERE ID=@ID", Stul)
        Using F = Seznam()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Vyber(Grid, "MAJ039 Stůl")
            Dialogy(Sub() Nastroj(F, "Edit"),
                    Sub(Karta)
                        Find(Of UltraComboEditor)(Karta, "cboOdpisovaSkupina").Value = Nothing
                        Karta.DialogResult = DialogResult.OK
                    End Sub)
        End Using
        Assert.Equal(9000.5, CDbl(Value("SELECT Cena FROM MAJETEK WHERE ID=@ID", Stul)))
        Assert.Equal(-1, CInt(Value("SELECT ID_OdpisovaSkupina FROM MAJETEK WHERE ID=@ID", Stul)))
    End Sub

    ''' <summary>The lathe lent to a person and not yet returned: no user is made, and no return date stored.</summary>
    <Fact>
    Public Sub EVIDENCE_MAJETEK_PrideleniBezVraceni()
        Dim Uzivatele = CInt(Value("SELECT count(*) FROM UZIVATELE"))
        Using F = Seznam()
            Dim Grid = Find(Of UltraGrid)(F, "Grd")
            Vyber(Grid, "MAJ039 Soustruh")
            Dialogy(Sub() Nastroj(F, "Edit"),
                    Sub(Karta)
                        Nastroj(Find(Of Majetek_Prideleni)(Karta, "Majetek_Prideleni1"), "Add")
                        Karta.DialogResult = DialogResult.Cancel
                    End Sub,
                    Sub(Prideleni)
                        Find(Of Control)(Prideleni, "CboOsoba").Text = "Jan Novák"
                        Klik(Find(Of Control)(Prideleni, "BtnOK"))
                    End Sub)
        End Using
        Assert.Equal(Uzivatele, CInt(Value("SELECT count(*) FROM UZIVATELE")))
        Assert.Equal(1, CInt(Value("SELECT count(*) FROM MAJETEK_Prideleni WHERE ID_Majetek=@ID AND Osoba=N'Jan Novák' AND DatumVraceno IS NULL", Stroj)))
    End Sub

    <Fact>
    Public Sub LIKVIDACE_MAJETEK_ProtokolVyradiObaMajetky()
        Assert.True(Core.NETCore.Users.AccessRightManager.OveritOpravneni(217))
        Using F As New f_Seznam_Likvidace
            F.Show()
            Application.DoEvents()
            Dim Protokoly = Find(Of Majetek_Likvidace)(F, "Majetek_Likvidace1")
            Dialogy(Sub() Nastroj(Protokoly, "Add"),
                    Sub(Protokol)
                        Find(Of Control)(Protokol, "TxtPoznamka").Text = "MAJ039 likvidace"
                        Nastroj(Find(Of Majetek_Likvidace_Polozky)(Protokol, "Majetek_Likvidace_Polozky1"), "Add")
                        Klik(Find(Of Control)(Protokol, "BtnOK"))
                    End Sub,
                    Sub(Editor)
                        Dim Grid = Find(Of UltraGrid)(Editor, "Grd")
                        Cekej(Function() Nazvy(Grid).Contains("MAJ039 Stůl"))
                        Grid.Selected.Rows.Clear()
                        For Each r In Grid.Rows.Cast(Of UltraGridRow).Where(Function(x) CStr(x.Cells("Nazev").Value).StartsWith("MAJ039"))
                            r.Selected = True
                        Next
                        Klik(Find(Of Control)(Editor, "BtnOK"))
                    End Sub,
                    Odpoved(DialogResult.OK), Odpoved(DialogResult.OK))
            Dim ID = CInt(Value("SELECT ID FROM MAJETEK_Likvidace WHERE Poznamka=N'MAJ039 likvidace'"))
            Assert.NotEqual("", CStr(Value("SELECT Cislo FROM MAJETEK_Likvidace WHERE ID=@ID", ID) & ""))
            Assert.Equal(2, CInt(Value("SELECT count(*) FROM MAJETEK WHERE ID_Likvidace=@ID AND Is_Vyrazeno=1", ID)))
            Assert.Equal(2, CInt(Value("SELECT count(*) FROM MAJETEK_Pohyby WHERE ID_LikvidacniProtokol=@ID AND ID_Druh=7", ID)))
            Assert.Contains(Protokoly.Grd.Rows.Cast(Of UltraGridRow), Function(r) CInt(r.Cells("ID").Value) = ID)
        End Using
    End Sub

    ''' <summary>A disposal movement's protocol picked in the protocol list (AX_DokladLikvidace) is the row left chosen there.</summary>
    <Fact>
    Public Sub LIKVIDACE_MAJETEK_PohybVybiraProtokolZeSeznamu()
        Dim ID = CInt(Value("INSERT INTO MAJETEK_Likvidace (Cislo, Datum, Poznamka) VALUES (N'L039', getdate(), N'MAJ039 výběr'); SELECT SCOPE_IDENTITY()"))
        Dim Pohyb = CInt(Value("INSERT INTO MAJETEK_Pohyby (ID_Majetek, ID_Druh, Datum, Castka) VALUES (@ID, 7, getdate(), 0); SELECT SCOPE_IDENTITY()", Stroj))
        Using F As New FrmPohyb(Pohyb, Stroj, False)
            F.Show()
            Dim Vazba = Find(Of AX_DokladLikvidace)(F, "AX_DokladLikvidace1")
            Dialogy(Sub() Klik(Find(Of Control)(Vazba, "BtnGet")),
                    Sub(Seznam)
                        Dim Grid = Find(Of Majetek_Likvidace)(Seznam, "Majetek_Likvidace1").Grd
                        Grid.Selected.Rows.Clear()
                        Grid.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = ID).Selected = True
                        Seznam.Close()
                    End Sub)
            Assert.Equal(ID, Vazba.IDDoklad)
        End Using
    End Sub

    <Fact>
    Public Sub LIKVIDACE_MAJETEK_ClenKomiseBezJmenaSeNeulozi()
        Using F As New f_Seznam_Likvidace
            F.Show()
            Application.DoEvents()
            Dim Texty = Dialogy(Sub() Nastroj(Find(Of Majetek_Likvidace)(F, "Majetek_Likvidace1"), "Add"),
                                Sub(Protokol)
                                    Find(Of Control)(Protokol, "TxtPoznamka").Text = "MAJ039 komise"
                                    Nastroj(Find(Of Majetek_Likvidace_Komise)(Protokol, "Majetek_Likvidace_Komise1"), "Add")
                                    Protokol.DialogResult = DialogResult.Cancel
                                End Sub,
                                Sub(Clen)
                                    Find(Of Control)(Clen, "CboOsoba").Text = ""
                                    Klik(Find(Of Control)(Clen, "BtnOK"))
                                    Klik(Find(Of Control)(Clen, "BtnStorno"))
                                End Sub,
                                Odpoved(DialogResult.OK))
            Assert.Contains("Je nutné vyplnit jméno člena komise", String.Join(" ", Texty))
            Assert.Equal(0, CInt(Value("SELECT count(*) FROM MAJETEK_Likvidace WHERE Poznamka LIKE N'MAJ039%'")))
        End Using
    End Sub
End Class

''' <summary>What the tests of 039 and 051 share: tools clicked, dialogs answered in turn, waiting.</summary>
Friend Module Dialogove
    ''' <summary>Clicks the tool Key of the toolbar UltraToolbarsManager1 of Owner.</summary>
    Public Sub Nastroj(Owner As Control, Key As String)
        Dim Bar = CType(Owner.GetType().GetProperty("UltraToolbarsManager1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Owner), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("OnToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Bar, {Bar.Tools(Key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button as the mouse does.</summary>
    Public Sub Klik(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Public Sub Cekej(Hotovo As Func(Of Boolean))
        Dim Konec = Now.AddSeconds(30)
        Do Until Hotovo() OrElse Now > Konec
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Hotovo())
    End Sub

    ''' <summary>
    ''' Runs Action and acts on each modal window it shows, in turn, with the next of Kroky (a step
    ''' may open further windows); returns the texts of the windows (a message box's in its fields).
    ''' </summary>
    Public Function Dialogy(Action As Action, ParamArray Kroky() As Action(Of Form)) As List(Of String)
        Dim Hotove As New List(Of Form)
        Dim Texty As New List(Of String)
        Dim Chyba As Exception = Nothing
        Dim Konec = Now.AddMinutes(2)
        Using Tick As New Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      ' Never waits forever: windows still open after two minutes are cancelled and the run fails.
                                      If Prosle(Konec) Then
                                          If Chyba Is Nothing Then Chyba = New TimeoutException("Windows still open after 2 minutes")
                                          Return
                                      End If
                                      If Hotove.Count >= Kroky.Length Then Return
                                      Dim Dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Hotove.Contains(x))
                                      If Dlg Is Nothing OrElse Not Pripraven(Dlg) Then Return
                                      Hotove.Add(Dlg)
                                      Dim Pole = Dlg.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                                      Texty.Add(Dlg.Text & " " & String.Join(" ", Pole.Select(Function(x) CStr(x.GetValue(Dlg)))))
                                      Dim Krok = Kroky(Hotove.Count - 1)
                                      Dlg.BeginInvoke(New MethodInvoker(Sub()
                                                                            Try
                                                                                Krok(Dlg)
                                                                            Catch ex As Exception
                                                                                Chyba = ex
                                                                                Dlg.DialogResult = DialogResult.Abort
                                                                            End Try
                                                                        End Sub))
                                  End Sub
            Tick.Start()
            Action()
            Application.DoEvents()
            Tick.Stop()
        End Using
        If Chyba IsNot Nothing Then Throw New Exception("Step failed in a dialog", Chyba)
        Assert.Equal(Kroky.Length, Hotove.Count)
        Return Texty
    End Function

    Public Function Odpoved(Vysledek As DialogResult) As Action(Of Form)
        Return Sub(Dlg) Dlg.DialogResult = Vysledek
    End Function

    ''' <summary>
    ''' Whether a step may act on window f now. 046's partner list (UI_Seznam) loads its grid in the
    ''' background and pumps messages before it fills it: a step run from a timer can run inside that
    ''' pumping and wait for rows that cannot come until it returns. It is ready once its grid holds
    ''' the rows; other windows at once.
    ''' </summary>
    Public Function Pripraven(f As Form) As Boolean
        Return Not TypeOf f Is Ixleza.Partneri.UI_Seznam OrElse Find(Of Core.IxleZaGrid)(f, "Grd").DataSource IsNot Nothing
    End Function

    ''' <summary>Once Konec has passed, cancels the open modal windows (a test never waits forever) and gives True.</summary>
    Public Function Prosle(Konec As Date) As Boolean
        If Now <= Konec Then Return False
        Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList.ForEach(Sub(x) x.DialogResult = DialogResult.Cancel)
        Return True
    End Function
End Module
