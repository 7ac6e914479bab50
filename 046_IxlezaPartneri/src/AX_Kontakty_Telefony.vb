' Shows the contacts of either a company card or a person card in an Infragistics grid, and lets
' the user add, edit, delete, export or e-mail them. The public Nacist overloads store the card
' ID, person ID and card type in fields, then the private Nacist picks one of two contact tables,
' binds the query result to the grid and refreshes the toolbar buttons. The grid's layout and row
' events hide the key columns and draw the three flag columns as check images. Toolbar clicks go
' to Add, Edit, Delete, export, reload and mail. Those actions read the stored fields, so Nacist
' must be called first.
Imports System.Data.SqlClient
Imports System.Reflection

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Exporting
Imports Core.NETCore.Communication.Email


Public Class AX_Kontakty_Telefony
    ''' <summary>
    ''' Decides which table the code uses and which ID column filters it: 1 reads
    ''' SYSTEM_Kontakty_SeznamKontaktu by KontaktID, and 2 reads
    ''' SYSTEM_Kontakty_Osoby_SeznamKontaktu by OsobaID.
    ''' </summary>
    Public Enum cnt_TypKarty
        cnt_KartaFirmy = 1
        cnt_KartaOsoby = 2
    End Enum

#Region "Local variables"

    ''' <summary>
    ''' Both IDs stay -1 until a Nacist overload sets them, so a query run before that filters on
    ''' -1.
    ''' </summary>
    Private iIDKarta As Integer = -1
    Private iIDOsoba As Integer = -1
    ''' <summary>
    ''' Company card is the default type when no Nacist overload has been called yet.
    ''' </summary>
    Private iIDTypKarty As cnt_TypKarty = cnt_TypKarty.cnt_KartaFirmy

#End Region

