' Runs the toolbar commands of ctlCross and keeps the toolbar, the history buttons and the detail
' panels in step with the rows selected in grd. Toolbar clicks are dispatched on the tool key, and
' most commands read the ID_Oem, ID_Skupina or ID_Connection cells of grd.Selected.Rows. Those
' commands open cards, delete records, change names or the manufacturer through per-row SQL
' UPDATEs on CROSS_Oem or through Produkty.Skupina, export the grid, or edit the filter. After a
' change, Hledat runs again only when chkAutoRefresh is checked. SetTlacitka decides which tools
' are usable from the selection count and the cell values, and every grid key, mouse and selection
' event calls it, so the handlers can rely on the enabled state.
Imports Ixleza
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Cross.ctlCrossSearchInterfaceParts
Imports Core.NETCore


Partial Public Class ctlCross
    Inherits System.Windows.Forms.UserControl

    'filtr nastaveni

#Region "Ovladaní tlačitek toolstripu"

    ''' <summary>
    ''' Dispatches on the clicked tool's Key, and any exception from any branch goes to
    ''' UI.ErrorHandler. A permission check that returns False exits without a message. The number
    ''' passed to OveritOpravneni differs per command, and SetNazev, SetVyrobce and setNazevSkupina
    ''' share the same one.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Keys are compared case-sensitively, so "setNazevSkupina" here must match the tool
            ' key exactly, even though SetTlacitka refers to a tool named "SetNazevSkupina".
            Select Case DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
                Case "AddOE"
                    Prevodniky.Cross.GetNew.Add()
                Case "AddGroup"
                    Produkty.Skupina.GetNew.Add(Produkty.Enums.TypKarty.Vyrobci_skupiny, True)
                Case "OpenOE"
                    ' Reads only the first selected row, because SetTlacitka enables OpenOE only
                    ' when exactly one row is selected and its ID_Oem is positive. Appending ""
                    ' before Val makes an empty cell read as 0 instead of failing the conversion.
                    Prevodniky.Cross.GetNew.Open(Val(grd.Selected.Rows(0).Cells("ID_Oem").Value & ""))
                Case "OpenGroup"
                    Produkty.Skupina.GetNew.Open(Val(grd.Selected.Rows(0).Cells("ID_Skupina").Value & ""))
                Case "DeleteOE"
                    If Users.AccessRightManager.OveritOpravneni(222) = False Then Exit Sub
                    If Ixleza.Controls.UI.MsgboxTranslated("Opradu odstranit označená OE čísla?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    ' Deletes one OE record per selected row, in selection order. The user
                    ' answered Yes once for the whole batch, and "Hotovo." is shown only if every
                    ' delete returns without an exception.
                    For a As Integer = 0 To grd.Selected.Rows.Count - 1
                        Prevodniky.Cross.Delete(Val(grd.Selected.Rows(a).Cells("ID_Oem").Value & ""))
                    Next
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                    If chkAutoRefresh.Checked = True Then
                        Hledat()
                    End If

                Case "DeleteConnection"
                    If Users.AccessRightManager.OveritOpravneni(223) = False Then Exit Sub
                    If Ixleza.Controls.UI.MsgboxTranslated("Opradu odstranit označená spojení mezi OE čísli a skupinami?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    ' Each selected row carries its own connection id, so removing several links
                    ' takes one DeleteConnection call per row.
                    For a As Integer = 0 To grd.Selected.Rows.Count - 1
                        Prevodniky.Cross.DeleteConnection(Val(grd.Selected.Rows(a).Cells("ID_Connection").Value & ""))
                    Next
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                    If chkAutoRefresh.Checked = True Then
                        Hledat()
                    End If
                Case "DeleteGroup"
                    ' Acts on the first selected row only and asks no confirmation, and False is
                    ' passed through unchanged as the second argument. SetTlacitka enables this
                    ' tool only for a single selection with a positive ID_Skupina.
                    Produkty.Skupina.Delete(Val(grd.Selected.Rows(0).Cells("ID_Skupina").Value & ""), False)
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                    If chkAutoRefresh.Checked = True Then
                        Hledat()
                    End If
                Case "Aktualizovat"
                    Hledat()
                Case "Export"
                    If Users.AccessRightManager.OveritOpravneni(225) = False Then Exit Sub
                    Exporting.DataExporter.ExportGrid(grd)

                Case "SetNazev"
                    If Users.AccessRightManager.OveritOpravneni(224) = False Then Exit Sub
                    SetNazev()
                    If chkAutoRefresh.Checked = True Then Hledat()
                Case "SetVyrobce"
                    If Users.AccessRightManager.OveritOpravneni(224) = False Then Exit Sub
                    SetVyrobce()
                    If chkAutoRefresh.Checked = True Then Hledat()
                Case "setNazevSkupina"
                    If Users.AccessRightManager.OveritOpravneni(224) = False Then Exit Sub
                    SetNazevSkupina()
                    If chkAutoRefresh.Checked = True Then Hledat()
                Case "Filtr"
                    ' iFilterSetting is handed to frmFiltrOE, and the search reruns only when the
                    ' dialog closes with OK. Cancelling leaves the grid as it is, and Using
                    ' disposes the form on either path.
                    Using Filtr As New frmFiltrOE(iFilterSetting)
                        If Filtr.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Hledat()
                        End If
                    End Using
            End Select
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Finds the grid element under the last mouse entry to decide whether the double click landed
    ''' on a row. A click on a header, scrollbar or empty area has no RowUIElement ancestor and
    ''' returns without opening anything.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Dim iTarget As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' Define a row object
        Dim iRow As Infragistics.Win.UltraWinGrid.RowUIElement
        Dim iUIElement As Infragistics.Win.UIElement = CType(iTarget.DisplayLayout.UIElement, Infragistics.Win.ControlUIElementBase).LastElementEntered
        If TypeOf iUIElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            iRow = CType(iUIElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Determine what grid element was clicked on
            iRow = CType(iUIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            ' Bail out if there is no row present
            If iRow Is Nothing Then Return
        End If

        ' The record to open comes from the first selected row, not from iRow. The cboRezim value
        ' picks the card type, and any value outside the two lists does nothing. For example, mode
        ' 4 opens the group whose id is in ID_Skupina.
        Select Case CInt(cboRezim.SelectedItem.DataValue)
            Case 1, 3, 5
                'oe
                Prevodniky.Cross.GetNew.Open(Val(grd.Selected.Rows(0).Cells("ID_Oem").Value & ""))

            Case 2, 4, 8
                'skupina
                Produkty.Skupina.GetNew.Open(Val(grd.Selected.Rows(0).Cells("ID_Skupina").Value & ""))
        End Select
    End Sub


    ''' <summary>
    ''' Lets the user pick a name through Produkty.Nazev.GetList and writes its text into Nazev_2 of
    ''' every selected OE row.
    ''' </summary>
    Private Sub SetNazev()
        Try
            Dim iNazev As Integer = -1
            iNazev = Produkty.Nazev.GetList("")

            ' The text is looked up before the id is checked, but it is used only after the check
            ' passes.
            Dim NazevText As String = Produkty.Nazev.Nazev(iNazev, False)
            ' An id below 1, meaning no usable choice, ends the method before any row is touched.
            If iNazev < 1 Then Exit Sub
            Dim iSqlcommand As SqlClient.SqlCommand
            For a As Integer = 0 To grd.Selected.Rows.Count - 1
                ' Rows without a positive ID_Oem, such as rows that only have a group, are
                ' skipped.
                If Val(grd.Selected.Rows(a).Cells("ID_Oem").Value & "") > 0 Then
                    iSqlcommand = New SqlClient.SqlCommand("UPDATE CROSS_Oem SET Nazev_2=@Nazev WHERE ID=@ID", Database.Connection)
                    ' If() replaces a Nothing text with an empty string, so the parameter is never
                    ' Nothing.
                    iSqlcommand.Parameters.AddWithValue("@Nazev", If(NazevText, String.Empty))
                    iSqlcommand.Parameters.AddWithValue("@ID", grd.Selected.Rows(a).Cells("ID_Oem").Value)
                    Try
                        ' Each row is its own statement, and Database.Close runs in Finally even
                        ' when the UPDATE throws. A failure on one row leaves the earlier rows
                        ' already updated, and the outer Catch stops the loop there.
                        iSqlcommand.ExecuteNonQuery()
                    Finally
                        Database.Close(iSqlcommand)
                    End Try
                End If
            Next
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try
    End Sub

    ''' <summary>
    ''' Assigns the chosen name id to every selected group through the Produkty.Skupina.IDNazev
    ''' property instead of writing SQL directly. Selected rows whose ID_Skupina is empty or 0 are
    ''' ignored.
    ''' </summary>
    Private Sub SetNazevSkupina()
        Try
            Dim IdNazev As Integer = -1

            IdNazev = Produkty.Nazev.GetList("")
            Dim NazevText As String = Produkty.Nazev.Nazev(IdNazev, False)

            If IdNazev < 1 Then Exit Sub

            For a As Integer = 0 To grd.Selected.Rows.Count - 1
                If Val(grd.Selected.Rows(a).Cells("ID_Skupina").Value & "") > 0 Then
                    Produkty.Skupina.IDNazev(Val(grd.Selected.Rows(a).Cells("ID_Skupina").Value & "")) = IdNazev
                End If
            Next
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try
    End Sub


    ''' <summary>
    ''' Shows the Get_Vyrobce dialog with its list loaded through Nacist("", -1) and reads the
    ''' chosen id back from the dialog's Tag.
    ''' </summary>
    Private Sub SetVyrobce()
        Try
            Dim IDVyrobce As Integer = -1
            Dim GetVyrobce As New Get_Vyrobce
            GetVyrobce.AX_Cross_Vyrobci1.Nacist("", -1)
            If GetVyrobce.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' IDVyrobce stays -1 on cancel or when Tag is -1, and the check below then exits.
                ' For example, a Tag of "15" with OK gives 15 and updates every selected OE row.
                If Val(GetVyrobce.Tag) <> -1 Then
                    IDVyrobce = Val(GetVyrobce.Tag)
                End If
            End If
            If IDVyrobce < 1 Then Exit Sub
            For a As Integer = 0 To grd.Selected.Rows.Count - 1
                If Val(grd.Selected.Rows(a).Cells("ID_Oem").Value & "") > 0 Then
                    ' A new command is created and closed for each row, with the same
                    ' parameterized UPDATE on CROSS_Oem as SetNazev but setting ID_Vyrobce.
                    Dim iSqlcommand As New SqlClient.SqlCommand("UPDATE CROSS_Oem SET ID_Vyrobce=@ID_Vyrobce WHERE ID=@ID", Database.Connection)
                    iSqlcommand.Parameters.AddWithValue("@ID_Vyrobce", IDVyrobce)
                    iSqlcommand.Parameters.AddWithValue("@ID", grd.Selected.Rows(a).Cells("ID_Oem").Value)
                    Try
                        iSqlcommand.ExecuteNonQuery()
                    Finally
                        Database.Close(iSqlcommand)
                    End Try
                End If
            Next
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


