Imports Core.NETCore.Doklady.Prijate.Enums

''' <summary>
''' Polozky prijateho dokladu (faktury, zalohy, dodaciho listu: DOKLADY_Polozky s ID_Doklad), jak
''' je ukazuji okna Doklad, Doklad_Zaloha a DodaciList: produkt, mnozstvi a ceny. Nacist ji plni
''' pro doklad s jeho kurzem, menami a dodavatelem; importy polozek (z objednavek, ze souboru,
''' carovym kodem) a prevod chyb ji znovu nactou a vyvolaji OnEdit s poctem polozek. Polozku otevre
''' v editoru jejiho typu a polozky dalsich druhu (sluzba, ostatni, sleva, zaloha, korekce, majetek,
''' spotreba, cenina, priplatek AST, zbozi se seriovymi cisly) pridava
''' jejich editory (nabidka mnPridat).
''' </summary>
Public Class AX_Prijem_Polozky
    Inherits System.Windows.Forms.UserControl

    Public Event OnEdit(ByVal ItemsCount As Integer)
    Public Event OnPrijemNaSklad()

    Friend WithEvents Grd As Core.IxleZaGrid

    Private iIDDoklad As Integer = -1
    Private iKurz As Double = 1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iJeZahranicni As Boolean = False
    Private iJeBezDPH As Boolean = False
    Private iJeDobropis As Boolean = False
    Private iTypZobrazeni As TypZobrazeniPolozek = TypZobrazeniPolozek.Vse
    Private iExRateDivide As Boolean = False

    ''' <summary>Druhy polozek, ktere lze pridat: kontextova nabidka seznamu a tlacitko Nova polozka.</summary>
    Friend WithEvents mnPridat As New ContextMenuStrip With {.Name = "mnPridat"}

    Public Sub New()
        Grd = AX_Prijemka_Polozky.PridatGrid(Me)
        Grd.ContextMenuStrip = mnPridat
        Grd.ViewAddButton = True
        PridatDruhy()
    End Sub

    ''' <summary>
    ''' Druhy nabidky mnPridat: text, typ (DOKLADY_Polozky.ID_Typ) a druh pohybu, jak je zapisuje editor
    ''' druhu, a zda jde o zbozi se seriovymi cisly.
    ''' </summary>
    Private Sub PridatDruhy()
        Dim Prijem As Integer = eDruhPohybuZbozi.Prijem
        For Each Druh In {("Zboží", 1, Prijem, False, "1"), ("Služba", 2, Prijem, False, "2"), ("Ostatní", 7, Prijem, False, "7"),
                          ("Sleva", 15, Prijem, False, "15"), ("Záloha", 4, Prijem, False, "4"), ("Korekce (zaokrouhlení)", 999, Prijem, False, "999"),
                          ("Majetek", CInt(Core.Shared.Doklady.Enums.TypPolozky.Majetek), Prijem, False, "3"),
                          ("Spotřeba", CInt(ePolozkaPrijatePohybu.Slozka_Sluzby), CInt(eDruhPohybuZbozi.SkladovaSpotreba), False, "4_Spotreba"),
                          ("Cenina", CInt(Core.Shared.Doklady.Enums.TypPolozky.Cenina), Prijem, False, "12"),
                          ("Příplatek AST", CInt(TypPolozky.NormalniBezNakladu), Prijem, False, "10"),
                          ("Zboží se sériovými čísly", CInt(Core.Shared.Doklady.Enums.TypPolozky.Zbozi), Prijem, True, "1_SN")}
            mnPridat.Items.Add(New ToolStripMenuItem(Druh.Item1, Nothing, AddressOf mnPridat_Click) With {.Name = "mnPridat_" & Druh.Item5, .Tag = Druh})
        Next
    End Sub

    ''' <summary>
    ''' Zapamatuje si doklad a jeho udaje; s PouzeNastavit polozky nenacita (okno je nacte az pri
    ''' prepnuti na jejich zalozku).
    ''' </summary>
    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer,
                      ByVal JeZahranicni As Boolean, ByVal JeBezDPH As Boolean, ByVal JeDobropis As Boolean, ByVal TypZobrazeni As TypZobrazeniPolozek,
                      ByVal ExRateDivide As Boolean, ByVal PouzeNastavit As Boolean)
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        iJeZahranicni = JeZahranicni
        iJeBezDPH = JeBezDPH
        iJeDobropis = JeDobropis
        iTypZobrazeni = TypZobrazeni
        iExRateDivide = ExRateDivide
        If Not PouzeNastavit Then Nacist()
    End Sub

    ''' <summary>Nacte polozky dokladu do gridu a vrati jejich pocet.</summary>
    Public Function Nacist() As Integer
        Dim cm As New SqlClient.SqlCommand("SELECT DOKLADY_Polozky.ID, DOKLADY_Polozky.ID_Produkt, SKLAD_Produkty.Kod_Zbozi AS Kod, DOKLADY_Polozky.Cizi_Kod, DOKLADY_Polozky.Cizi_Nazev, " &
                                           "DOKLADY_Polozky.Mnozstvi_Prijem AS Mnozstvi, DOKLADY_Polozky.Cena_MJ_PoSleve, DOKLADY_Polozky.Cena_Celkem_PoSleve, DOKLADY_Polozky.Poznamka, isnull(DOKLADY_Polozky.ID_Typ,1) AS ID_Typ, isnull(DOKLADY_Polozky.ID_DruhPohybu,1) AS ID_DruhPohybu " &
                                           "FROM DOKLADY_Polozky LEFT OUTER JOIN SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " &
                                           "WHERE DOKLADY_Polozky.ID_Doklad = @ID ORDER BY DOKLADY_Polozky.ID", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", iIDDoklad)
        Return AX_Prijemka_Polozky.Naplnit(Grd, cm)
    End Function

    Private Sub PoZmene()
        RaiseEvent OnEdit(Nacist())
    End Sub

    ''' <summary>
    ''' Dvojklik na polozku (nebo Enter) ji otevre v editoru jejiho typu (DOKLADY_Polozky.ID_Typ,
    ''' Otevrit). Po ulozeni (OK, Opakovat) se polozky znovu nactou.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Dim ID As Integer = Grd.SelectedID
        If ID < 1 Then Exit Sub
        Select Case Otevrit(ID, CInt(Grd.SelectedID("ID_Typ")), CInt(Grd.SelectedID("ID_DruhPohybu")), NETCore.Produkty.Produkt.EvidovatSerioveCisla(Grd.SelectedID("ID_Produkt")), False)
            Case DialogResult.OK, DialogResult.Retry
                PoZmene()
        End Select
    End Sub

    ''' <summary>Tlacitko Nova polozka prazdneho seznamu nabidne druhy polozek (mnPridat).</summary>
    Private Sub Grd_OnAddClick() Handles Grd.OnAddClick
        mnPridat.Show(Grd, Grd.PointToClient(Cursor.Position))
    End Sub

    Private Sub mnPridat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Druh = CType(CType(sender, ToolStripItem).Tag, (String, Integer, Integer, Boolean, String))
        Pridat(Druh.Item2, Druh.Item3, Druh.Item4)
    End Sub

    ''' <summary>
    ''' Prida polozku typu Typ (DOKLADY_Polozky.ID_Typ) s druhem pohybu DruhPohybu: zalozi jeji radek
    ''' (NewID) s dokladem, typem, pohybem a kurzem a otevre ho v editoru toho druhu v rezimu pridani.
    ''' Editor radek ulozi (OK; Opakovat ulozi a prida dalsi polozku tehoz druhu); neulozeny radek se smaze.
    ''' </summary>
    Public Sub Pridat(ByVal Typ As Integer, ByVal DruhPohybu As Integer, ByVal SerioveCisla As Boolean)
        Dim ID As Integer = Core.NETCore.Database.NewID("DOKLADY_Polozky")
        Try
            Core.NETCore.Database.Execute("UPDATE DOKLADY_Polozky SET ID_Typ=@Typ, ID_Doklad=@Doklad, ID_DruhPohybu=@Pohyb, Kurz=@Kurz WHERE ID=@ID",
                                          "@Typ", Typ, "@Doklad", iIDDoklad, "@Pohyb", DruhPohybu, "@Kurz", iKurz, "@ID", ID)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Exit Sub
        End Try
        Select Case Otevrit(ID, Typ, DruhPohybu, SerioveCisla, True)
            Case DialogResult.OK
                PoZmene()
            Case DialogResult.Retry
                PoZmene()
                Pridat(Typ, DruhPohybu, SerioveCisla)
            Case Else
                ' Neulozena nova polozka: Storno ji v editoru smaze; editor zavreny jinak (pod Mono i po
                ' odmitnutem OK) ji necha, proto se smaze zde.
                Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", ID, False, "")
        End Select
    End Sub

    ''' <summary>
    ''' Otevre polozku ID v editoru jejiho typu Typ (jak ho editor zapisuje do DOKLADY_Polozky.ID_Typ)
    ''' s udaji dokladu, novou (Novy) nebo ulozenou, a vrati, jak byl zavren; typ bez editoru vrati None.
    ''' Zbozi produktu se seriovymi cisly otevre Polozka_ZboziSN, typ 4 s vydejem spotrebu, jinak zalohu.
    ''' </summary>
    Private Function Otevrit(ByVal ID As Integer, ByVal Typ As Integer, ByVal DruhPohybu As Integer, ByVal SerioveCisla As Boolean, ByVal Novy As Boolean) As DialogResult
        Dim frm As Form
        Select Case Typ
            Case 1 ' zbozi
                If SerioveCisla Then
                    frm = New Polozka_ZboziSN(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeBezDPH, False, iJeDobropis,
                                              iTypZobrazeni, False, "", False, -1, False, 0, iExRateDivide)
                Else
                    frm = New Polozka_Zbozi(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeBezDPH, False, iJeDobropis,
                                            iTypZobrazeni, False, "", False, -1, False, 0, iExRateDivide)
                End If
            Case 2 ' sluzba
                frm = New Polozka_Sluzba(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case 3 ' majetek
                frm = New Polozka_Majetek(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case 4 ' spotreba (vydej), zaloha (prijem)
                If DruhPohybu = eDruhPohybuZbozi.SkladovaSpotreba Then
                    frm = New Polozka_Spotreba(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
                Else
                    frm = New Polozka_Zaloha(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iTypZobrazeni, False, "", iExRateDivide)
                End If
            Case 7 ' ostatni
                frm = New Polozka_Ostatni(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case 10 ' priplatek AST
                frm = New Polozka_ASTPriplatek(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeBezDPH, False, iJeDobropis, iTypZobrazeni, False, "", iExRateDivide)
            Case 12 ' cenina
                frm = New Polozka_Cenina(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case 15 ' sleva
                frm = New Polozka_Sleva(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case 999 ' korekce (zaokrouhleni)
                frm = New Polozka_Korekce(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, Novy, iJeZahranicni, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case Else
                Return DialogResult.None
        End Select
        Using frm
            Return frm.ShowDialog()
        End Using
    End Function

    ''' <summary>Polozky z objednavek dodavatele (ImportObjednavek).</summary>
    Public Sub BeginImport_Objednavky()
        Using frm As New ImportObjednavek(iIDKontakt, iIDDoklad)
            frm.ShowDialog()
        End Using
        PoZmene()
    End Sub

    ''' <summary>Polozky ze souboru dodavatele (Import_Polozky).</summary>
    Public Sub BeginImport_Soubor()
        Using frm As New Import_Polozky(iIDKontakt, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iTypZobrazeni, iJeBezDPH)
            frm.ShowDialog()
        End Using
        PoZmene()
    End Sub

    ''' <summary>Polozky nactene carovym kodem (Import_CarKod).</summary>
    Public Sub BeginImport_CarKod()
        Using frm As New Import_CarKod(iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, iJeZahranicni, iJeBezDPH, iJeDobropis, iTypZobrazeni, iExRateDivide)
            frm.ShowDialog()
        End Using
        PoZmene()
    End Sub

    ''' <summary>Prevod chybnych polozek dodavky do skladu chyb (FrmPrevodChyb).</summary>
    Public Sub PrevodChybvDodavkach()
        Using frm As New FrmPrevodChyb(iIDDoklad)
            frm.ShowDialog()
        End Using
        PoZmene()
    End Sub
End Class
