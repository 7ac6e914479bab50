''' <summary>
''' Seznam dokladu partnera (DOKLADY podle ID_Kontakt): Nacist ukaze doklady kontaktu IDKontakt
''' (-1 vsech); vyber radku hlasi SelectionChange s ID dokladu.
''' </summary>
Public Class Seznam_Doklady
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Odberatel and HledanyTypKotaktu are aliases with the value 1 of PouzeTahleFirma, so code
    ''' comparing the value cannot tell them apart. Vse (-1) matches the IDKontakt convention for
    ''' all contacts.
    ''' </summary>
    Public Enum FiltrKontaktu
        Vse = -1
        PouzeTahleFirma = 1
        ''' <summary>Doklady, v nichz je partner odberatelem: doklady tehle firmy.</summary>
        Odberatel = PouzeTahleFirma
        ''' <summary>Hledany typ kontaktu (027 Res_Dobropis): doklady tohoto kontaktu.</summary>
        HledanyTypKotaktu = PouzeTahleFirma
    End Enum

    Public WithEvents Grd As New Core.IxleZaGrid With {.Dock = DockStyle.Fill}

    ''' <summary>
    ''' Carries the DOKLADY.ID of the first selected row.
    ''' </summary>
    Public Event SelectionChange(ByVal ID As Integer)

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Grd)
    End Sub

    ''' <summary>
    ''' -1 is the default and makes Nacist return documents of every contact.
    ''' </summary>
    Public Property IDKontakt As Integer = -1
    Public Property TypFiltruKontaktu As FiltrKontaktu = FiltrKontaktu.Vse
    Public Property VeiwPrijateDoklady As Boolean = True
    Public Property ViewVydaneDoklady As Boolean = True
    Public Property ViewInterniDoklady As Boolean = True
    Public Property ViewFactoring As Boolean = True
    Public Property ViewZapocty As Boolean = True
    Public Property ShowTemporaryPayments As Boolean = False
    Public Property ViewPrijateDodaciListy As GrmGetDoklady.ZobrazeniDodacichListu = GrmGetDoklady.ZobrazeniDodacichListu.Vse
    Public Property ViewStavUhrady As NETCore.Doklady.Vydane.Enums.StavUhrady = NETCore.Doklady.Vydane.Enums.StavUhrady.Vse

    Public Sub Nacist()
        ' The condition @ID=-1 OR D.ID_Kontakt=@ID lets one query serve both a single contact and
        ' all contacts. Rows come newest first, and the LEFT JOIN keeps documents whose type is
        ' missing, with an empty Typ.
        Dim cm As New SqlCommand("SELECT D.ID, D.Cislo_Dokladu, D.Datum, T.Nazev AS Typ FROM DOKLADY D LEFT JOIN DOKLADY_CIS_Typy T ON T.ID=D.ID_TypDokladu WHERE (@ID=-1 OR D.ID_Kontakt=@ID) ORDER BY D.Datum DESC", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDKontakt)
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(cm)
            da.Fill(dt)
        End Using
        Grd.DataSource = dt
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ' When the selection becomes empty, no event is raised, so listeners keep the last
        ' reported ID.
        If Grd.Selected.Rows.Count > 0 Then RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
    End Sub

End Class
