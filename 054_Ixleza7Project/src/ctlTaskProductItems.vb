' A user control that lists the product items attached to one task and edits that task's charge
' fields: total price, currency, the confirmed and invoiced flags and their dates. The public
' Nacist stores the task and partner ids, then the private Nacist fills the grid and reads the
' task row into the editors. SetButtonLayout runs after each load, selection change, checkbox
' toggle and closed child form. While the grid has rows it locks price and currency and replaces
' the price with the sum of the item totals. Save is not called here, so the host must call it to
' write the editors back to PROJECT_Items.
Imports Ixleza.Controls
Public Class ctlTaskProductItems
    Implements IFormControlInterface

    ''' <summary>
    ''' Stays -1 until the public Nacist runs, and it is concatenated into every query, so the
    ''' toolbar and Save assume a load has happened first.
    ''' </summary>
    Dim iIDTask As Integer = -1
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Set at load from the Core currency, not from the task, and passed unchanged to
    ''' frmAddProductItem beside the currency chosen in cboMena.
    ''' </summary>
    Dim iIDMena As Integer = -1

    Public Sub New()

        InitializeComponent()

    End Sub

#Region " Subs "


    ''' <summary>
    ''' Entry point for the host form; it must be called before any toolbar action, because those
    ''' actions use the ids stored here.
    ''' </summary>
    Public Sub Nacist(ByVal IDTask As Integer, ByVal IDPartner As Integer)
        iIDTask = IDTask
        iIDPartner = IDPartner

        ' The task's own stored currency is loaded separately into cboMena by the private Nacist.
        iIDMena = Core.NETCore.WorldRegions.Currency.Currency.ID

        Nacist()
    End Sub

    ''' <summary>
    ''' Loads the grid first and then the task row. The Finally block closes the reader and command
    ''' and runs SetButtonLayout even when loading fails, so the lock-and-sum rule is always
    ''' applied.
    ''' </summary>
    Private Sub Nacist()
        'IxlezaSQLCommand
        Dim objCmd As New Core.IxlezaSQLCommand
        Dim objRd As SqlClient.SqlDataReader = Nothing
        Try
            Dim sSQL As String = ""

            sSQL &= "SELECT	PROJECT_Items_Products.ID, "
            sSQL &= "			Produkty.Kod_Zbozi as Kod, "
            ' The Nazev alias has to match the column key used in IxleZaGrid1_InitializeLayout.
            sSQL &= "			" & Core.Translator.TSQLDynamic("Produkty.Nazev_2") & " as Nazev, "
            sSQL &= "			PROJECT_Items_Products.Mnozstvi , "

            sSQL &= "			PROJECT_Items_Products.Cena_MJ_PoSleve , "
            sSQL &= "			PROJECT_Items_Products.Cena_MJ_PoSleve_Cizi , "

            sSQL &= "			PROJECT_Items_Products.Cena_Celkem_PoSleve , "
            sSQL &= "			PROJECT_Items_Products.Cena_Celkem_PoSleve_Cizi,  "
            ' The currency text is looked up through the task's ChargeIDCurrency, so every row
            ' shows the same currency: the task's, not one stored on the item.
            sSQL &= "			(SELECT Val_2 FROM a_Ciselnik Meny with (nolock) WHERE Meny.ID=(SELECT ChargeIDCurrency FROM PROJECT_Items with (nolock) WHERE ID=" & iIDTask & ")) as Mena  "

            sSQL &= "FROM		PROJECT_Items_Products with (nolock) "
            ' A LEFT JOIN keeps items whose product row is missing; for those items Kod and Nazev
            ' come back null.
            sSQL &= "			LEFT JOIN	"
            sSQL &= "			SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=PROJECT_Items_Products.IDProduct "
            sSQL &= "WHERE	PROJECT_Items_Products.IDTask = " & iIDTask
            sSQL &= ""

            ' The column aliases built above are the keys that InitializeLayout formats and that
            ' SetButtonLayout sums, so renaming one means changing both methods.
            Me.IxleZaGrid1.LoadData(sSQL, True)

            'LOAD CENA
            'IxlezaSQLCommand
            objCmd.CommandText = "SELECT * FROM PROJECT_Items WHERE ID=" & iIDTask
            objRd = objCmd.ExecuteReader

            ' If the task row does not exist, the editors keep whatever values they already held.
            If objRd.Read Then
                ' This stored total is visible only while the grid is empty, because
                ' SetButtonLayout then overwrites it with the sum of the item rows.
                Me.nmCena.Value = Core.NETCore.Database.cSysnum(objRd("ChargeTotal") & "")
                ' Appending "" turns DBNull into an empty string, and Val of that is 0, so a
                ' missing flag shows as unchecked.
                Me.chkOdsouhlaseno.Checked = IIf(Val(objRd("ChargeConfirmed") & "") = 1, True, False)
                Me.dtOdsouhlaseno.Value = objRd("ChargeConfirmedDate")
                Me.chkFakturovano.Checked = IIf(Val(objRd("ChargeFinished") & "") = 1, True, False)
                Me.dtFakturace.Value = objRd("ChargeFinishedDate")

                ' Fills cboMena and selects the task's stored currency id; a null id becomes 0
                ' through Val.
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.cboMena, 2, CInt(Val(objRd("ChargeIDCurrency") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If

            objRd.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(objRd, objCmd)
            SetButtonLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Uloží (najednou) do pole 'ChargePerHour' celkovou cenu všech produktů v této příloze
    ''' </summary>
    Public Sub Save()
        ' Writes the one value in nmCena to both ChargePerHour and ChargeTotal. The two dates are
        ' written whatever the state of their checkboxes. Errors are shown in a message box
        ' instead of going through HandleErr.
        Dim iCmd As New SqlClient.SqlCommand

        Try
            iCmd.CommandText = "UPDATE      PROJECT_Items " & vbCrLf & _
                  "SET         ChargePerHour=" & Core.NETCore.Database.cSQLnum(nmCena.Value) & ", " & vbCrLf & _
                  "            ChargeTotal=" & Core.NETCore.Database.cSQLnum(nmCena.Value) & ", " & vbCrLf & _
                  "            ChargeConfirmed=" & IIf(chkOdsouhlaseno.Checked, 1, 0) & ", " & vbCrLf & _
                  "            ChargeConfirmedDate=" & Core.NETCore.Database.cSQLDat(dtOdsouhlaseno.Value) & ", " & vbCrLf & _
                  "            ChargeFinished=" & IIf(chkFakturovano.Checked, 1, 0) & ", " & vbCrLf & _
                  "            ChargeFinishedDate=" & Core.NETCore.Database.cSQLDat(dtFakturace.Value) & ", " & vbCrLf & _
                  "            ChargeIDCurrency=" & Me.cboMena.SelectedItem.DataValue & " " & vbCrLf & _
                  "WHERE       ID=" & Me.iIDTask

            ' Runs on the shared Core connection; the Finally block closes the command through
            ' Core's Close helper.
            iCmd.Connection = Core.NETCore.Database.Connection
            iCmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Core.NETCore.Database.Close(iCmd)
        End Try
    End Sub

    Private Sub SetButtonLayout()
        Try

            ' Items exist, so the price comes from them and the manual price and currency editors
            ' are locked.
            If IxleZaGrid1.Rows.Count > 0 Then
                cboMena.Enabled = False
                nmCena.Enabled = False

                Dim dCena As Double = 0
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows
                    ' Sums the foreign-currency totals, for example rows of 120.50 and 79.50 give
                    ' an nmCena value of 200.00.
                    dCena += r.Cells("Cena_Celkem_PoSleve_Cizi").Value
                Next

                nmCena.Value = dCena
            Else
                ' With no items, the price and currency can be typed in by hand.
                cboMena.Enabled = True
                nmCena.Enabled = True
            End If

            ' Each date picker is enabled only while its checkbox is checked, and an enabled
            ' picker that is empty gets the current time.
            dtOdsouhlaseno.Enabled = chkOdsouhlaseno.Checked
            If dtOdsouhlaseno.Enabled And dtOdsouhlaseno.Value Is Nothing Then
                dtOdsouhlaseno.Value = Now
            End If

            dtFakturace.Enabled = chkFakturovano.Checked
            If dtFakturace.Enabled And dtFakturace.Value Is Nothing Then
                dtFakturace.Value = Now
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region
#Region " Toolbar "

    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' A new row id is reserved with NewID before the form opens. The result of the
                ' form comes back through ChildClose.
                Dim frm As New frmAddProductItem(Core.NETCore.Database.NewID("PROJECT_Items_Products"), iIDPartner, iIDTask, iIDMena, Me.cboMena.SelectedItem.DataValue, Enums.OpenModeList.[New])
                CType(Me.ParentForm, IForm).ChildManager.ShowForm(frm)
            Case "Edit"
                ' Opens the row under the grid selection in update mode, in the same way as
                ' IxleZaGrid1_OnEdit.
                Dim frm As New frmAddProductItem(IxleZaGrid1.SelectedID, iIDPartner, iIDTask, iIDMena, Me.cboMena.SelectedItem.DataValue, Enums.OpenModeList.Update)
                CType(Me.ParentForm, IForm).ChildManager.ShowForm(frm)
            Case "Delete"
                ' Only Yes continues; both No and Cancel leave the rows untouched.
                If UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

                Dim objCmd As New SqlClient.SqlCommand
                objCmd.Connection = Core.NETCore.Database.Connection

                Try
                    ' Runs one DELETE per selected id. If one of them fails, the loop stops there
                    ' and the rows already deleted stay deleted.
                    For Each IDFakturaPolozka As Integer In IxleZaGrid1.SelectedIDs
                        objCmd.CommandText = "DELETE PROJECT_Items_Products WHERE ID=" & IDFakturaPolozka
                        objCmd.ExecuteNonQuery()
                    Next

                    ' SetButtonLayout is not called here, so nmCena is re-summed only on the next
                    ' selection change, refresh or checkbox toggle.
                    IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.RefreshData)
                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Core.NETCore.Database.Close(objCmd)
                End Try

            Case "Refresh"
                ' Reloads using the ids already stored by the public Nacist.
                Nacist()
        End Select
    End Sub

