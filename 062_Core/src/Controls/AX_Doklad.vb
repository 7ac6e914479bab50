''' <summary>
''' Vazba na doklad (DOKLADY): cislo a datum vybraneho dokladu s tlacitky vybrat, otevrit a zrusit.
''' </summary>
Public Class AX_Doklad
    Inherits UserControl

    Public Enum AXFormat
        Standard = 0
        Dodaci_list = 1
        Dodavatel = 2
        [Double] = 3
        ' Jmeno, ktere uklada navrhar 046 (Karta_CRM).
        BSP = Standard
        FormatFromForm = Standard
        VPF_CisloDokladu = Standard
        ' Jmeno, ktere uklada navrhar 039 (FrmPohyb).
        u = Standard
        ' Jmena, ktera uklada navrhar 027.
        None = Standard
        SmallSelf = Standard
        Med = Standard
        Doklad = Standard
        Rekodilac = Standard
        ' Jmeno, ktere uklada navrhar 052 (AddZaloha).
        FullWithoutPoznamka = Standard
        Vydane_FV = Standard
        ' Jmeno, ktere uklada navrhar 009 (Prijemka).
        Single_Row = Standard
        ' Jak je jmenuji okna prijatych dokladu (009).
        Medium = Standard
        Zalohy = Standard
    End Enum

    Friend WithEvents LblDoklad As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill, .Text = "<není>"}
    Friend WithEvents BtnGet As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "..."}
    Friend WithEvents BtnEdit As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "O"}
    Friend WithEvents btnClear As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}

    ''' <summary>Vyvola se s vybranym ID, po zruseni s -1.</summary>
    Public Event SelectDoklad(ByVal ID As Integer)

    Private iIDDoklad As Integer = -1
    Private iReadOnly As Boolean

    Public Sub New()
        Controls.Add(LblDoklad)
        Controls.Add(btnClear)
        Controls.Add(BtnEdit)
        Controls.Add(BtnGet)
        Height = 22
    End Sub

    Public Property Format As AXFormat
    ''' <summary>Partner, jehoz doklady se nabizeji; -1 vsichni.</summary>
    Public Property IDKontakt As Integer = -1
    Public Property VeiwPrijateDoklady As Boolean = True
    Public Property ViewVydaneDoklady As Boolean = True
    Public Property ViewZapocty As Boolean = True
    Public Property ViewFactoring As Boolean = True
    Public Property ViewInterniDoklady As Boolean = True
    Public Property View_StavUhrady As Boolean
    Public Property ViewPrijateDodaciListy As GrmGetDoklady.ZobrazeniDodacichListu = CType(-1, GrmGetDoklady.ZobrazeniDodacichListu)
    Public Property ViewStavUhrady As NETCore.Doklady.Vydane.Enums.StavUhrady = NETCore.Doklady.Vydane.Enums.StavUhrady.Vse

    Public Property View_GetButton As Boolean
        Get
            Return BtnGet.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnGet.Visible = value
        End Set
    End Property
    Public Property View_EditButton As Boolean
        Get
            Return BtnEdit.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnEdit.Visible = value
        End Set
    End Property
    Public Property View_ClearButton As Boolean
        Get
            Return btnClear.Visible
        End Get
        Set(ByVal value As Boolean)
            btnClear.Visible = value
        End Set
    End Property
    Public Property BackColor_Label As Color
        Get
            Return LblDoklad.BackColor
        End Get
        Set(ByVal value As Color)
            LblDoklad.BackColor = value
        End Set
    End Property
    Public Property ForeColor_Label As Color
        Get
            Return LblDoklad.ForeColor
        End Get
        Set(ByVal value As Color)
            LblDoklad.ForeColor = value
        End Set
    End Property

    ''' <summary>Jen cteni: vybrat ani zrusit nelze, otevrit ano.</summary>
    Public Property IsReadOnly As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value
            Nacist()
        End Set
    End Property

    ''' <summary>ID vybraneho dokladu; -1 (i 0) zadny.</summary>
    Public Property IDDoklad As Integer
        Get
            Return iIDDoklad
        End Get
        Set(ByVal value As Integer)
            iIDDoklad = If(value < 1, -1, value)
            Nacist()
        End Set
    End Property

    Private Sub Nacist()
        LblDoklad.Text = "<není>"
        If iIDDoklad > 0 Then
            Dim cm As New SqlCommand("SELECT Cislo_Dokladu, Datum FROM DOKLADY WHERE ID=@ID", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", iIDDoklad)
            Dim dr As SqlDataReader = cm.ExecuteReader
            Try
                If dr.Read Then
                    LblDoklad.Text = Trim(dr("Cislo_Dokladu") & "") & If(IsDBNull(dr("Datum")), "", " ze dne " & CDate(dr("Datum")).ToString("dd.MM.yyyy"))
                Else
                    iIDDoklad = -1
                End If
            Finally
                NETCore.Database.Close(dr, cm)
            End Try
        End If
        BtnEdit.Enabled = iIDDoklad > 0
        btnClear.Enabled = iIDDoklad > 0 And Not iReadOnly
        BtnGet.Enabled = Not iReadOnly
    End Sub

    ''' <summary>Nabidne doklady partnera IDKontakt (vsechny, je-li -1), od nejnovejsiho.</summary>
    Private Sub BtnGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGet.Click
        Dim ID As Integer = VyberRadek("Výběr dokladu", 420, NETCore.Database.Tabulka("SELECT ID, Cislo_Dokladu, Datum FROM DOKLADY WHERE @IDKontakt=-1 OR ID_Kontakt=@IDKontakt ORDER BY Datum DESC", "@IDKontakt", IDKontakt))
        If ID = -1 Then Return
        IDDoklad = ID
        RaiseEvent SelectDoklad(iIDDoklad)
    End Sub

    ''' <summary>
    ''' Modalni okno Titulek (prelozeny) sirky Sirka s radky tabulky; vraci ID (sloupec ID) radku vybraneho
    ''' tlacitkem OK, jinak -1. Vyber dokladu, obchodniho pripadu i polozky objednavky.
    ''' </summary>
    Friend Shared Function VyberRadek(ByVal Titulek As String, ByVal Sirka As Integer, ByVal tbl As DataTable) As Integer
        Using frm As New Form, grd As New DataGridView, btnOK As New Button
            frm.Text = Ixleza.Controls.TSaver.TranslateObject(Titulek)
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ClientSize = New Size(Sirka, 300)
            grd.Dock = DockStyle.Fill
            grd.ReadOnly = True
            grd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grd.MultiSelect = False
            grd.DataSource = tbl
            btnOK.Text = "OK"
            btnOK.Dock = DockStyle.Bottom
            btnOK.DialogResult = DialogResult.OK
            frm.Controls.Add(grd)
            frm.Controls.Add(btnOK)
            frm.AcceptButton = btnOK
            If frm.ShowDialog() = DialogResult.OK AndAlso grd.CurrentRow IsNot Nothing Then Return CInt(grd.CurrentRow.Cells("ID").Value)
            Return -1
        End Using
    End Function

    ''' <summary>Nabidne doklady k vyberu jako tlacitko vybrat.</summary>
    Public Sub GetDoklad()
        BtnGet_Click(BtnGet, EventArgs.Empty)
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEdit.Click
        NETCore.Doklady.UniversalController.Open(iIDDoklad)
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        IDDoklad = -1
        RaiseEvent SelectDoklad(-1)
    End Sub
End Class
