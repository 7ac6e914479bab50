' Shows rows of SHOP_EnhancedInfo_SPZ whose SPZ starts with a search text, with the customer name
' joined in, in a grid with Edit, Delete and refresh toolbar tools. The host calls Nacist(Hledat)
' to store the text. Every later reload (refresh, a confirmed edit, a deletion) reruns the
' parameterless Nacist with that stored text. Each reload and each selection change ends in
' SetButtonLayout.
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Public Class ctlVozidlaHledani

    ''' <summary>
    ''' Last search text; the parameterless Nacist reads it, so refreshes repeat the same search.
    ''' </summary>
    Dim iHledat As String = ""

    Public Event OnEdit()

    Public Sub Nacist(ByVal Hledat As String)
        iHledat = Hledat
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim sQuery As String
        Try
            ' Both sides drop dashes and spaces before a prefix LIKE, and single quotes in the
            ' input are doubled; e.g. input "AB-12 3" becomes 'AB123%' and matches a stored "AB
            ' 123-45".
            sQuery = "SELECT		SHOP_EnhancedInfo_SPZ.ID, 					" & _
                     "SHOP_EnhancedInfo_SPZ.CustomerID, 					" & _
                     "SHOP_EnhancedInfo_SPZ.SPZ, 					" & _
                     "SHOP_EnhancedInfo_SPZ.VIN, 					" & _
                     "SHOP_EnhancedInfo_SPZ.Search_Description,					" & _
                     "SHOP_EnhancedInfo_SPZ.[Description], 					" & _
                     "v_KONTAKTY_Nazev.Nazev" & _
                     " FROM			SHOP_EnhancedInfo_SPZ with (nolock) " & _
                     " 					LEFT JOIN 					" & _
                     "v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=SHOP_EnhancedInfo_SPZ.CustomerID" & _
                     " WHERE		replace(replace(SHOP_EnhancedInfo_SPZ.SPZ,'-',''),' ','') Like '" & Replace(Replace(Replace(iHledat, "-", ""), " ", ""), "'", "''") & "%'" & _
                     " ORDER		BY SHOP_EnhancedInfo_SPZ.SPZ "

            IxleZaGrid1.LoadData(sQuery, True)
            ' Selecting the first row lets SetButtonLayout in Finally enable Edit and Delete right
            ' after a load.
            If IxleZaGrid1.Rows.Count > 0 Then
                IxleZaGrid1.Rows(0).Selected = True
                IxleZaGrid1.Rows(0).Activate()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' In Finally so the tool states match the grid even when loading throws.
            SetButtonLayout()
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit" : Edit()
            Case "Delete" : Delete()
            Case "Aktualizovat" : Nacist()
        End Select

    End Sub

    Private Sub Edit()
        ' Passes the selected row's ID and its CustomerID column; the list reloads only when the
        ' dialog returns OK.
        Using frm As New frmVozidlo(IxleZaGrid1.SelectedID, IxleZaGrid1.SelectedID("CustomerID"), Ixleza.Controls.Enums.OpenModeList.pouzePreferovat)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        End Using
    End Sub

    Private Sub Delete()
        Dim iID As Integer

        If Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.LoadObject(Me, "Delete.Dialog", "Opravdu odstranit vybrané záznamy?"), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Try
                ' One Try wraps the loop, so an exception stops the remaining deletions and skips
                ' the reload, while earlier deletions stay done.
                For Each iID In IxleZaGrid1.SelectedIDs
                    Vozidla.Delete(iID)
                Next

                Nacist()

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub


    '---------------------------------------------------------
    'Udalosti Gridu (OnEdit, OnSelectionChange)
    '---------------------------------------------------------
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        ' Only forwards the grid's edit event to the host; it does not call Edit.
        RaiseEvent OnEdit()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub


    '---------------------------------------------------------
    'Nastaveni stavu tlacitek v toolbaru - podle vybranych radku gridu
    '---------------------------------------------------------
    Private Sub SetButtonLayout()
        ' Edit and Delete are enabled only while at least one row is selected.
        If IxleZaGrid1.SelectedIDs.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    '---------------------------------------------------------
    'Vzhled - nastaveni layoutu zobrazeni Gridu
    '---------------------------------------------------------
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

    End Sub
End Class
