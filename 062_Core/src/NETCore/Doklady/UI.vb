' Lets the user pick documents from the DOKLADY table for use elsewhere, and fills a price-type
' combo. The ListGroup overloads turn their Boolean switches into a list of document type codes
' and pass it to Vybrat. Vybrat loads the matching rows into a DataTable, shows them in a plain
' modal grid and returns the IDs of the rows selected when OK is pressed. ListItem works the same
' way but hosts the Seznam_Doklady list control and returns a single ID taken from its
' SelectionChange event.
Imports System.Data.SqlClient

Namespace NETCore.Doklady.UI
''' <summary>
''' Vyber dokladu (DOKLADY) do jinych dokladu: okno se seznamem dokladu podle partnera, typu,
''' obdobi a stavu uhrady, ze ktereho uzivatel oznaci jeden nebo vice dokladu. Modul ve jmennem
''' prostoru UI, aby UI. z Ixleza.Controls v souborech s Imports Core.NETCore.Doklady zustalo jednoznacne.
''' </summary>
Public Module DokladyUI

    ''' <summary>
    ''' Doklady partnera IDPartner (-1 vsech partneru), ktere uzivatel vybere: prijate, vydane,
    ''' zapocty, factoring a interni podle voleb, s datem od DatumOd do DatumDo (nezadane
    ''' neomezuje) a ve stavu uhrady StavUhrady. Po Storno je seznam prazdny.
    ''' </summary>
    Public Function ListGroup(ByVal IDPartner As Integer, Optional ByVal Filtr As Seznam_Doklady.FiltrKontaktu = Seznam_Doklady.FiltrKontaktu.PouzeTahleFirma,
                                     Optional ByVal Prijate As Boolean = True, Optional ByVal Vydane As Boolean = True, Optional ByVal Zapocty As Boolean = True,
                                     Optional ByVal Factoring As Boolean = True, Optional ByVal Interni As Boolean = True, Optional ByVal ZobrazitStavUhrady As Boolean = False,
                                     Optional ByVal DatumOd As Date = Nothing, Optional ByVal DatumDo As Date = Nothing,
                                     Optional ByVal StavUhrady As Vydane.Enums.StavUhrady = Vydane.Enums.StavUhrady.Vse,
                                     Optional ByVal DodaciListy As GrmGetDoklady.ZobrazeniDodacichListu = GrmGetDoklady.ZobrazeniDodacichListu.Vse) As List(Of Integer)
        ' Each switch adds one DOKLADY.ID_TypDokladu code. For example, Prijate and Interni alone
        ' give {1, 8}, and the query then filters on "IN (1,8)".
        Dim Typy As New List(Of Integer)
        If Prijate Then Typy.Add(1)
        If Vydane Then Typy.Add(2)
        If Zapocty Then Typy.Add(3)
        If Factoring Then Typy.Add(5)
        If Interni Then Typy.Add(8)
        ' With the Vse filter the partner is ignored. Vybrat's SQL reads -1 as "any partner".
        If Filtr = Seznam_Doklady.FiltrKontaktu.Vse Then IDPartner = -1
        Return Vybrat(IDPartner, Typy, DatumOd, DatumDo, StavUhrady)
    End Function

    ''' <summary>Doklady partnera IDPartner ve stavu uhrady StavUhrady, jako ListGroup vyse bez dat.</summary>
    Public Function ListGroup(ByVal IDPartner As Integer, ByVal Filtr As Seznam_Doklady.FiltrKontaktu, ByVal Prijate As Boolean, ByVal Vydane As Boolean,
                              ByVal Zapocty As Boolean, ByVal Factoring As Boolean, ByVal Interni As Boolean, ByVal StavUhrady As Vydane.Enums.StavUhrady) As List(Of Integer)
        ' Passes no dates (Nothing), so the period is unlimited. Only the payment state narrows
        ' the result.
        Return ListGroup(IDPartner, Filtr, Prijate, Vydane, Zapocty, Factoring, Interni, False, Nothing, Nothing, StavUhrady)
    End Function

    ''' <summary>Vydane (Vydane True) nebo prijate doklady vsech partneru, jako ListGroup.</summary>
    Public Function ListGroup(ByVal Vydane As Boolean, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal StavUhrady As Vydane.Enums.StavUhrady) As List(Of Integer)
        ' Offers a single type code for all partners: 2 when Vydane is True, otherwise 1.
        Return Vybrat(-1, New List(Of Integer) From {If(Vydane, 2, 1)}, DatumOd, DatumDo, StavUhrady)
    End Function

    Private Function Vybrat(ByVal IDPartner As Integer, ByVal Typy As List(Of Integer), ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal StavUhrady As Vydane.Enums.StavUhrady) As List(Of Integer)
        Dim Vysledek As New List(Of Integer)
        ' With no type switched on there is no valid IN list. The method returns an empty list
        ' without querying or showing a window.
        If Typy.Count = 0 Then Return Vysledek
        ' The IN list is joined from the integer codes in Typy. The other conditions are
        ' parameters, and an IS NULL or -1 parameter switches its condition off.
        Dim cm As New SqlCommand("SELECT D.ID, D.Cislo_Dokladu, D.Datum, K.NazevFirmy AS Partner, D.Castka, D.Castka_Cizi FROM DOKLADY D LEFT JOIN SYSTEM_Kontakty K ON K.ID=D.ID_Kontakt " &
                                 "WHERE D.ID_TypDokladu IN (" & String.Join(",", Typy) & ") AND (@IDPartner=-1 OR D.ID_Kontakt=@IDPartner) " &
                                 "AND (@Od IS NULL OR D.Datum>=@Od) AND (@Do IS NULL OR D.Datum<=@Do) " &
                                 "AND (@Stav=-1 OR (@Stav=1 AND isnull(D.Je_Uhrazeno,0)=1) OR (@Stav=0 AND isnull(D.Je_Uhrazeno,0)<>1)) ORDER BY D.Datum DESC", Database.Connection)
        cm.Parameters.AddWithValue("@IDPartner", IDPartner)
        ' An unset Date equals Nothing (its default value), so it is sent as DBNull. That makes
        ' "@Od IS NULL" true, and the lower date bound is not applied.
        cm.Parameters.AddWithValue("@Od", If(DatumOd = Nothing, CObj(DBNull.Value), DatumOd))
        cm.Parameters.AddWithValue("@Do", If(DatumDo = Nothing, CObj(DBNull.Value), DatumDo))
        cm.Parameters.AddWithValue("@Stav", CInt(StavUhrady))
        Dim t As New DataTable
        Try
            ' The reader is read in full into the table before the finally block closes the
            ' command. The grid therefore works on the in-memory copy.
            t.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        Using f As New Form, Grd As New DataGridView, BtnOK As New Button
            f.Text = Ixleza.Controls.TSaver.TranslateObject("Výběr dokladů")
            f.StartPosition = FormStartPosition.CenterParent
            f.ClientSize = New Size(560, 320)
            Grd.Name = "Grd"
            Grd.Dock = DockStyle.Fill
            Grd.ReadOnly = True
            Grd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grd.MultiSelect = True
            Grd.DataSource = t
            BtnOK.Name = "BtnOK"
            BtnOK.Text = "OK"
            BtnOK.Dock = DockStyle.Bottom
            BtnOK.DialogResult = DialogResult.OK
            f.Controls.Add(Grd)
            f.Controls.Add(BtnOK)
            f.AcceptButton = BtnOK
            ' Only the OK button returns DialogResult.OK. Closing the window any other way leaves
            ' the result empty.
            If f.ShowDialog() = DialogResult.OK Then
                For Each r As DataGridViewRow In Grd.SelectedRows
                    Vysledek.Add(CInt(r.Cells("ID").Value))
                Next
            End If
        End Using
        Return Vysledek
    End Function

    ''' <summary>Typy ceny (s DPH, bez DPH), vybrany Vybrany.</summary>
    Public Sub LoadList_TypCeny(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Vydane.Enums.TypCeny)
        Cbo.Items.Clear()
        Cbo.Items.Add(CInt(Vydane.Enums.TypCeny.S_DPH), Ixleza.Controls.TSaver.TranslateObject("s DPH"))
        Cbo.Items.Add(CInt(Vydane.Enums.TypCeny.Bez_DPH), Ixleza.Controls.TSaver.TranslateObject("bez DPH"))
        ' Sets the value to the enum number used as the item key above, which preselects the
        ' matching entry.
        Cbo.Value = CInt(Vybrany)
    End Sub

    ''' <summary>Vyber jednoho dokladu partnera (Core.Seznam_Doklady); OK vrati ID vybraneho dokladu, zavreni bez vyberu -1.</summary>
    Public Function ListItem(ByVal IDKontakt As Integer, ByVal Filtr As Seznam_Doklady.FiltrKontaktu, ByVal ViewPrijate As Boolean, ByVal ViewVydane As Boolean, ByVal ViewInterni As Boolean,
                                    ByVal ViewFactoring As Boolean, ByVal ViewZapocty As Boolean, ByVal StavUhrady As Vydane.Enums.StavUhrady) As Integer
        ' The dates are passed as Now, and delivery notes are not switched on.
        Return ListItem(IDKontakt, Filtr, ViewPrijate, ViewVydane, ViewInterni, ViewFactoring, ViewZapocty, False, Now, Now, StavUhrady, GrmGetDoklady.ZobrazeniDodacichListu.Vse)
    End Function

    Public Function ListItem(ByVal IDKontakt As Integer, ByVal Filtr As Seznam_Doklady.FiltrKontaktu, ByVal ViewPrijate As Boolean, ByVal ViewVydane As Boolean, ByVal ViewInterni As Boolean,
                                    ByVal ViewFactoring As Boolean, ByVal ViewZapocty As Boolean, ByVal ViewDodaciListy As Boolean, ByVal Od As Date, ByVal [Do] As Date,
                                    ByVal StavUhrady As Vydane.Enums.StavUhrady, ByVal DodaciListy As GrmGetDoklady.ZobrazeniDodacichListu) As Integer
        Dim Vybrany As Integer = -1
        Using F As New Form With {.Text = "Výběr dokladu", .Width = 640, .Height = 420, .StartPosition = FormStartPosition.CenterParent}
            ' As in ListGroup, the Vse filter replaces the contact with -1 before the list loads.
            Dim Seznam As New Seznam_Doklady With {.Dock = DockStyle.Fill, .IDKontakt = If(Filtr = Seznam_Doklady.FiltrKontaktu.Vse, -1, IDKontakt), .TypFiltruKontaktu = Filtr,
                                                  .VeiwPrijateDoklady = ViewPrijate, .ViewVydaneDoklady = ViewVydane, .ViewInterniDoklady = ViewInterni, .ViewFactoring = ViewFactoring,
                                                  .ViewZapocty = ViewZapocty, .ViewPrijateDodaciListy = DodaciListy, .ViewStavUhrady = StavUhrady}
            Dim OK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            ' The lambda writes the captured local, so the last selection change before OK decides
            ' the result.
            AddHandler Seznam.SelectionChange, Sub(ID As Integer) Vybrany = ID
            F.Controls.Add(Seznam)
            F.Controls.Add(OK)
            F.AcceptButton = OK
            ' The list is loaded after its properties are set and before the window is shown.
            Seznam.Nacist()
            ' Returning here still disposes the form through Using.
            If F.ShowDialog() <> DialogResult.OK Then Return -1
        End Using
        ' If OK is pressed with no selection change, the starting value of -1 comes back.
        Return Vybrany
    End Function
End Module
End Namespace