#Region "Events"

    ''' <summary>
    ''' Udalost vyvolana v momenty zmeny dat
    ''' </summary>
    Public Event DataChange()

#End Region

#Region "Methods"

    ''' <summary>
    ''' Does not touch iIDOsoba, which keeps its earlier value (initially -1); use the
    ''' three-argument overload for person cards.
    ''' </summary>
    Public Sub Nacist(ByVal IDKarta As Integer, ByVal IDTyp As cnt_TypKarty)
        iIDKarta = IDKarta
        iIDTypKarty = IDTyp
        Call Nacist()
    End Sub

    Public Sub Nacist(ByVal IDKarta As Integer, ByVal IDOsoba As Integer, ByVal IDTyp As cnt_TypKarty)
        iIDKarta = IDKarta
        iIDOsoba = IDOsoba
        iIDTypKarty = IDTyp
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Both SQL texts return the same columns in the same order, and only the table and the filter
    ''' column differ. The RIGHT JOIN keeps contacts whose TypKontaktuID has no a_Ciselnik row, with
    ''' Typ, Val_2, Val_3 and TypID coming back NULL. The TypOVal, TypAVal and TypTVal columns carry
    ''' the stored flags, while TypO, TypA and TypT are empty text columns that Grd_InitializeRow
    ''' fills with check images.
    ''' </summary>
    Private Sub Nacist()
        Dim SQLText As String = ""
        Dim IDParam As Integer = 0

        Select Case iIDTypKarty

            Case cnt_TypKarty.cnt_KartaFirmy

                SQLText = "SELECT " & _
        " SYSTEM_Kontakty_SeznamKontaktu.ID,  " & _
        "      a_Ciselnik.Val_2,  " & _
        "      a_Ciselnik.Val_3,  " & _
        vbTab & vbTab & "  SYSTEM_Kontakty_SeznamKontaktu.TypO as TypOVal , " & _
        vbTab & vbTab & "  SYSTEM_Kontakty_SeznamKontaktu.TypA as TypAVal , " & _
        vbTab & vbTab & "  SYSTEM_Kontakty_SeznamKontaktu.TypT as TypTVal , " & _
        "       a_Ciselnik.ID as TypID, " & _
        "        SYSTEM_Kontakty_SeznamKontaktu.Popis, " & _
        "        a_Ciselnik.Val_1 as Typ, " & _
        "       SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu, " & _
        vbTab & vbTab & "  '' as TypO, " & _
        vbTab & vbTab & "  '' as TypA, " & _
        vbTab & vbTab & "  '' as TypT" & _
        " FROM  " & _
        " a_Ciselnik RIGHT JOIN SYSTEM_Kontakty_SeznamKontaktu" & _
        " ON         a_Ciselnik.ID = SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID " & _
        " WHERE " & _
        " KontaktID=@ID"
                ' The company query binds the card ID to @ID.
                IDParam = iIDKarta

            Case cnt_TypKarty.cnt_KartaOsoby

                SQLText = "SELECT " & _
            " SYSTEM_Kontakty_Osoby_SeznamKontaktu.ID,  " & _
            "      a_Ciselnik.Val_2,  " & _
            "      a_Ciselnik.Val_3,  " & _
            vbTab & vbTab & "  SYSTEM_Kontakty_Osoby_SeznamKontaktu.TypO as TypOVal , " & _
            vbTab & vbTab & "  SYSTEM_Kontakty_Osoby_SeznamKontaktu.TypA as TypAVal , " & _
            vbTab & vbTab & "  SYSTEM_Kontakty_Osoby_SeznamKontaktu.TypT as TypTVal , " & _
            "       a_Ciselnik.ID as TypID, " & _
            "        SYSTEM_Kontakty_Osoby_SeznamKontaktu.Popis, " & _
            "        a_Ciselnik.Val_1 as Typ, " & _
            "       SYSTEM_Kontakty_Osoby_SeznamKontaktu.ObsahKontaktu, " & _
            vbTab & vbTab & "  '' as TypO, " & _
            vbTab & vbTab & "  '' as TypA, " & _
            vbTab & vbTab & "  '' as TypT" & _
            " FROM  " & _
            " a_Ciselnik RIGHT JOIN SYSTEM_Kontakty_Osoby_SeznamKontaktu" & _
            " ON         a_Ciselnik.ID = SYSTEM_Kontakty_Osoby_SeznamKontaktu.TypKontaktuID " & _
            " WHERE " & _
            " OsobaID=@ID"
                ' The person query binds iIDOsoba, not the card ID, to @ID.
                IDParam = iIDOsoba

        End Select

        Dim cmd As SqlCommand = Nothing
        Try
            ' Any failure in building, running or loading the query goes to ErrorHandler, and then
            ' the grid keeps its previous data source.
            cmd = New SqlCommand(SQLText, Database.Connection)
            cmd.Parameters.AddWithValue("@ID", IDParam)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader)
            ' Binding the new table makes the grid run InitializeLayout and then InitializeRow for
            ' each row.
            Grd.DataSource = dt
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        Finally
            ' Database.Close is called whether the load worked or failed, as long as a command was
            ' created.
            If cmd IsNot Nothing Then Database.Close(cmd)
        End Try

        ' This runs even after a failed load, so the buttons still match the current selection.
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        With e.Layout

            ' Single-row selection matters because Delete and SendMail read only Selected.Rows(0).
            .Override.SelectTypeRow = SelectType.Single

            .AutoFitStyle = AutoFitStyle.ResizeAllColumns

            With .Bands(0)

                .ColHeadersVisible = True

                ' Columns are hidden by position, which in SELECT order are ID, Val_2, Val_3,
                ' TypOVal, TypAVal, TypTVal and TypID. Reordering the SELECT would change which
                ' columns are hidden.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True


                .Override.RowAlternateAppearance.BackColor = Color.White

                With .Columns("Typ")
                    .Header.Caption = "Typ"
                    .Width = 180
                    .Header.Appearance.BackColor = Color.WhiteSmoke
                    .Header.Appearance.BackColor2 = Color.WhiteSmoke
                End With

                With .Columns("ObsahKontaktu")
                    .Header.Caption = "Kontakt"
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .Width = 180
                    .Header.Appearance.BackColor = Color.WhiteSmoke
                    .Header.Appearance.BackColor2 = Color.WhiteSmoke
                End With


                With .Columns("Popis")
                    .Header.Caption = "Popis"
                    .CellAppearance.ForeColor = Color.DimGray
                    .Width = 180
                    .Header.Appearance.BackColor = Color.WhiteSmoke
                    .Header.Appearance.BackColor2 = Color.WhiteSmoke

                End With

                ' The fixed 18-pixel width holds the 16-pixel check image. Locking the width and
                ' turning off auto-size keeps AutoFitStyle.ResizeAllColumns from widening it.
                With .Columns("TypA")
                    .Header.Caption = "A"
                    .CellAppearance.TextHAlign = HAlign.Center
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.False
                    .Width = 18
                    .MaxWidth = 18
                    .LockedWidth = True
                    .MinWidth = 18
                    .AutoSizeMode = ColumnAutoSizeMode.None

                    .Header.Appearance.TextHAlign = HAlign.Center
                    .Header.Appearance.BackColor = Color.WhiteSmoke
                    .Header.Appearance.BackColor2 = Color.WhiteSmoke
                End With

                With .Columns("TypO")
                    .Header.Caption = "O"
                    .CellAppearance.TextHAlign = HAlign.Center
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.False
                    .Width = 18
                    .MaxWidth = 18
                    .LockedWidth = True
                    .MinWidth = 18
                    .AutoSizeMode = ColumnAutoSizeMode.None

                    .Header.Appearance.TextHAlign = HAlign.Center

                    .Header.Appearance.BackColor = Color.WhiteSmoke
                    .Header.Appearance.BackColor2 = Color.WhiteSmoke

                End With

                With .Columns("TypT")
                    .Header.Caption = "T"
                    .CellAppearance.TextHAlign = HAlign.Center
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.False
                    .Width = 18
                    .MaxWidth = 18
                    .LockedWidth = True
                    .MinWidth = 18
                    .AutoSizeMode = ColumnAutoSizeMode.None

                    .Header.Appearance.TextHAlign = HAlign.Center

                    .Header.Appearance.BackColor = Color.WhiteSmoke
                    .Header.Appearance.BackColor2 = Color.WhiteSmoke


                End With


            End With

        End With

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Each of the two named appearances is created once per layout and then shared by name
            ' across all rows and flag cells.
            If (Not Grd.DisplayLayout.Appearances.Exists("APChecked")) Then
                Dim grdAP_Checked As New Appearance("APChecked")
                grdAP_Checked.Image = My.Resources.check_active_16
                Grd.DisplayLayout.Appearances.Add(grdAP_Checked)
            End If

            If (Not Grd.DisplayLayout.Appearances.Exists("APUnChecked")) Then
                Dim grdAP_UnChecked As New Appearance("APUnChecked")
                grdAP_UnChecked.Image = My.Resources.check_inactive_16_b
                Grd.DisplayLayout.Appearances.Add(grdAP_UnChecked)
            End If

            ' Appending "" turns a DBNull value into "", which Val reads as 0, so only a value of
            ' exactly 1 shows as checked. For example, NULL gives 0 and is unchecked, 1 is
            ' checked, and 2 is unchecked.
            If (Val(e.Row.Cells("TypAVal").Value & "") = 1) Then
                e.Row.Cells("TypA").Appearance = Grd.DisplayLayout.Appearances.Item("APChecked")
            Else
                e.Row.Cells("TypA").Appearance = Grd.DisplayLayout.Appearances.Item("APUnChecked")
            End If


            If (Val(e.Row.Cells("TypOVal").Value & "") = 1) Then
                e.Row.Cells("TypO").Appearance = Grd.DisplayLayout.Appearances.Item("APChecked")
            Else
                e.Row.Cells("TypO").Appearance = Grd.DisplayLayout.Appearances.Item("APUnChecked")
            End If

            If (Val(e.Row.Cells("TypTVal").Value & "") = 1) Then
                e.Row.Cells("TypT").Appearance = Grd.DisplayLayout.Appearances.Item("APChecked")
            Else
                e.Row.Cells("TypT").Appearance = Grd.DisplayLayout.Appearances.Item("APUnChecked")
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking can change the selected row, so the button state is checked again after each mouse
    ''' release.
    ''' </summary>
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Arrow keys and other keys can also move the selection.
    ''' </summary>
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit, Delete and SendMail all work on a selected row, so they are enabled only while at
    ''' least one row is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SendMail").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("SendMail").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Ignores blank or whitespace-only contacts and works only for company cards. It neither
    ''' reloads the grid nor raises DataChange, so the caller must refresh.
    ''' </summary>
    Public Sub Add_Kontakt(ByVal ID_Typ As Integer, ByVal Kontakt As String)
        If Trim(Kontakt) = "" Then Exit Sub

        If iIDTypKarty <> cnt_TypKarty.cnt_KartaFirmy Then Exit Sub

        Partner.AddKontakt(iIDKarta, Kontakt, ID_Typ)

    End Sub

    ''' <summary>
    ''' A new ID is drawn from the table that matches the card type before the dialog opens. The
    ''' grid reloads only when the dialog returns OK.
    ''' </summary>
    Public Sub Add()
        Dim Form As Add_Kontakt

        Select Case iIDTypKarty
            Case cnt_TypKarty.cnt_KartaFirmy

                Form = New Add_Kontakt(Database.NewID("SYSTEM_Kontakty_SeznamKontaktu"), iIDKarta, iIDOsoba, cnt_TypKarty.cnt_KartaFirmy, True)
                If Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Nacist()
                End If
            Case cnt_TypKarty.cnt_KartaOsoby

                Form = New Add_Kontakt(Database.NewID("SYSTEM_Kontakty_Osoby_SeznamKontaktu"), iIDKarta, iIDOsoba, cnt_TypKarty.cnt_KartaOsoby, True)
                If Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Nacist()
                End If
        End Select
    End Sub

    Public Sub Edit()
        Dim Form As Add_Kontakt
        ' Unlike Add, Edit passes the grid's SelectedID, the current card type and False as the
        ' last argument.
        Form = New Add_Kontakt(Grd.SelectedID, iIDKarta, iIDOsoba, iIDTypKarty, False)
        If Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the ID of the first selected row from the table that matches the card type. Val
    ''' followed by CInt turns an empty or non-numeric value into 0. The grid reloads only when
    ''' DeleteRecord returns True.
    ''' </summary>
    Public Sub Delete()
        Dim Result As Boolean

        Select Case iIDTypKarty
            Case cnt_TypKarty.cnt_KartaFirmy
                Result = Database.DeleteRecord("SYSTEM_Kontakty_SeznamKontaktu", CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), True, "")
                If Result Then Call Nacist()

            Case cnt_TypKarty.cnt_KartaOsoby
                Result = Database.DeleteRecord("SYSTEM_Kontakty_Osoby_SeznamKontaktu", CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), True, "")
                If Result Then Call Nacist()

        End Select

    End Sub

#End Region

#Region "Events"
    ''' <summary>
    ''' DataChange is raised after Add, Edit and Delete even when the dialog is cancelled or nothing
    ''' is deleted. Export and Aktualizovat do not raise it.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim msg As EmailMessage
        Dim smtp As Core.Settings.SMTPSetting = Nothing

        Select Case e.Tool.Key
            Case "Add"
                Add()
                RaiseEvent DataChange()
            Case "Edit"
                Edit()
                RaiseEvent DataChange()
            Case "Delete"
                Delete()
                RaiseEvent DataChange()
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()

            Case "SendMail"
                ' The recipient is the contact text of the first selected row, and smtp is passed
                ' as declared, still Nothing.
                msg = New EmailMessage(smtp, CStr(Grd.Selected.Rows(0).Cells("ObsahKontaktu").Value), "", "")
                Communication.Email.Email.GetInterface.ShowNewMessage(msg)

            Case "SendSMS"

        End Select
    End Sub


    ''' <summary>
    ''' Double-editing a row opens the same dialog as the Edit button, but this path does not raise
    ''' DataChange.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Call Edit()
    End Sub
#End Region

End Class
