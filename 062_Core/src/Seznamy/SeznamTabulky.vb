Imports Ixleza.Controls

''' <summary>
''' Základ seznamů Core nad jednou tabulkou: záhlaví s hledáním (IxlezaCaption), tlačítka Nový,
''' Upravit a Smazat a mřížka (IxleZaGrid). Potomek dá dotaz seznamu (sloupec ID je klíč řádku),
''' sloupce hledání a práci s vybraným řádkem; Nacist načte dotaz s podmínkami záhlaví.
''' </summary>
Public MustInherit Class SeznamTabulky
    Inherits IForm

    Protected WithEvents Caption As New IxlezaCaption
    Protected WithEvents Grid As New IxleZaGrid
    Protected ReadOnly Tlacitka As New FlowLayoutPanel
    Protected WithEvents BtnNovy As New IStandardButton
    Protected WithEvents BtnUpravit As New IStandardButton
    Protected WithEvents BtnSmazat As New IStandardButton
    Private iJenProCteni As Boolean = False

    Protected Sub New(ByVal Nadpis As String, ByVal Popis As String)
        MyBase.New()
        Text = Nadpis
        Size = New Size(900, 600)
        Caption.Name = "Caption"
        Caption.Dock = DockStyle.Top
        Caption.Caption = Nadpis
        Caption.Description = Popis
        Caption.NavigatedGrid = Grid
        Grid.Name = "Grid"
        Grid.Dock = DockStyle.Fill
        Tlacitka.Dock = DockStyle.Top
        Tlacitka.Height = 30
        For Each b As IStandardButton In New IStandardButton() {BtnNovy, BtnUpravit, BtnSmazat}
            b.Width = 90
            Tlacitka.Controls.Add(b)
        Next
        BtnNovy.Name = "BtnNovy" : BtnNovy.Text = "Nový"
        BtnUpravit.Name = "BtnUpravit" : BtnUpravit.Text = "Upravit"
        BtnSmazat.Name = "BtnSmazat" : BtnSmazat.Text = "Smazat"
        Controls.Add(Grid)
        Controls.Add(Tlacitka)
        Controls.Add(Caption)
    End Sub

    ''' <summary>SELECT seznamu; sloupec ID je klíč řádku.</summary>
    Protected MustOverride Function Dotaz() As String

    ''' <summary>Nový záznam; vrací True, když se má seznam načíst znovu.</summary>
    Protected Overridable Function Novy() As Boolean
        Return False
    End Function

    Protected Overridable Function Upravit(ByVal ID As Integer) As Boolean
        Return False
    End Function

    Protected Overridable Function Smazat(ByVal ID As Integer) As Boolean
        Return False
    End Function

    ''' <summary>Seznam jen ke čtení: bez tlačítek Nový, Upravit a Smazat.</summary>
    Protected Sub JenProCteni()
        iJenProCteni = True
        Tlacitka.Visible = False
    End Sub

    ''' <summary>Načte seznam s hledaným textem a rozsahem dat záhlaví.</summary>
    Public Overridable Sub Nacist()
        Grid.LoadData(Caption.SQL_GetDateQry(Caption.SQL_GetTextQry(Dotaz())))
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Nacist()
    End Sub

    Private Sub Caption_OnSearch() Handles Caption.OnSearch
        Nacist()
    End Sub

    Private Sub BtnNovy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNovy.Click
        Grid_OnAddClick()
    End Sub

    Private Sub Grid_OnAddClick() Handles Grid.OnAddClick
        If Novy() Then Nacist()
    End Sub

    Private Sub BtnUpravit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUpravit.Click
        Grid_OnEdit()
    End Sub

    Private Sub Grid_OnEdit() Handles Grid.OnEdit
        If iJenProCteni OrElse Not BtnUpravit.Enabled OrElse Grid.SelectedID <= 0 Then Exit Sub
        If Upravit(Grid.SelectedID) Then Nacist()
    End Sub

    Private Sub BtnSmazat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSmazat.Click
        Grid_OnDelete()
    End Sub

    Private Sub Grid_OnDelete() Handles Grid.OnDelete
        If iJenProCteni OrElse Not BtnSmazat.Enabled OrElse Grid.SelectedID <= 0 Then Exit Sub
        If Smazat(Grid.SelectedID) Then Nacist()
    End Sub

#Region "Databáze"
    ''' <summary>Spustí příkaz s parametry @P0, @P1 ... a vrátí první hodnotu výsledku.</summary>
    Protected Shared Function Hodnota(ByVal SQL As String, ByVal ParamArray Parametry() As Object) As Object
        Dim cmd As New SqlCommand(SQL, Core.NETCore.Database.Connection)
        Try
            For i As Integer = 0 To Parametry.Length - 1
                cmd.Parameters.AddWithValue("@P" & i, If(Parametry(i), DBNull.Value))
            Next
            Return cmd.ExecuteScalar()
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    ''' <summary>Dvojice ID - název z dotazu (pro výběr v dialogu úprav).</summary>
    Protected Shared Function Seznam(ByVal SQL As String) As Dictionary(Of Integer, String)
        Dim d As New Dictionary(Of Integer, String)
        Dim t As New DataTable
        Dim a As New SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
        a.Fill(t)
        Core.NETCore.Database.Close(a)
        For Each r As DataRow In t.Rows
            d(CInt(r(0))) = r(1) & ""
        Next
        Return d
    End Function
#End Region

End Class