#End Region

#Region "Akce po kliknuti do gridu"

    ''' <summary>
    ''' Enables tools from the selection count. Zero rows disables every row tool. One row enables
    ''' each tool according to which id cells of that row are positive. More than one row enables
    ''' only the bulk commands and disables the single-row tools OpenOE, OpenGroup, DeleteGroup and
    ''' Info.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools.Item("OpenOE").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("OpenGroup").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("DeleteOE").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("DeleteConnection").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("DeleteGroup").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("SetNazev").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("SetNazevSkupina").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("SetVyrobce").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("Info").SharedProps.Enabled = False


            ElseIf grd.Selected.Rows.Count = 1 Then

                ' With one row, the OE, group and connection tools are set independently, so a row
                ' that has both ids enables both sets of tools.
                If Val(grd.Selected.Rows(0).Cells("ID_Oem").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools.Item("OpenOE").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools.Item("DeleteOE").SharedProps.Enabled = True

                    UltraToolbarsManager1.Tools.Item("SetNazev").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools.Item("SetVyrobce").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools.Item("Info").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools.Item("OpenOE").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("DeleteOE").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("SetNazev").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("SetVyrobce").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("Info").SharedProps.Enabled = False
                End If

                If Val(grd.Selected.Rows(0).Cells("ID_Skupina").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools.Item("OpenGroup").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools.Item("DeleteGroup").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools.Item("SetNazevSkupina").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools.Item("OpenGroup").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("DeleteGroup").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools.Item("SetNazevSkupina").SharedProps.Enabled = False
                End If

                If Val(grd.Selected.Rows(0).Cells("ID_Connection").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools.Item("DeleteConnection").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools.Item("DeleteConnection").SharedProps.Enabled = False
                End If

            ElseIf grd.Selected.Rows.Count > 1 Then
                UltraToolbarsManager1.Tools.Item("OpenOE").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("OpenGroup").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("DeleteOE").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("DeleteConnection").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("DeleteGroup").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("SetNazev").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("SetNazevSkupina").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("SetVyrobce").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Info").SharedProps.Enabled = False
            End If

            'historie
            If lstHistory.Items.Count = 0 Then
                txtHledani.ButtonsLeft("back").Enabled = False
                txtHledani.ButtonsLeft("fwd").Enabled = False

            ElseIf lstHistory.Items.Count = 1 Then
                txtHledani.ButtonsLeft("back").Enabled = False
                txtHledani.ButtonsLeft("fwd").Enabled = False

            ElseIf lstHistory.SelectedIndex = 0 Then
                txtHledani.ButtonsLeft("back").Enabled = True
                txtHledani.ButtonsLeft("fwd").Enabled = False
            ElseIf lstHistory.SelectedIndex > 0 And lstHistory.SelectedIndex < lstHistory.Items.Count - 1 Then
                txtHledani.ButtonsLeft("back").Enabled = True
                txtHledani.ButtonsLeft("fwd").Enabled = True
            Else
                txtHledani.ButtonsLeft("back").Enabled = False
                txtHledani.ButtonsLeft("fwd").Enabled = True
            End If

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar state is recomputed on every key and mouse press and release over the grid, as
    ''' well as in AfterSelectChange below.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyUp
        SetTlacitka()
    End Sub

    Private Sub grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseDown
        SetTlacitka()
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseUp
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Refreshes the toolbar, then reloads the side panels for the new selection, with -1 telling
    ''' each panel to show nothing. CtlCrossSearchInterfaceParts1 follows ID_Oem as crs_Vyrobce,
    ''' CtlCrossSearchInterfaceParts2 follows ID_Skupina as crs_Vlastni, and
    ''' Synaptic_Cross_Replacing1 follows the OE id, or the group when there is no OE.
    ''' </summary>
    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        Try
            SetTlacitka()

            If grd.Selected.Rows.Count = 0 Then
                ' With nothing selected, both parts panels get crs_Vyrobce and -1.
                CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, -1)
                CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, -1)
                Synaptic_Cross_Replacing1.Nacist_Oem(-1)
            ElseIf grd.Selected.Rows.Count = 1 Then
                If Val(grd.Selected.Rows(0).Cells("ID_Oem").Value & "") > 0 Then
                    CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, grd.Selected.Rows(0).Cells("ID_Oem").Value)
                    ' The raw cell value is passed here without Val, while ImportInfo gets the
                    ' converted number.
                    Synaptic_Cross_Replacing1.Nacist_Oem(grd.Selected.Rows(0).Cells("ID_Oem").Value)
                    ImportInfo(Val(grd.Selected.Rows(0).Cells("ID_Oem").Value & ""))
                Else
                    CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, -1)
                    Synaptic_Cross_Replacing1.Nacist_Oem(-1)
                    ' A row without an OE id loads the replacements by its ID_Skupina value
                    ' instead, passed as it is, and ImportInfo is cleared with -1.
                    Synaptic_Cross_Replacing1.Nacist_Produkt(grd.Selected.Rows(0).Cells("ID_Skupina").Value)
                    ImportInfo(-1)
                End If
                If Val(grd.Selected.Rows(0).Cells("ID_Skupina").Value & "") > 0 Then
                    CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, grd.Selected.Rows(0).Cells("ID_Skupina").Value)
                Else
                    CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, -1)
                End If
            ElseIf grd.Selected.Rows.Count > 1 Then
                ' Several selected rows clear all three panels, because none of them can show more
                ' than one record.
                CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, -1)
                CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, -1)
                Synaptic_Cross_Replacing1.Nacist_Oem(-1)
            End If
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

End Class
