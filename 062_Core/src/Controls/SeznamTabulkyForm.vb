''' <summary>
''' Seznam zaznamu jedne tabulky: titulek s hledanim (IxlezaCaption) nad mrizkou (IxleZaGrid) a
''' tlacitka Nový, Upravit, Odstranit. Potomek dodava dotaz seznamu (sloupec ID), pole editoru
''' (EditorZaznamu), zapis a odstraneni; bez poli editoru seznam jen zobrazuje a hleda. Vlastni
''' editor (jiny nadpis, pole, kontrola) da potomek v Editor, vlastni odstraneni v Smazat.
''' </summary>
Public MustInherit Class SeznamTabulkyForm
    Inherits Ixleza.Controls.IForm

    Public WithEvents IxlezaCaption1 As New IxlezaCaption
    Public WithEvents Grd As New IxleZaGrid
    Protected ReadOnly Nastroje As New ToolStrip With {.Name = "Nastroje", .GripStyle = ToolStripGripStyle.Hidden}
    Protected WithEvents BtnNovy As New ToolStripButton("Nový") With {.Name = "BtnNovy"}
    Protected WithEvents BtnUpravit As New ToolStripButton("Upravit") With {.Name = "BtnUpravit"}
    Protected WithEvents BtnOdstranit As New ToolStripButton("Odstranit") With {.Name = "BtnOdstranit"}

    Protected Sub New(ByVal Titulek As String, Optional ByVal Popis As String = "", Optional ByVal Razeni As String = "ID")
        MyBase.New()
        iRazeni = Razeni
        Me.Text = Titulek
        Me.Name = Me.GetType.Name
        Me.ClientSize = New Size(800, 500)
        IxlezaCaption1.Name = "IxlezaCaption1"
        IxlezaCaption1.Caption = Titulek
        If Popis <> "" Then IxlezaCaption1.Description = Popis
        IxlezaCaption1.Dock = DockStyle.Top
        IxlezaCaption1.ViewDate = False
        IxlezaCaption1.NavigatedGrid = Grd
        Grd.Name = "Grd"
        Grd.Dock = DockStyle.Fill
        Nastroje.Items.AddRange(New ToolStripItem() {BtnNovy, BtnUpravit, BtnOdstranit})
        Me.Controls.Add(Grd)
        Me.Controls.Add(Nastroje)
        Me.Controls.Add(IxlezaCaption1)
    End Sub