#End Region

#Region " Grid "

    ''' <summary>
    ''' The keys used here must match the aliases in the private Nacist. The local-currency price
    ''' columns are hidden and only the foreign-currency ones are shown.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]

            With .Bands(0)
                With .Columns("ID")
                    .Hidden = True
                End With
                With .Columns("Kod")
                    .Hidden = False
                    .Header.Caption = "Kód"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Format = ""
                    .Width = 80
                    .MinWidth = 80
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
                With .Columns("Nazev")
                    .Hidden = False
                    .Header.Caption = "Název"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Format = ""
                    .Width = 150
                    .MinWidth = 150
                End With
                With .Columns("Mnozstvi")
                    .Hidden = False
                    .Header.Caption = "Množství"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Width = 70
                    .MinWidth = 70
                End With
                With .Columns("Cena_MJ_PoSleve")
                    .Hidden = True
                    .Header.Caption = "Cena MJ"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 70
                    .MinWidth = 70
                End With
                With .Columns("Cena_MJ_PoSleve_Cizi")
                    .Hidden = False
                    .Header.Caption = "Cena MJ" & vbCrLf & "(cizí)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 70
                    .MinWidth = 70
                End With
                With .Columns("Cena_Celkem_PoSleve")
                    .Hidden = True
                    .Header.Caption = "Cena celkem"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 70
                    .MinWidth = 70
                End With
                With .Columns("Cena_Celkem_PoSleve_Cizi")
                    .Hidden = False
                    .Header.Caption = "Cena celkem" & vbCrLf & "(cizí)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 70
                    .MinWidth = 70
                End With
                With .Columns("Mena")
                    .Hidden = False
                    .Header.Caption = "Měna"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Width = 50
                    .MinWidth = 50
                    .MaxWidth = 50
                End With

            End With

        End With
    End Sub


    ''' <summary>
    ''' Edit event raised by the grid itself; it does the same as the Edit toolbar button.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Dim frm As New frmAddProductItem(IxleZaGrid1.SelectedID, iIDPartner, iIDTask, iIDMena, Me.cboMena.SelectedItem.DataValue, Enums.OpenModeList.Update)
        CType(Me.ParentForm, IForm).ChildManager.ShowForm(frm)
    End Sub


    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Only an OK result changes the grid. A new item is added as a row by its id, while an edited
    ''' item has its existing row refreshed, and then the price sum is recomputed.
    ''' </summary>
    Public Sub ChildClose(ByRef f As Ixleza.Controls.IForm, ByVal r As System.Windows.Forms.DialogResult) Implements IFormControlInterface.ChildClose
        If CType(f, Form).DialogResult = System.Windows.Forms.DialogResult.OK Then

            If f.OpenMode = Enums.OpenModeList.[New] Then
                IxleZaGrid1.RefreshRows(f.ID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.AddRows, False)
            Else
                IxleZaGrid1.RefreshRows(f.ID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.RefreshData, False)
            End If

            SetButtonLayout()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Toggling the checkbox enables or disables its date and may default an empty date to the
    ''' current time.
    ''' </summary>
    Private Sub chkOdsouhlaseno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOdsouhlaseno.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub chkFakturovano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFakturovano.CheckedChanged
        SetButtonLayout()
    End Sub
End Class
