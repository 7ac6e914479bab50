' A Windows Forms form that edits one row of INTRASTAT_Report_Items, identified by iID. The
' constructor stores the row, report and Smer identifiers, sets OpenMode and calls Nacist. Nacist
' reads the row into text boxes, numeric fields and the code lists that Intrastat.UI fills. Saving
' runs a single UPDATE built from those controls, so the row must already exist under iID. The
' delete-new-canceled event removes that same row through Reporting.DeleteItem, and database
' errors in load or save go to ErrorHandler.HandleErr instead of propagating.
Imports Core.NETCore
Public Class FDIntrastatReportItem

    ''' <summary>
    ''' Keys the SELECT, the UPDATE's WHERE clause and the delete; -1 holds only until the
    ''' constructor assigns the real ID.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDReport As Integer = -1
    ''' <summary>
    ''' Written back unchanged as the Smer column on save; 1 holds only until the constructor
    ''' assigns the passed value.
    ''' </summary>
    Private iSmer As Integer = 1
    Sub New(ByVal ID As Integer, ByVal IDReport As Integer, ByVal Smer As Integer, ByVal Mode As Ixleza.Controls.Enums.OpenModeList)

        ' Toto volání je vyžadováno programem Windows Form Designer.
        InitializeComponent()

        ' Přidat libovolný kód inicializace po volání InitializeComponent().
        OpenMode = Mode
        Me.iID = ID
        Me.iIDReport = IDReport
        Me.iSmer = Smer
        Nacist()
        ' This runs after Nacist, so outside Edit mode the loaded row type, quantity, value and weight
        ' are replaced by "ST" and zeros.
        If Me.OpenMode <> Ixleza.Controls.Enums.OpenModeList.Edit Then
            Me.txtTypZaznamu.Text = "ST"
            Me.nmHodnota.Value = 0
            Me.nmVaha.Value = 0
            Me.nmMnozstvi.Value = 0
        End If
    End Sub
    Private Sub Nacist()
        Dim Prikaz As New SqlClient.SqlCommand()
        Dim Reader As SqlClient.SqlDataReader = Nothing

        Prikaz.Connection = Database.Connection
        Try

            Prikaz.CommandText = "SELECT * FROM" & vbTab & "INTRASTAT_Report_Items WHERE ID=" & Me.iID
            Reader = Prikaz.ExecuteReader
            ' When no row has this ID, Read returns False and every control keeps its designer
            ' value.
            If Reader.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' text columns show as blank.
                Me.txtDIC.Text = Trim(Reader("DIC") & "")
                Me.txtCelniKod.Text = Trim(Reader("CLONO") & "")
                Me.txtStatUrceni.Text = Trim(Reader("DESTINATIONCOUNTRY") & "")
                Me.txtZemePuvodu.Text = Trim(Reader("SOURCECOUNTRY") & "")
                Me.txtTypZaznamu.Text = Trim(Reader("ROWTYPE") & "")

                Core.NETCore.Intrastat.UI.FillListOfDeliveryTerms(Me.cboDeliveryTerms, Trim(Reader("DELIVERYTYPE") & ""))
                ' Val turns an empty or non-numeric code into 0 before the list is filled and the
                ' entry is selected.
                Core.NETCore.Intrastat.UI.FillListOfTransactions(Me.CboTransactionType, Val(Reader("TRANSACTIONTYPE") & ""))
                Core.NETCore.Intrastat.UI.FillListOfTransport(Me.cboTransport, Val(Reader("TRANSPORTTYPE") & ""))
                ' The list receives the customs code and the symbol joined with a dot, e.g. CLONO
                ' "12345678" and StatSymbol "01" give "12345678.01".
                Core.NETCore.Intrastat.UI.FillListOfStatSymbol(Me.cboStatSymbol, Trim(Reader("CLONO") & "") & "." & Trim(Reader("StatSymbol") & ""))
                Me.nmMnozstvi.Value = Reader("PRODUCTQTY")
                Me.nmHodnota.Value = Reader("TOTALVALUE")
                Me.nmVaha.Value = Reader("PRODUCTWEIGHT")
                ' Shows the Zkratka of the currency whose ID is stored in IDCurrency, with 0
                ' passed when the column is empty.
                Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Val(Reader("IDCurrency") & "")).Zkratka
                Me.AX_Doklad1.IDDoklad = Val(Reader("IDInvoice") & "")

            End If
            Reader.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs after both success and failure, releasing the reader and the command even after
            ' the explicit Close above.
            Core.NETCore.Database.Close(Reader, Prikaz)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same iID the form loaded and would have updated, so the row removed is the one this
    ''' form was editing.
    ''' </summary>
    Private Sub FDIntrastatReportItem_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Core.NETCore.Intrastat.Reporting.DeleteItem(Me.iID)
    End Sub
    Private Sub FDIntrastatReportItem_OnSaveForm() Handles Me.OnSaveForm

        Dim Prikaz As New SqlClient.SqlCommand()

        Prikaz.Connection = Database.Connection
        Try
            ' Only an existing row is changed. RowType has its single quotes doubled, and numbers
            ' go through cSQLnum. StatSymbol drops the first nine characters of the selected
            ' value, so "12345678.01" becomes "01". In Edit mode both currency IDs are set to
            ' Currency.Currency.ID, ExRate to 1, and InterDesc1, InterDesc2 and StatValue to
            ' empty; other modes leave those columns as stored. A combo with no selected item
            ' throws before ExecuteNonQuery, so nothing is written.
            Prikaz.CommandText = "UPDATE" & vbTab & vbTab & "INTRASTAT_Report_Items SET" & vbTab & vbTab & "IDReport=" & Me.iIDReport & ", " &
                                 vbTab & vbTab & vbTab & "Smer=" & Me.iSmer & ", " &
                                 vbTab & vbTab & vbTab & "RowType='" & Replace(Me.txtTypZaznamu.Text, "'", "''") & "', " &
                                 vbTab & vbTab & vbTab & "DIC='" & Database.CorrectSQLString(Me.txtDIC.Text, 10) & "', " &
                                 vbTab & vbTab & vbTab & "CloNo='" & Database.CorrectSQLString(Me.txtCelniKod.Text, 8) & "', " &
                                 vbTab & vbTab & vbTab & "StatSymbol='" & Database.CorrectSQLString(Me.cboStatSymbol.SelectedItem.DataValue.ToString.Remove(0, 9), 2) & "', " &
                                 vbTab & vbTab & vbTab & "DESTINATIONCOUNTRY='" & Database.CorrectSQLString(Me.txtStatUrceni.Text, 8) & "', " &
                                 vbTab & vbTab & vbTab & "SOURCECOUNTRY='" & Database.CorrectSQLString(Me.txtZemePuvodu.Text, 8) & "', " &
                                 vbTab & vbTab & vbTab & "DELIVERYTYPE='" & Database.CorrectSQLString(Me.cboDeliveryTerms.SelectedItem.DataValue, 8) & "', " &
                                 vbTab & vbTab & vbTab & "TRANSACTIONTYPE=" & Val(Me.CboTransactionType.SelectedItem.DataValue) & ", " &
                                 vbTab & vbTab & vbTab & "TRANSPORTTYPE=" & Val(Me.cboTransport.SelectedItem.DataValue) & ", " &
                                 vbTab & vbTab & vbTab & "PRODUCTQTY=" & Database.cSQLnum(Me.nmMnozstvi.Value) & ", " &
                                 vbTab & vbTab & vbTab & "TOTALVALUE=" & Database.cSQLnum(Me.nmHodnota.Value) & ", " &
                                 vbTab & vbTab & vbTab & "PRODUCTWEIGHT=" & Database.cSQLnum(Me.nmVaha.Value) & ", " &
                                    vbTab & vbTab & vbTab & IIf(Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Edit, " IDCurrency=" & WorldRegions.Currency.Currency.ID & ", ", "") & " " & vbTab & vbTab & vbTab &
                                    IIf(Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Edit, " IDCurrencyInvoice=" & WorldRegions.Currency.Currency.ID & ", ", "") & " " & vbTab & vbTab & vbTab &
                                    IIf(Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Edit, " ExRate=1.0000 , ", "") & " " & vbTab & vbTab & vbTab &
                                    IIf(Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Edit, " InterDesc1='' , ", "") & " " & vbTab & vbTab & vbTab &
                                    IIf(Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Edit, " InterDesc2='' , ", "") & " " & vbTab & vbTab & vbTab &
                                    IIf(Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Edit, " StatValue='' , ", "") & " " &
                                vbTab & vbTab & vbTab & "IDInvoice=" & Me.AX_Doklad1.IDDoklad & " " &
                                 "WHERE" & vbTab & vbTab & "ID=" & Me.iID
            ' An UPDATE whose WHERE matches no row changes nothing and raises no error, and the
            ' affected count is not checked.
            Prikaz.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Releases the command whether the update succeeded or HandleErr received an
            ' exception.
            Core.NETCore.Database.Close(Prikaz)
        End Try
    End Sub

End Class
