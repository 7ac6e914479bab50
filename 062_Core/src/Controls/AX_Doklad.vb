''' <summary>
''' Vazba na jeden zaznam: popisek vybraneho zaznamu s tlacitky vybrat a zrusit. Zaklad AX_Doklad,
''' AX_ObchodniPripad a ctlShortCutObjednavka; potomek urci popisek zaznamu (Popis) a nabidku (Vyber).
''' </summary>
Public MustInherit Class AX_Vazba
    Inherits UserControl

    Friend WithEvents LblVazba As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill, .Text = "<není>"}
    Friend WithEvents BtnGet As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "..."}
    Friend WithEvents btnClear As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}

    Private iID As Integer = -1
    Private iReadOnly As Boolean

    Protected Sub New()
        Controls.Add(LblVazba)
        Controls.Add(btnClear)
        Controls.Add(BtnGet)
        Height = 22
    End Sub

    Public Property View_GetButton As Boolean
        Get
            Return BtnGet.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnGet.Visible = value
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
            Return LblVazba.BackColor
        End Get
        Set(ByVal value As Color)
            LblVazba.BackColor = value
        End Set
    End Property
    Public Property ForeColor_Label As Color
        Get
            Return LblVazba.ForeColor
        End Get
        Set(ByVal value As Color)
            LblVazba.ForeColor = value
        End Set
    End Property

    ''' <summary>Jen cteni: vybrat ani zrusit nelze (otevrit ano).</summary>
    Public Property IsReadOnly As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value
            Nacist()
        End Set
    End Property

    ''' <summary>ID vybraneho zaznamu; -1 (i 0) zadny.</summary>
    Protected Property IDVazba As Integer
        Get
            Return iID
        End Get
        Set(ByVal value As Integer)
            iID = If(value < 1, -1, value)
            Nacist()
        End Set
    End Property

    ''' <summary>Popisek vybraneho zaznamu (zaznam, ktery neni, zrusi vyber) a tlacitka podle nej.</summary>
    Protected Overridable Sub Nacist()
        LblVazba.Text = "<není>"
        If iID > 0 Then
            Dim Text As String = Popis(iID)
            If Text Is Nothing Then iID = -1 Else LblVazba.Text = Text
        End If
        btnClear.Enabled = iID > 0 And Not iReadOnly
        BtnGet.Enabled = Not iReadOnly
    End Sub

    ''' <summary>Popisek zaznamu ID; Nothing, kdyz zaznam neni.</summary>
    Protected MustOverride Function Popis(ByVal ID As Integer) As String

    ''' <summary>Nabidne zaznamy k vyberu (VyberRadek); vraci ID vybraneho, jinak -1.</summary>
    Protected MustOverride Function Vyber() As Integer

    ''' <summary>Uzivatel vybral zaznam ID (tlacitkem zrusit -1).</summary>
    Protected Overridable Sub Vybrano(ByVal ID As Integer)
        IDVazba = ID
    End Sub

    Protected Sub BtnGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGet.Click
        Dim ID As Integer = Vyber()
        If ID <> -1 Then Vybrano(ID)
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Vybrano(-1)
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
End Class

''' <summary>
''' Vazba na doklad (DOKLADY): cislo a datum vybraneho dokladu s tlacitky vybrat, otevrit a zrusit.
''' </summary>
Public Class AX_Doklad
    Inherits AX_Vazba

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

    Friend WithEvents BtnEdit As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "O"}

    ''' <summary>Vyvola se s vybranym ID, po zruseni s -1.</summary>
    Public Event SelectDoklad(ByVal ID As Integer)

    Public Sub New()
        ' Otevrit stoji mezi zrusit a vybrat.
        Controls.Add(BtnEdit)
        Controls.SetChildIndex(BtnEdit, Controls.GetChildIndex(BtnGet))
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

    Public Property View_EditButton As Boolean
        Get
            Return BtnEdit.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnEdit.Visible = value
        End Set
    End Property

    ''' <summary>ID vybraneho dokladu; -1 (i 0) zadny.</summary>
    Public Property IDDoklad As Integer
        Get
            Return IDVazba
        End Get
        Set(ByVal value As Integer)
            IDVazba = value
        End Set
    End Property

    Protected Overrides Sub Nacist()
        MyBase.Nacist()
        BtnEdit.Enabled = IDVazba > 0
    End Sub

    Protected Overrides Function Popis(ByVal ID As Integer) As String
        Dim t As DataTable = NETCore.Database.Tabulka("SELECT Cislo_Dokladu, Datum FROM DOKLADY WHERE ID=@ID", "@ID", ID)
        If t.Rows.Count = 0 Then Return Nothing
        Dim r As DataRow = t.Rows(0)
        Return Trim(r("Cislo_Dokladu") & "") & If(IsDBNull(r("Datum")), "", " ze dne " & CDate(r("Datum")).ToString("dd.MM.yyyy"))
    End Function

    ''' <summary>Nabidne doklady partnera IDKontakt (vsechny, je-li -1), od nejnovejsiho.</summary>
    Protected Overrides Function Vyber() As Integer
        Return VyberRadek("Výběr dokladu", 420, NETCore.Database.Tabulka("SELECT ID, Cislo_Dokladu, Datum FROM DOKLADY WHERE @IDKontakt=-1 OR ID_Kontakt=@IDKontakt ORDER BY Datum DESC", "@IDKontakt", IDKontakt))
    End Function

    Protected Overrides Sub Vybrano(ByVal ID As Integer)
        MyBase.Vybrano(ID)
        RaiseEvent SelectDoklad(IDVazba)
    End Sub

    ''' <summary>Nabidne doklady k vyberu jako tlacitko vybrat.</summary>
    Public Sub GetDoklad()
        BtnGet_Click(BtnGet, EventArgs.Empty)
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEdit.Click
        NETCore.Doklady.UniversalController.Open(IDVazba)
    End Sub
End Class
