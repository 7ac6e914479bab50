' Manages the sync configuration profiles stored in GLOBAL_CentralSyncConfiguration. LoadProfiles
' fills the toolbar combo "cboKonfigurace" with them, and picking an entry loads that
' configuration and stores it as the default row in the table. ConfigurationDelete removes the
' selected profile and falls back to the base entry -1. The IsPopulatingProfiles flag keeps the
' combo handler idle while the list is being rebuilt. Checkbox handlers only call SetTlacitka once
' iLoaded is set, and the supplier buttons write the chosen partner ID into SyncMan.Configuration.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls

Partial Public Class frmSyncManager
    Inherits Ixleza.Controls.IForm

#Region "Load Profiles"
    'Inicializace profilu
    Private Sub tbProfiles_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tbProfiles.ToolValueChanged
        ' This holds the key of the toolbar tool that changed, not a profile; only the combo
        ' "cboKonfigurace" is acted on.
        Dim NewSelectedProfile As String = e.Tool.Key
        Select Case NewSelectedProfile
            Case "cboKonfigurace"
                ' Skipped while LoadProfiles fills the list, so its own changes neither load a
                ' configuration nor rewrite the default flag.
                If IsPopulatingProfiles = False Then
                    ' The selected item's DataValue is the profile ID, with -1 for the base entry
                    ' that LoadProfiles adds first.
                    LoadConfigurationAndConnect(CInt(CType(CType(tbProfiles.Tools(NewSelectedProfile), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedItem, Infragistics.Win.ValueListItem).DataValue))
                    'nastaveni default profilu
                    IDDefaultProfile = CInt(CType(CType(tbProfiles.Tools(NewSelectedProfile), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedItem, Infragistics.Win.ValueListItem).DataValue)
                    SetTlacitka()
                End If
        End Select
    End Sub

    'Naplni seznam vsech profilu ze synchronizace
    Private Sub LoadProfiles(ByVal IDselected As Integer)
        ' The flag is reset in Finally, so a failed query cannot leave the combo handler disabled.
        IsPopulatingProfiles = True
        Dim dsa As New SqlCommand, dr As SqlDataReader, i As Integer
        Try
            CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Clear()
            ' The base entry always goes in first with DataValue -1 and a translated label.
            CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Add(-1, "-1. " & TSaver.TranslateObject("UNIMESSAGE", "SyncBaseConfiguration", "(základní konfigurace)"))

            ' Only rows with id > -1 are read, so the fixed -1 entry is never listed twice.
            dsa.CommandText = "SELECT * FROM GLOBAL_CentralSyncConfiguration where id>-1 Order by Name "
            dsa.Connection = Database.Connection
            dr = dsa.ExecuteReader
            Do While dr.Read = True
                ' Label is "ID. Name", plus " (Description)" only when the trimmed description is
                ' non-empty; appending "" turns a DBNull description into an empty string.
                ' Example: ID 3, Name "Main", Description "  " gives "3. Main".
                CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Add(dr("ID"), dr("ID") & ". " & dr("Name") & IIf(Trim(dr("Description") & "").Length > 0, " (" & dr("Description") & ")", ""))
            Loop
            ' A count of 1 means only the base entry exists, so the combo is disabled.
            If CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Count = 1 Then
                CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Enabled = False
            Else
                CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Enabled = True
            End If
            ' Selects the first item whose DataValue equals IDselected; if none matches, no index
            ' is set here.
            For i = 0 To CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems.Count - 1
                If CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).ValueList.ValueListItems(i).DataValue = IDselected Then
                    CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedIndex = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(dr, dsa)
            IsPopulatingProfiles = False
        End Try
    End Sub
    ''' <summary>
    ''' Not cached in a field: each get runs a query and each set writes to the table.
    ''' </summary>
    Private Property IDDefaultProfile() As Integer
        Get
            Dim dsa As New SqlCommand
            Try
                ' ISNULL gives -1 when no row is flagged; if several rows have IsDefault=1 the
                ' scalar subquery raises an error, which the Catch also turns into -1.
                dsa.CommandText = "SELECT isnull((SELECT ID FROM GLOBAL_CentralSyncConfiguration WHERE IsDefault=1),-1) "
                dsa.Connection = Database.Connection
                Return CInt(dsa.ExecuteScalar)
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                ' A failure is reported and then reads the same as "no default".
                Return -1
            Finally
                Database.Close(dsa)
            End Try
        End Get
        Set(ByVal iValue As Integer)
            Dim dsa As New SqlCommand
            Try
                dsa.Connection = Database.Connection
                ' Clearing every flag first leaves at most one row flagged; the two updates are
                ' separate, so if the second fails no row stays default.
                dsa.CommandText = "UPDATE GLOBAL_CentralSyncConfiguration SET IsDefault=0 "
                dsa.ExecuteNonQuery()
                dsa.CommandText = "UPDATE GLOBAL_CentralSyncConfiguration SET IsDefault=1 WHERE ID=@ID"
                ' The parameter is added only after the first statement ran, which needs none.
                dsa.Parameters.AddWithValue("@ID", iValue)
                dsa.ExecuteNonQuery()
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Finally
                Database.Close(dsa)
            End Try
        End Set
    End Property

    'odstrani profil
    Private Sub ConfigurationDelete()
        ' Any answer other than Yes returns with nothing changed.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit konfiguraci.", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return
        Dim dsa As New SqlCommand
        Try
            dsa.CommandText = "DELETE GLOBAL_CentralSyncConfiguration WHERE ID=@ID"
            ' Deletes the ID of the currently selected combo item; with the base entry selected
            ' this matches only a row with ID -1.
            dsa.Parameters.AddWithValue("@ID", CType(CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedItem, Infragistics.Win.ValueListItem).DataValue)
            dsa.Connection = Database.Connection
            dsa.ExecuteNonQuery()
            ' Order matters: clear the default, rebuild the list with -1 selected while the
            ' handler is suppressed, then load the base configuration explicitly.
            IDDefaultProfile = -1
            LoadProfiles(-1)
            LoadConfigurationAndConnect(-1)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(dsa)
            ' Runs in Finally, so it runs after a failed delete too, but not when the user
            ' declined.
            SetTlacitka()
        End Try
    End Sub
#End Region

#Region "Primarni dodavatel"
    Private Sub chk_PrimarniDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PrimarniDodavatel.CheckedChanged
        ' Changes made before iLoaded is True are ignored; the other checkbox handlers below use
        ' the same guard.
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub
    Private Sub btnSelectPrimarySupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPrimarySupplier.Click
        ' List returns the chosen partner ID; a value of 0 or less is taken as no choice, and the
        ' configuration and label stay unchanged.
        Dim iDodavatel As Integer = Partneri.Partner.GetNew.List
        If iDodavatel > 0 Then
            SyncMan.Configuration.PrimarySupplierID = iDodavatel
            ' Shows the supplier as "code - name", both looked up by the same ID.
            Me.lblPrimarniDodavatel.Text = Partneri.Partner.ZkratkaDodavatele(iDodavatel) & " - " & Partneri.Partner.Nazev(iDodavatel)
        End If
    End Sub

    Private Sub chkSkupiny_RefCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkupiny_RefCeny.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkNahrady_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNahrady.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub
    Private Sub chkSkupiny_Aktualizovat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkupiny_Aktualizovat.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub
    Private Sub chkSyncTecDocOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSyncTecDocOther.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkSyncImages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSyncImages.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub
    Private Sub chkPrimarniAktualizovatCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrimarniAktualizovatCenik.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkDodavatele_Cenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatele_Cenik.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub
    Private Sub chkDodavatele_Cenik_ResetOld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatele_Cenik_ResetOld.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkDodavatele_Dostupnost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatele_Dostupnost.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkDodavatele_Prevodnik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatele_Prevodnik.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

#End Region

#Region "ALLSTAR"
    Private Sub IButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IButton1.Click
        Dim iDodavatel As Integer = Partneri.Partner.GetNew.List()
        If iDodavatel > 0 Then
            ' Same pattern as the primary supplier, but the ID goes to ALLSTIDSupplier and its own
            ' label.
            SyncMan.Configuration.ALLSTIDSupplier = iDodavatel
            Me.lblAllstardodavatel.Text = Partneri.Partner.ZkratkaDodavatele(iDodavatel) & " - " & Partneri.Partner.Nazev(iDodavatel)
        End If
    End Sub
    Private Sub chkOmezitDodavatele_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitDodavatele.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkALLFilterBrands_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkALLFilterBrands.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub
#End Region

#Region "Filter brands"
    ''' <summary>
    ''' Brand filter options for the primary supplier follow the same iLoaded guard before
    ''' refreshing via SetTlacitka.
    ''' </summary>
    Private Sub chkPrimaryOmezitVyrobce_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrimaryOmezitVyrobce.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

    Private Sub chkPrimarySPD10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrimarySPD10.CheckedChanged
        If iLoaded = False Then Exit Sub
        SetTlacitka()
    End Sub

#End Region

    ''' <summary>
    ''' Signature for a callback that receives one piece of protocol text.
    ''' </summary>
    Public Delegate Sub AppendProtocol_CallBack(ByVal Text As String)
    ''' <summary>
    ''' Progress is reported on two levels: overall step count, index and text, plus the current
    ''' step's maximum, value and text.
    ''' </summary>
    Public Delegate Sub SetProgress_CallBack(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)

End Class
