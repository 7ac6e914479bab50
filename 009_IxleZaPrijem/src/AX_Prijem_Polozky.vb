Imports Core.NETCore.Doklady.Prijate.Enums

''' <summary>
''' Polozky prijateho dokladu (faktury, zalohy, dodaciho listu: DOKLADY_Polozky s ID_Doklad), jak
''' je ukazuji okna Doklad, Doklad_Zaloha a DodaciList: produkt, mnozstvi a ceny. Nacist ji plni
''' pro doklad s jeho kurzem, menami a dodavatelem; importy polozek (z objednavek, ze souboru,
''' carovym kodem) a prevod chyb ji znovu nactou a vyvolaji OnEdit s poctem polozek.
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

    Public Sub New()
        Grd = AX_Prijemka_Polozky.PridatGrid(Me)
        ' Nabidka gridu pridava polozky jednotlivych druhu (Tag: typ, druh pohybu, seriova cisla).
        Dim Pridat As New ToolStripMenuItem("Přidat") With {.Name = "Pridat"}
        For Each Druh In {({"Majetek", Core.Shared.Doklady.Enums.TypPolozky.Majetek, 1, 0}),
                          ({"Spotřeba", ePolozkaPrijatePohybu.Slozka_Sluzby, eDruhPohybuZbozi.SkladovaSpotreba, 0}),
                          ({"Cenina", Core.Shared.Doklady.Enums.TypPolozky.Cenina, 1, 0}),
                          ({"Příplatek AST", TypPolozky.NormalniBezNakladu, 1, 0}),
                          ({"Zboží se sériovými čísly", Core.Shared.Doklady.Enums.TypPolozky.Zbozi, 1, 1})}
            Pridat.DropDownItems.Add(New ToolStripMenuItem(CStr(Druh(0)), Nothing, AddressOf Pridat_Click) With {.Tag = Druh})
        Next
        Grd.ContextMenuStrip = New ContextMenuStrip
        Grd.ContextMenuStrip.Items.Add(Pridat)
    End Sub

    Private Sub Pridat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Druh() As Object = CType(sender, ToolStripItem).Tag
        Me.Pridat(CInt(Druh(1)), CInt(Druh(2)), CInt(Druh(3)) = 1)
    End Sub

    ''' <summary>
    ''' Nova polozka dokladu: radek DOKLADY_Polozky s typem Typ a druhem pohybu DruhPohybu, ktery
    ''' vyplni editor jejiho typu (AddNewMode: Storno radek smaze, Opakovat prida dalsi).
    ''' </summary>
    Public Sub Pridat(ByVal Typ As Integer, ByVal DruhPohybu As Integer, ByVal SerioveCisla As Boolean)
        If iIDDoklad < 1 Then Exit Sub
        Dim ID As Integer = Core.NETCore.Database.NewID("DOKLADY_Polozky")
        Dim cm As New SqlClient.SqlCommand("UPDATE DOKLADY_Polozky SET ID_Doklad=@IDDoklad, ID_Typ=@Typ, ID_DruhPohybu=@DruhPohybu, Kurz=@Kurz WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@IDDoklad", iIDDoklad)
            cm.Parameters.AddWithValue("@Typ", Typ)
            cm.Parameters.AddWithValue("@DruhPohybu", DruhPohybu)
            cm.Parameters.AddWithValue("@Kurz", iKurz)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
        If Otevrit(ID, Typ, DruhPohybu, SerioveCisla, True) = DialogResult.Retry Then Pridat(Typ, DruhPohybu, SerioveCisla)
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
    ''' Dvojklik na polozku (nebo Enter) ji otevre v editoru jejiho typu (DOKLADY_Polozky.ID_Typ).
    ''' Po ulozeni (OK, Opakovat) se polozky znovu nactou.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Dim ID As Integer = Grd.SelectedID
        If ID < 1 Then Exit Sub
        Otevrit(ID, Grd.SelectedID("ID_Typ"), Grd.SelectedID("ID_DruhPohybu"), NETCore.Produkty.Produkt.EvidovatSerioveCisla(Grd.SelectedID("ID_Produkt")), False)
    End Sub

    ''' <summary>Otevre polozku ID v editoru jejiho typu s udaji dokladu a po ulozeni polozky znovu nacte.</summary>
    Private Function Otevrit(ByVal ID As Integer, ByVal Typ As Integer, ByVal DruhPohybu As Integer, ByVal SerioveCisla As Boolean, ByVal AddNewMode As Boolean) As DialogResult
        Dim Vysledek As DialogResult = DialogResult.Cancel
        Using frm As Form = Editor(ID, Typ, DruhPohybu, SerioveCisla, AddNewMode)
            If frm Is Nothing Then Return Vysledek
            Vysledek = frm.ShowDialog()
        End Using
        If Vysledek <> DialogResult.Cancel Then PoZmene()
        Return Vysledek
    End Function

    ''' <summary>
    ''' Editor polozky podle typu: zbozi v Polozka_Zbozi (produkt se seriovymi cisly v
    ''' Polozka_ZboziSN), majetek, spotreba (typ 4 s vydejem), cenina a priplatek AST ve svych editorech.
    ''' </summary>
    Private Function Editor(ByVal ID As Integer, ByVal Typ As Integer, ByVal DruhPohybu As Integer, ByVal SerioveCisla As Boolean, ByVal AddNewMode As Boolean) As Form
        Select Case Typ
            Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi
                If SerioveCisla Then
                    Return New Polozka_ZboziSN(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, AddNewMode, iJeZahranicni, iJeBezDPH, False, iJeDobropis,
                                               iTypZobrazeni, False, "", False, -1, False, 0, iExRateDivide)
                End If
                Return New Polozka_Zbozi(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, AddNewMode, iJeZahranicni, iJeBezDPH, False, iJeDobropis,
                                         iTypZobrazeni, False, "", False, -1, False, 0, iExRateDivide)
            Case Core.Shared.Doklady.Enums.TypPolozky.Majetek
                Return New Polozka_Majetek(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, AddNewMode, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case ePolozkaPrijatePohybu.Slozka_Sluzby
                If DruhPohybu = eDruhPohybuZbozi.SkladovaSpotreba Then
                    Return New Polozka_Spotreba(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, AddNewMode, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
                End If
            Case Core.Shared.Doklady.Enums.TypPolozky.Cenina
                Return New Polozka_Cenina(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, AddNewMode, iJeZahranicni, iJeDobropis, iJeBezDPH, iTypZobrazeni, False, "", iExRateDivide)
            Case TypPolozky.NormalniBezNakladu
                Return New Polozka_ASTPriplatek(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, AddNewMode, iJeZahranicni, iJeBezDPH, False, iJeDobropis, iTypZobrazeni, False, "", iExRateDivide)
        End Select
        Return Nothing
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
