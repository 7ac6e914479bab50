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
                                           "DOKLADY_Polozky.Mnozstvi_Prijem AS Mnozstvi, DOKLADY_Polozky.Cena_MJ_PoSleve, DOKLADY_Polozky.Cena_Celkem_PoSleve, DOKLADY_Polozky.Poznamka, isnull(DOKLADY_Polozky.ID_Typ,1) AS ID_Typ " &
                                           "FROM DOKLADY_Polozky LEFT OUTER JOIN SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " &
                                           "WHERE DOKLADY_Polozky.ID_Doklad = @ID ORDER BY DOKLADY_Polozky.ID", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", iIDDoklad)
        Return AX_Prijemka_Polozky.Naplnit(Grd, cm)
    End Function

    Private Sub PoZmene()
        RaiseEvent OnEdit(Nacist())
    End Sub

    ''' <summary>
    ''' Dvojklik na polozku (nebo Enter) ji otevre v editoru jejiho typu (DOKLADY_Polozky.ID_Typ):
    ''' zbozi v Polozka_Zbozi s udaji dokladu. Po ulozeni (OK, Opakovat) se polozky znovu nactou.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Dim ID As Integer = Grd.SelectedID
        If ID < 1 Then Exit Sub
        Select Case Grd.SelectedID("ID_Typ")
            Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi
                Using frm As New Polozka_Zbozi(ID, iIDDoklad, iKurz, iIDMena, iIDMenaCizi, iIDKontakt, False, iJeZahranicni, iJeBezDPH, False, iJeDobropis,
                                               iTypZobrazeni, False, "", False, -1, False, 0, iExRateDivide)
                    If frm.ShowDialog() = DialogResult.Cancel Then Exit Sub
                End Using
                PoZmene()
        End Select
    End Sub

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