#Region "Co dodava potomek"
    ''' <summary>SELECT seznamu se sloupcem ID, bez ORDER BY (hledani jej obali).</summary>
    Protected MustOverride Function Dotaz() As String

    Private ReadOnly iRazeni As String

    ''' <summary>Razeni seznamu (ORDER BY nad vysledkem hledani), jak ho dal konstruktor.</summary>
    Protected Overridable ReadOnly Property Razeni As String
        Get
            Return iRazeni
        End Get
    End Property

    ''' <summary>Pole editoru; Nothing = seznam bez pridavani a upravy.</summary>
    Protected Overridable Function Pole() As List(Of EditorZaznamu.Pole)
        Return Nothing
    End Function

    ''' <summary>
    ''' Zapise hodnoty editoru; ID 0 je novy zaznam. Vraci False, kdyz hodnoty neprosly (hlaseni
    ''' uz ukazal).
    ''' </summary>
    Protected Overridable Function Ulozit(ByVal ID As Integer, ByVal Hodnoty As Dictionary(Of String, Object)) As Boolean
        Return False
    End Function

    ''' <summary>Odstrani zaznam (po potvrzeni uzivatelem).</summary>
    Protected Overridable Sub Odstranit(ByVal ID As Integer)
    End Sub

    ''' <summary>Lze odstranovat zaznamy.</summary>
    Protected Overridable ReadOnly Property LzeOdstranit As Boolean
        Get
            Return Pole() IsNot Nothing
        End Get
    End Property

    ''' <summary>Lze pridavat zaznamy.</summary>
    Protected Overridable ReadOnly Property LzePridat As Boolean
        Get
            Return Pole() IsNot Nothing
        End Get
    End Property

    ''' <summary>Lze upravovat zaznamy.</summary>
    Protected Overridable ReadOnly Property LzeUpravit As Boolean
        Get
            Return Pole() IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Editor zaznamu ID (0 = novy): pole Pole() s hodnotami radku seznamu; Nothing = bez editoru.
    ''' </summary>
    Protected Overridable Function Editor(ByVal ID As Integer) As EditorZaznamu
        If Pole() Is Nothing Then Return Nothing
        Dim Puvodni As New Dictionary(Of String, Object)
        Dim Radky() As DataRow = If(ID = 0, New DataRow() {}, Grd.iDataSet.Tables(0).Select("ID=" & ID))
        If Radky.Length > 0 Then
            For Each c As DataColumn In Radky(0).Table.Columns
                Puvodni(c.ColumnName) = Radky(0)(c)
            Next
        End If
        Return New EditorZaznamu(Me.Text, Pole(), Puvodni)
    End Function

    ''' <summary>Po potvrzeni uzivatelem odstrani zaznam; vraci True, kdyz se ma seznam nacist znovu.</summary>
    Protected Overridable Function Smazat(ByVal ID As Integer) As Boolean
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný záznam?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text, "") <> MsgBoxResult.Yes Then Return False
        Odstranit(ID)
        Return True
    End Function
#End Region

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        BtnNovy.Visible = LzePridat
        BtnUpravit.Visible = LzeUpravit
        BtnOdstranit.Visible = LzeOdstranit
        Nacist()
    End Sub

    ''' <summary>Nacte seznam znovu s hledanym textem a obdobim titulku.</summary>
    Public Sub Nacist()
        Grd.LoadData("SELECT * FROM (" & IxlezaCaption1.SQL_GetDateQry(IxlezaCaption1.SQL_GetTextQry(Dotaz())) & ") DTBLORDER ORDER BY " & Razeni)
    End Sub

    ''' <summary>Novy zaznam z prazdneho editoru.</summary>
    Public Sub Novy()
        If Not LzePridat Then Exit Sub
        Zapsat(0)
    End Sub

    ''' <summary>Uprava vybraneho zaznamu; editor ukaze jeho hodnoty ze seznamu.</summary>
    Public Sub Upravit()
        Dim ID As Integer = Grd.SelectedID
        If ID = 0 OrElse Not LzeUpravit Then Exit Sub
        Zapsat(ID)
    End Sub

    Private Sub Zapsat(ByVal ID As Integer)
        Dim h As Dictionary(Of String, Object)
        Using f As EditorZaznamu = Editor(ID)
            If f Is Nothing OrElse f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            h = f.Hodnoty
        End Using
        Try
            If Not Ulozit(ID, h) Then Exit Sub
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Nacist()
    End Sub

    ''' <summary>Po potvrzeni odstrani vybrany zaznam.</summary>
    Public Sub OdstranitVybrany()
        Dim ID As Integer = Grd.SelectedID
        If ID = 0 OrElse Not LzeOdstranit Then Exit Sub
        Try
            If Not Smazat(ID) Then Exit Sub
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Nacist()
    End Sub

    ''' <summary>
    ''' Zapis zaznamu z editoru (Ulozit): bez hodnoty pole Povinne ukaze Zprava a vrati False; jinak provede
    ''' Vlozit (ID 0) nebo Zmenit s hodnotami poli Sloupce jako @p0, @p1 ... (Zmenit ma za nimi ID).
    ''' </summary>
    Protected Function Zapis(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object), ByVal Povinne As String, ByVal Zprava As String, ByVal Vlozit As String, ByVal Zmenit As String, ByVal ParamArray Sloupce() As String) As Boolean
        If h(Povinne) Is DBNull.Value Then
            Ixleza.Controls.UI.MsgboxTranslated(Zprava, MsgBoxStyle.Exclamation, Me.Text, "")
            Return False
        End If
        Dim Hodnoty As List(Of Object) = Sloupce.Select(Function(c) h(c)).ToList
        If ID <> 0 Then Hodnoty.Add(ID)
        Prikaz(If(ID = 0, Vlozit, Zmenit), Hodnoty.ToArray)
        Return True
    End Function

    ''' <summary>Provede prikaz s parametry @p0, @p1 ... a vrati prvni hodnotu vysledku.</summary>
    Protected Shared Function Prikaz(ByVal Sql As String, ParamArray Hodnoty() As Object) As Object
        Return NETCore.Database.Scalar(Sql, NETCore.Database.Poradi("@p", Hodnoty))
    End Function

#Region "Ovladani"
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Upravit()
    End Sub

    Private Sub Grd_OnDelete() Handles Grd.OnDelete
        OdstranitVybrany()
    End Sub

    Private Sub Grd_OnAddClick() Handles Grd.OnAddClick
        Novy()
    End Sub

    Private Sub BtnNovy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNovy.Click
        Novy()
    End Sub

    Private Sub BtnUpravit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUpravit.Click
        Upravit()
    End Sub

    Private Sub BtnOdstranit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOdstranit.Click
        OdstranitVybrany()
    End Sub
#End Region

End Class
