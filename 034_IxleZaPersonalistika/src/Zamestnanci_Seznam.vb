' A list control that loads active employees (Je_Zamestnanec = 1 and PracovniPomer_Aktivni = 1)
' into grid Grd and reports the chosen row's ID through SelectionChange. The caller sets
' iIDTypZobrazeni and then calls Nacist, which builds the SQL for that mode, fills a DataSet and
' binds it to the grid. The grid's layout event then hides the ID columns. Mouse-up and key-up
' read the single selected row and raise SelectionChange, or -1 when no ID can be read.
Imports Core.NetCore
Imports Core.NetCore.UI

Public Class Zamestnanci_Seznam

  Public iIDUzivatel As Integer = -1
  ''' <summary>
  ''' Nacist reads this when it builds the query, so change it before calling Nacist.
  ''' </summary>
  Public iIDTypZobrazeni As TypZobrazeni = TypZobrazeni.Zamestnanci

  Public Enum TypZobrazeni
    Zamestnanci = 1
    ZmestnanciBezNadrizeneho = 2
    ZmestnanciSNadrizenym = 3
  End Enum

  Public Sub New()
    InitializeComponent()
  End Sub

#Region "Udalosti"
  ''' <summary>
  ''' Udalost pri zmene vyberu
  ''' </summary>
  Public Event SelectionChange(ByVal SelectedID As Integer)
#End Region

#Region "Metody"
  Public Sub Nacist()
    Try
      Dim str_sSQL As String

      ' ISNULL turns missing name parts into empty strings and LTRIM removes the leading space.
      ' With no titles, "Jan" and "Novak" become "Jan Novak " with one trailing space.
      str_sSQL = "SELECT " & _
                 "           dbo.UZIVATELE.ID,dbo.UZIVATELE.ID_Level, " & _
                 "           LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + " & _
                 "ISNULL(dbo.UZIVATELE.Titul_Za, '')) AS Zamestnanec" & _
                 " FROM       dbo.UZIVATELE" & _
                 "            LEFT OUTER JOIN" & _
                 "            dbo.PERSONALISTIKA_PracovniPomer ON dbo.UZIVATELE.PracovniPomer_ID = dbo.PERSONALISTIKA_PracovniPomer.ID " & _
                 " "
      str_sSQL += "WHERE (Je_Zamestnanec = 1) AND (PracovniPomer_Aktivni = 1) "

      ' The query is wrapped as derived table DTBLXTC so the ID_Level filter applies to the
      ' finished inner result. Any other value leaves the query unwrapped, and ORDER BY still
      ' follows its WHERE.
      Select Case iIDTypZobrazeni
        Case TypZobrazeni.Zamestnanci
          str_sSQL = "SELECT * from (" & str_sSQL & " ) DTBLXTC "
        Case TypZobrazeni.ZmestnanciBezNadrizeneho
          ' A NULL ID_Level is mapped to -1, so both NULL and -1 count as having no superior.
          str_sSQL = "SELECT * from (" & str_sSQL & " ) DTBLXTC WHERE " & _
                     "     isnull(ID_Level,-1)=-1 "
        Case TypZobrazeni.ZmestnanciSNadrizenym
          str_sSQL = "SELECT * from (" & str_sSQL & " ) DTBLXTC WHERE " & _
                     "     isnull(ID_Level,-1)<>-1 "
      End Select


      ' ORDER BY is added last, outside the derived table, because SQL Server rejects ORDER BY
      ' inside a derived table without TOP.
      str_sSQL += "ORDER BY Zamestnanec "


      Dim daTemp As SqlClient.SqlDataAdapter
      Dim dsTemp As New DataSet
      daTemp = New SqlClient.SqlDataAdapter(str_sSQL, Database.Connection)
      dsTemp.Clear()
      ' The table name "Tbl" must match the name passed to SetDataBinding.
      daTemp.Fill(dsTemp, "Tbl")

      ' Vyprazdni a naplni grid
      Grd.SetDataBinding(dsTemp, "Tbl")

      ' Zavre spojeni
      Database.Close(daTemp)

      Set_Tlacitka()

    Catch ex As Exception
      ' On failure the grid keeps whatever it was bound to before.
      ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try
  End Sub

#End Region

#Region "Udalosti klavesnice a mysi"
  Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
    Grd.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
    e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
    e.Layout.Override.CellSpacing = 0
    e.Layout.Override.CellPadding = 0
    e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
    e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.White
    e.Layout.Bands(0).ColHeadersVisible = False
    e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    e.Layout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]

    ' By SELECT order, columns 0 and 1 are ID and ID_Level, so only the name stays visible.
    e.Layout.Bands(0).Columns(0).Hidden = True
    e.Layout.Bands(0).Columns(1).Hidden = True
    e.Layout.Bands(0).Columns("Zamestnanec").Header.Caption = "Jméno"
  End Sub

  Private Sub Set_Tlacitka()

  End Sub

  Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
    Set_Tlacitka()
  End Sub

  Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    Dim iID As Integer
    Set_Tlacitka()
    Try
      ' SelectTypeRow is Single, so at most one row is selected. With none selected, Rows(0)
      ' throws and the handler reports -1.
      iID = Grd.Selected.Rows(0).Cells("ID").Value
      RaiseEvent SelectionChange(iID)
    Catch
      RaiseEvent SelectionChange(-1)
    End Try
  End Sub

  Private Sub AX_HledaniJmeno1_AX_ButtonFindPressed(ByVal FindText As String)
    Nacist()
  End Sub

  Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    Try
      ' Each row gets the user icon. Failures are swallowed so one row cannot stop binding.
      e.Row.Cells("Zamestnanec").Appearance.Image = ImgUser.Image
    Catch

    End Try
  End Sub

  Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
    Dim iID As Integer
    Try
      ' This reads the selection after the key is released, the same way the mouse-up handler
      ' does.
      iID = Grd.Selected.Rows(0).Cells("ID").Value
      RaiseEvent SelectionChange(iID)
    Catch
      RaiseEvent SelectionChange(-1)
    End Try
  End Sub
#End Region

End Class
