' Shows one user's bank accounts in a grid and lets the toolbar or a double-click add, edit or
' delete them. Nacist queries the accounts for iIDUzivatel, binds them, hides the raw key and flag
' columns and sets localized captions. Grd_InitializeRow then turns each row's flags into images,
' colours and yes/no text. Set_Tlacitka enables the Edit and Delete tools only while a row is
' selected, and it runs after each load, layout, mouse-up and key-up. Add, edit and delete first
' check an access right, and the Sub paths reload the grid after success.
Imports System.Data.SqlClient
Imports Infragistics.Win

Public Class Uzivatele_BankUcty
    ''' <summary>
    ''' Must be set before Nacist or any add or edit, because it is concatenated into the WHERE
    ''' clause and passed to the dialog. It stays -1 until a caller sets it.
    ''' </summary>
    Public iIDUzivatel As Integer = -1

    Sub Nacist()

        ' The right and left outer joins keep accounts that have no matching type, currency or
        ' bank entry. Banka strips the leading space when no bank name is found, so a null Val_1
        ' with Banka_Text "X" gives " X" and then "X". Rows with Je_Hlavni = 1 sort first, and a
        ' null flag sorts as 0.
        Dim SQL = "SELECT      dbo.UZIVATELE_BankovniUcty.ID , " & _
            "            dbo.UZIVATELE_BankovniUcty.Podepsano , " & _
            "            dbo.UZIVATELE_BankovniUcty.ID_Mena," & _
            "             dbo.UZIVATELE_BankovniUcty.TypUctu AS ID_TypUctu, " & _
            "            dbo.UZIVATELE_BankovniUcty.Je_Hlavni, " & _
            "            dbo.UZIVATELE_BankovniUcty.Je_Overeny, " & _
            "            dbo.UZIVATELE_BankovniUcty.CisloUctu_Predcisli, " & _
            "           '---' AS Zamek, " & _
            "            dbo.UZIVATELE_BankovniUcty.CisloUctu_Text, " & _
            "            a_Ciselnik_1.Val_2 AS Mena, " & _
            "            LTRIM(ISNULL(dbo.a_Ciselnik.Val_1, '') + ' ' + ISNULL(dbo.UZIVATELE_BankovniUcty.Banka_Text , '')) AS Banka, " & _
            "            a_Ciselnik_2.Val_1 AS TypUctu, " & _
            "           '---' AS Hlavni, " & _
            "           '---' AS Overeny" & _
            " FROM       dbo.a_Ciselnik a_Ciselnik_2 RIGHT OUTER JOIN " & _
            "           dbo.UZIVATELE_BankovniUcty ON a_Ciselnik_2.ID = dbo.UZIVATELE_BankovniUcty.TypUctu LEFT OUTER JOIN " & _
            "           dbo.a_Ciselnik a_Ciselnik_1 ON dbo.UZIVATELE_BankovniUcty.ID_Mena = a_Ciselnik_1.ID LEFT OUTER JOIN " & _
            "           dbo.a_Ciselnik ON dbo.UZIVATELE_BankovniUcty.ID_Banka = dbo.a_Ciselnik.ID Where      ID_Uzivatel = " & iIDUzivatel & _
            " ORDER BY isnull(Je_Hlavni,0) DESC"

        Try

            Dim Ds As New DataSet
            Dim da As New SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
            da.Fill(Ds, "dTables")
            ' Binding raises InitializeLayout and then InitializeRow for each row, so row
            ' formatting is applied before the column setup below.
            Grd.SetDataBinding(Ds, "dTables")
            Core.NETCore.Database.Close(da)

            ' Indexes 0 to 6 match the SELECT order, from ID to CisloUctu_Predcisli. Reordering
            ' the select list would change which columns are hidden.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("CisloUctu_Text").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Mena").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Banka").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("TypUctu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Hlavni").Hidden = False

            Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = Translator.LocalizedString(31)
            Grd.DisplayLayout.Bands(0).Columns("CisloUctu_Text").Header.Caption = Translator.LocalizedString(32)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(33)
            Grd.DisplayLayout.Bands(0).Columns("Banka").Header.Caption = Translator.LocalizedString(34)
            Grd.DisplayLayout.Bands(0).Columns("TypUctu").Header.Caption = Translator.LocalizedString(35)
            Grd.DisplayLayout.Bands(0).Columns("Hlavni").Header.Caption = Translator.LocalizedString(36)
            Grd.DisplayLayout.Bands(0).Columns("Overeny").Header.Caption = Translator.LocalizedString(37)

            Grd.DisplayLayout.Bands(0).Columns("Banka").Width = 200
            Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 50

            ' Rebinding can change the selection, so the tool states are checked again.
            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Single-row selection is assumed by Edit_BankUcet and Delete_BankUcet, which read only
        ' Selected.Rows(0).
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        Set_Tlacitka()
    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" turns a DBNull into "", and Val of "" is 0, so a missing flag counts as
            ' not set.
            If Val(e.Row.Cells("Je_Hlavni").Value & "") = 1 Then
                e.Row.Cells("CisloUctu_Text").Appearance.Image = img_Overeny.Image
                ' Fills the '---' placeholder column with yes or no text.
                e.Row.Cells("Hlavni").Value = "ANO"
            Else
                e.Row.Cells("Hlavni").Value = "NE"
            End If

            If Val(e.Row.Cells("Je_Overeny").Value & "") = 1 Then
                e.Row.Appearance.ForeColor = Color.Red
                e.Row.Cells("Overeny").Value = "ANO"
            Else
                e.Row.Cells("Overeny").Value = "NE"
            End If
        Catch
        End Try

        Try

            ' Zamek only carries an image. Its '---' placeholder text is cleared for every row,
            ' whether signed or not.
            If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                e.Row.Cells("Zamek").Appearance.Image = ImgZamek.Image
                e.Row.Cells("Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End If
            e.Row.Cells("Zamek").Value = ""
        Catch
        End Try

        ' Prefixes the account number with its prefix, e.g. "19" and "123456" become "19-123456".
        ' The ReInitialize check keeps a repeated initialization of the same row from prefixing it
        ' twice.
        If Not e.ReInitialize AndAlso Trim(e.Row.Cells("CisloUctu_Predcisli").Value & "") <> "" Then e.Row.Cells("CisloUctu_Text").Value = e.Row.Cells("CisloUctu_Predcisli").Value & "-" & e.Row.Cells("CisloUctu_Text").Value

    End Sub

    ''' <summary>
    ''' Clicks and arrow keys can change the selection without any selection event being handled
    ''' here, so tool states are refreshed after both.
    ''' </summary>
    Private Sub grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub mn_Add_Click(sender As Object, e As System.EventArgs)
        Add_BankUcet()
    End Sub

    Private Sub mn_edit_Click(sender As Object, e As System.EventArgs)
        Edit_BankUcet()
    End Sub

    Private Sub mn_Delete_Click(sender As Object, e As System.EventArgs)
        Delete_BankUcet()
    End Sub

    Private Sub Grd_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd.DoubleClick

        ' Uses the element last entered by the mouse, so a double-click on a header, scrollbar or
        ' empty area is ignored. GetAncestor returns Nothing when no row contains the element.
        Dim grid As UltraWinGrid.UltraGrid = DirectCast(sender, UltraWinGrid.UltraGrid)
        '
        ' Get the element that the mouse is currently over.
        '
        Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        '
        ' Get the row ui element that the mouse is currently over (if any).
        '
        Dim row As UltraWinGrid.RowUIElement = Nothing
        If TypeOf element Is UltraWinGrid.RowUIElement Then
            row = DirectCast(element, UltraWinGrid.RowUIElement)
        Else
            row = DirectCast(element.GetAncestor(GetType(UltraWinGrid.RowUIElement)), UltraWinGrid.RowUIElement)
            If row Is Nothing Then
                '
                ' If the mouse is not over a row do nothing.
                '
                Return
            End If
        End If

        Try
            ' Editing needs exactly one selected row, since the dialog is opened for
            ' Selected.Rows(0).
            If Grd.Selected.Rows.Count = 1 Then
                Edit_BankUcet()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Public Sub Add_BankUcet(Optional cZahranicni As Boolean = False)

        ' Without the access right the method returns silently and no dialog opens.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(72) = False Then Return

        Dim Dlg As New Add_BankUcet(-999, iIDUzivatel)
        Dlg.Nacist()
        If cZahranicni = True Then Dlg.OptZahranicni.Checked = True
        If Dlg.ShowDialog() = DialogResult.OK Then
            Call Nacist()
        End If

    End Sub
    ''' <summary>
    ''' Prefills the domestic account fields from the arguments and reports the dialog result to the
    ''' caller. Unlike the Sub overload, it does not reload the grid.
    ''' </summary>
    Public Function Add_BankUcet(IDKontakt As Integer, Ucet_Predcisli As String, Ucet_Cislo As String, Ucet_KodBanky As String, Optional cZahranicni As Boolean = False) As Boolean

        ' Nothing converted to Boolean is False, so a missing right looks the same as a cancelled
        ' dialog.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(72) = False Then Return Nothing

        Dim Dlg As New Add_BankUcet(-999, iIDUzivatel)
        Dlg.Nacist()
        Dlg.TxtKodBanky.Text = Ucet_KodBanky
        Dlg.TxtTuzem_Predcisli.Text = Ucet_Predcisli
        Dlg.TxtUcet_Tuzemsky.Text = Ucet_Cislo
        If cZahranicni = True Then Dlg.OptZahranicni.Checked = True
        If Dlg.ShowDialog() = DialogResult.OK Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub Edit_BankUcet()

        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(72) = False Then Return

        ' The dialog gets the selected row's ID, and a null ID becomes 0 through Val.
        Dim Dlg As New Add_BankUcet(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value & "")), iIDUzivatel)
        Dim iOL As Integer
        iOL = Grd.Selected.Rows(0).Index

        Dlg.Nacist()
        If Dlg.ShowDialog() = DialogResult.OK Then
            Call Nacist()
            ' Reselects by position after the reload. Because rows sort by Je_Hlavni, an edit that
            ' changes that flag can put a different account at this index.
            Grd.Rows(iOL).Selected = True
            Set_Tlacitka()
        End If

    End Sub

    Public Sub Delete_BankUcet()

        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(72) = False Then Return
        ' Column 0 is ID. The grid reloads only when DeleteRecord reports success.
        If Core.NETCore.Database.DeleteRecord("UZIVATELE_BankovniUcty", CInt(Val(Grd.Selected.Rows(0).Cells(0).Text)), True, "") Then Nacist()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Any exception from these actions is swallowed, so a failed action leaves the grid as
            ' it was without a message.
            Select Case e.Tool.Key
                Case "Add" : Add_BankUcet()
                Case "Edit" : Edit_BankUcet()
                Case "Delete" : Delete_BankUcet()
            End Select
        Catch
        End Try
    End Sub

End Class
