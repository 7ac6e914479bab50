' A dialog that finds top-level product groups, meaning rows with ID_Level 1 and ID_Parent -1, and
' lets the user choose one. The search overload of Nacti turns the search text into a LIKE pattern
' and loads the matching rows into the grid. If exactly one row matches, it returns that ID
' straight away. Otherwise it shows itself modally and returns the chosen ID, or -1 on cancel.
' Both Nacti overloads put four strings into InfoSkupina, in the order code, brand, name and
' assortment, for the caller to read afterwards.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core.NETCore.Produkty
Imports System.Reflection
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core


Public Class frmVyberSkupiny
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Four-element array written by both Nacti overloads: Kod_Zbozi, TecDoc_BrandName, Nazev,
    ''' Sortiment. It keeps its previous value when no row is read.
    ''' </summary>
    Private iInfoSkupina As String()
    ''' <summary>
    ''' DialogResult.OK is set only when a row is selected. The dialog branch of Nacti relies on
    ''' this when it reads Grd.Selected.Rows(0).
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If Me.Grd.Selected.Rows.Count <> 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Je nutne vybrat skupinu.", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Property InfoSkupina() As String()
        Get
            Return iInfoSkupina
        End Get
        Set(ByVal value As String())
            iInfoSkupina = value
        End Set
    End Property
    Public Sub New()
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.



    End Sub
    ''' <summary>
    ''' Looks up one group by its exact ID, using the same top-level filter as the search overload.
    ''' If no row matches, InfoSkupina is left unchanged.
    ''' </summary>
    Public Sub Nacti(ByVal FindNumber As String)
        Dim ListPriloh1 As String = "select SKLAD_Produkty.ID, SKLAD_Produkty.Kod_Zbozi, isnull(SKLAD_Produkty.TecDoc_BrandName,'<není>') as TecDoc_BrandName, isnull(SKLAD_CIS_Nazvy.Nazev,'<není>') as Nazev, isnull(SKLAD_CIS_Sortimenty.Nazev,'<není>') as Sortiment" & _
          " from SKLAD_Produkty Left Join SKLAD_CIS_Nazvy On SKLAD_Produkty.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
          " Left Join SKLAD_CIS_Sortimenty on SKLAD_Produkty.ID_Sortiment = SKLAD_CIS_Sortimenty.ID" & _
          " where SKLAD_Produkty.ID  = @ID and  SKLAD_Produkty.ID_Level = 1 and SKLAD_Produkty.ID_Parent = -1"

        Dim ListCommand1 As New SqlCommand(ListPriloh1, NETCore.Database.Connection)
        ListCommand1.Parameters.AddWithValue("@ID", FindNumber)
        ' CloseConnection closes the connection given to the command when the reader is disposed
        ' at End Using.
        Using reader3 As SqlDataReader = ListCommand1.ExecuteReader(CommandBehavior.CloseConnection)
            If reader3.Read Then
                ' Appending "" turns DBNull into an empty string before Trim runs. Null name
                ' columns already come back as the placeholder from isnull.
                Me.InfoSkupina = New String() {Trim(reader3("Kod_Zbozi") & ""), Trim(reader3("TecDoc_BrandName") & ""), Trim(reader3("Nazev") & ""), Trim(reader3("Sortiment") & "")}
            End If
        End Using
    End Sub
    ''' <summary>
    ''' On an exception the error goes to ErrorHandler, and the function falls through to return the
    ''' Integer default, 0. It returns -1 only when the user cancels.
    ''' </summary>
    Public Function Nacti(ByVal FindNumber As String, ByVal Metod As Core.Enums.MetodaHledani, ByVal Dest As Core.NETCore.Produkty.Enums.FindOptions) As Integer
        Try
            ' Single quotes are doubled because the pattern is built into the SQL text as a quoted
            ' literal, not passed as a parameter.
            FindNumber = Replace(FindNumber, "'", "''")

            ' Example with "ab": ofIZasobniku gives "%ab%", ofZepredu gives "ab%", ofZezadu gives
            ' "%ab", and ofCela leaves "ab", so LIKE matches the whole value.
            Select Case Metod
                Case Core.Enums.MetodaHledani.ofIZasobniku
                    FindNumber = "%" & FindNumber & "%"

                Case Core.Enums.MetodaHledani.ofZepredu
                    FindNumber = FindNumber & "%"

                Case Core.Enums.MetodaHledani.ofZezadu
                    FindNumber = "%" & FindNumber & ""

                Case Core.Enums.MetodaHledani.ofCela
                    FindNumber = FindNumber
            End Select

            Dim where As String = ""
            ' Picks the column to match: the product code, or the name taken from the joined
            ' SKLAD_CIS_Nazvy table.
            Select Case Dest
                Case Core.NETCore.Produkty.Enums.FindOptions.ByKod
                    where = " Kod_Zbozi Like '" & FindNumber & "'"
                Case Core.NETCore.Produkty.Enums.FindOptions.ByNazev
                    where = " SKLAD_CIS_Nazvy.Nazev Like '" & FindNumber + "' "

            End Select


            Dim ListPriloh1 As String = "select SKLAD_Produkty.ID, SKLAD_Produkty.Kod_Zbozi, isnull(SKLAD_Produkty.TecDoc_BrandName,'<není>') as TecDoc_BrandName, isnull(SKLAD_CIS_Nazvy.Nazev,'<není>') as Nazev, isnull(SKLAD_CIS_Sortimenty.Nazev,'<není>') as Sortiment" & _
                      " from SKLAD_Produkty Left Join SKLAD_CIS_Nazvy On SKLAD_Produkty.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
                      " Left Join SKLAD_CIS_Sortimenty on SKLAD_Produkty.ID_Sortiment = SKLAD_CIS_Sortimenty.ID" & _
                      " where " & where & " and  SKLAD_Produkty.ID_Level = 1 and SKLAD_Produkty.ID_Parent = -1"
            Grd.LoadData(ListPriloh1, True)
            ' Preselecting the first row means the single-match branch can read Selected.Rows(0),
            ' and in the dialog the user can press OK without clicking.
            If Grd.Rows.Count <> 0 Then Grd.Rows(0).Selected = True
            ' With exactly one match no dialog is shown. The row's values and ID are taken
            ' directly.
            If Grd.Rows.Count = 1 Then
                Me.InfoSkupina = New String() {Grd.Selected.Rows(0).Cells("Kod_Zbozi").Value,
                                                Grd.Selected.Rows(0).Cells("TecDoc_BrandName").Value,
                                                Grd.Selected.Rows(0).Cells("Nazev").Value,
                                                Grd.Selected.Rows(0).Cells("Sortiment").Value}
                Return Grd.Rows(0).Cells("ID").Value
            Else

                ' Both zero matches and several matches reach this branch. With an empty grid, OK
                ' keeps refusing until the user cancels.
                If ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.InfoSkupina = New String() {Grd.Selected.Rows(0).Cells("Kod_Zbozi").Value,
                                                    Grd.Selected.Rows(0).Cells("TecDoc_BrandName").Value,
                                                    Grd.Selected.Rows(0).Cells("Nazev").Value,
                                                    Grd.Selected.Rows(0).Cells("Sortiment").Value}
                    Return Grd.Selected.Rows(0).Cells("ID").Value
                Else
                    Return -1 ' pokud uživatel zvolí stornovat
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Function

    '' vrací id vybraneho  pokud plati jen jeden vyber, jinak -1
    Public ReadOnly Property SelectedID() As Integer
        Get
            ' Returns -1 when no row is selected or when more than one is selected.
            If Me.Grd.Selected.Rows.Count = 1 Then
                Return Grd.Selected.Rows(0).Cells("ID").Value
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Column keys here must match the aliases in the Nacti queries. CellClickAction.RowSelect
    ''' makes any cell click select the whole row, which is what OK checks.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        '' nastavit sloupce grid
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo" & vbCrLf & "skupiny"
        e.Layout.Bands(0).Columns("TecDoc_BrandName").Header.Caption = "Výrobce/značka" & vbCrLf & "(skupina)"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název" & vbCrLf & "(skupina)"
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = "Sortiment" & vbCrLf & "(skupina)"
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 100
        e.Layout.Bands(0).Columns("TecDoc_BrandName").Width = 150
        e.Layout.Bands(0).Columns("Nazev").Width = 230
        e.Layout.Bands(0).Columns("Sortiment").Width = 230
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Selects the first grid row, the same preselection Nacti makes after loading.
        Me.Grd.Rows(0).Selected = True
    End Sub
End Class
