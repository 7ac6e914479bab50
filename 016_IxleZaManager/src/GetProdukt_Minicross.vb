' Searches supplier cross-reference codes with a user pattern, shows the matches in a grid and
' returns the product group linked to the chosen row. GetID turns the search method into a LIKE
' pattern and the destination option into a WHERE clause. It fills the grid from one parameterized
' query, preselects the first row, then shows itself modally. The OK handler keeps the dialog open
' while the selected row has no group. Grd_InitializeLayout formats the columns when the grid is
' bound, and SelectedID reads the chosen cross-reference row's ID afterwards.
Imports IxleZa.Cross
Imports System.Data.SqlClient
Public Class GetProdukt_Minicross
   Inherits Ixleza.Controls.IForm

   Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
      ' Val of an empty or null cell gives 0, so a row whose join found no level-1 product blocks
      ' OK. With nothing selected, the dialog may still close.
      If Grd.Selected.Rows.Count > 0 AndAlso Val(Grd.Selected.Rows(0).Cells("ID_Skupina").Value & "") = 0 Then
         Exit Sub
      End If
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()
   End Sub

   Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   Public Sub New()

      ' This call is required by the designer.
      InitializeComponent()

   End Sub

   ''' <summary>
   ''' Returns the selected ID_Skupina, -2 if the search finds no rows (the dialog is never shown)
   ''' and -1 on Cancel. After an OK that only shows a message, it ends without a Return and yields
   ''' the Integer default 0.
   ''' </summary>
   Function GetID(ByVal FindNumber As String, ByVal Metod As Core.Enums.MetodaHledani, ByVal Dest As Core.NETCore.Produkty.Enums.FindOptions) As Integer
      ' DoEvents on both sides of the cursor change lets the wait cursor paint before the blocking
      ' query starts.
      Application.DoEvents()
      Me.Cursor = Cursors.WaitCursor
      Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
      Application.DoEvents()
      Try

         ' For example, "ABC" becomes "%ABC%" with OBSAHUJE, "ABC%" with ZACINUJE and "%ABC" with
         ' KONCI. PRESNE keeps "ABC", so LIKE matches it whole.
         Select Case Metod
            Case Core.Enums.MetodaHledani.OBSAHUJE 'obsahuje
               FindNumber = "%" & FindNumber & "%"
            Case Core.Enums.MetodaHledani.ZACINUJE 'začíná na
               FindNumber = FindNumber & "%"
            Case Core.Enums.MetodaHledani.KONCI 'končí na
               FindNumber = "%" & FindNumber
            Case Core.Enums.MetodaHledani.PRESNE 'y = FindNumber
               FindNumber = FindNumber
         End Select

         Dim Find As String = ""
         Select Case Dest
            Case Core.NETCore.Produkty.Enums.FindOptions.Cizi_Kod
               Find = " Cizi_Kod Like @Find"
            Case Core.NETCore.Produkty.Enums.FindOptions.Cizi_Nazev
               Find = " Cizi_Nazev Like @Find "
            Case Core.NETCore.Produkty.Enums.FindOptions.TecDoc_Znacka
               Find = " Znacka Like @Find "
            Case Core.NETCore.Produkty.Enums.FindOptions.TecDoc_Znacka_Cizi_Kod
               ' All three columns compare against the single @Find parameter, so one pattern is
               ' tested against code, name and brand.
               Find = " Cizi_Kod Like @Find OR  Cizi_Nazev Like @Find OR Znacka Like @Find"
         End Select
        ' Wrapping the joins in the derived table DTBL lets WHERE and ORDER BY use the aliases
        ' Znacka and Cizi_Kod. Skupiny keeps only ID_Level=1 products, so ID_Skupina is null for
        ' links to other levels.
        Dim Dotaz As String = _
                 "SELECT" & _
                 "		* FROM " & _
                 "(SELECT" & _
                 "		SYSTEM_Kontakty_Cross.ID, " & _
                 "					Skupiny.ID as ID_Skupina, " & _
                 "					SYSTEM_Kontakty_Cross.Cizi_Kod, " & _
                 "					SYSTEM_Kontakty_Cross.Cizi_Nazev, " & _
                 "					SYSTEM_Kontakty.JeDodavatel_Zkratka as Zkratka, " & _
                 "					v_KONTAKTY_Nazev.Nazev as Dodavatel ,					Skupiny.Kod_Zbozi as Kod_Skupiny ,					Skupiny.TecDoc_BrandName as Znacka, " & _
                 "					ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' +  isnull(Skupiny.Nazev_2,'')) as Nazev" & _
                 " FROM " & _
                 "			SYSTEM_Kontakty_Cross " & _
                 "					LEFT JOIN " & _
                 "					v_KONTAKTY_Nazev ON SYSTEM_Kontakty_Cross.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                 "					LEFT JOIN " & _
                 "					SYSTEM_Kontakty ON SYSTEM_Kontakty_Cross.ID_Kontakt=SYSTEM_Kontakty.ID " & _
                 "					LEFT JOIN " & _
                 "					(SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny " & _
                 "					ON SYSTEM_Kontakty_Cross.ID_Produkt=Skupiny.ID " & _
                 "					LEFT JOIN " & _
                 "					SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                 " ) DTBL" & _
                "		WHERE " & Find & _
                " ORDER BY " & _
                " Cizi_Kod "
         Dim DSET As New DataSet
         Dim SDA As New SqlClient.SqlDataAdapter(Dotaz, Core.NETCore.Database.Connection)
         ' Only the pattern is bound as a parameter, while the column clause comes from the fixed
         ' strings above. If turns Nothing into an empty string.
         SDA.SelectCommand.Parameters.AddWithValue("@Find", If(FindNumber, ""))
         SDA.Fill(DSET, "Tbl")
         Grd.DataSource = DSET.Tables(0)
         Core.NETCore.Database.Close(SDA)
         ' Preselecting the first row means OK accepts it without a click.
         If Grd.Rows.Count > 0 Then
            Grd.Rows(0).Selected = True
            Grd.Rows(0).Activate()
         End If
      Catch ex As Exception
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try
      Application.DoEvents()
      Me.Cursor = Cursors.Default
      Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
      Application.DoEvents()
      If Grd.Rows.Count = 0 Then Return -2

        ' Once ShowDialog returns, the OK handler has already rejected a selected row without a
        ' group. The Else branch below therefore covers the case where no single row is selected.
        If Me.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Grd.Selected.Rows.Count = 1 Then
                If Val(Grd.Selected.Rows(0).Cells("ID_Skupina").Value & "") > 0 Then
                    ' Hide keeps the form and grid alive, so the caller can still read SelectedID.
                    Me.Hide()
                    Return CInt(Grd.Selected.Rows(0).Cells("ID_Skupina").Value)
                Else
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(396), MsgBoxStyle.Information, Nothing, "")
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(397), MsgBoxStyle.Information, Nothing, "")
            End If
        Else
            Return -1
        End If
   End Function

   ''' <summary>
   ''' Reads the cross-reference row's own ID column, not ID_Skupina. Returns -1 unless exactly one
   ''' row is selected.
   ''' </summary>
   ReadOnly Property SelectedID As Integer
      Get
         If Grd.Selected.Rows.Count = 1 Then
            Return CInt(Grd.Selected.Rows(0).Cells("ID").Value)
         Else
            Return -1
         End If
      End Get
   End Property

   Private Sub SetTlacitka()

   End Sub

   ''' <summary>
   ''' Runs when DataSource is set in GetID, so the column keys must match the aliases in that
   ''' query.
   ''' </summary>
   Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
      e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
      ' By the SELECT order, indexes 0 and 1 are ID and ID_Skupina, so reordering the query would
      ' hide other columns.
      e.Layout.Bands(0).Columns(0).Hidden = True
      e.Layout.Bands(0).Columns(1).Hidden = True

      e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = Translator.LocalizedString(130)
      e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = Translator.LocalizedString(131)
      e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(132)
      e.Layout.Bands(0).Columns("Zkratka").Header.Caption = Translator.LocalizedString(133)
      e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = Translator.LocalizedString(134)
      e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(135)
      e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(136)

      e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
      e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
      e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.Name = "Tahoma"
      e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Name = "Tahoma"
   End Sub

End Class
