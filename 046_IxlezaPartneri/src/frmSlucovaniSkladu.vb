' Shows, for the supplier given by ID, each level-1 warehouse that is not archived, with a check
' mark for whether it is merged and the supplier branch it maps to, and writes those choices back
' to SYSTEM_Kontakty_Dodavatele_SpojeneSklady. The constructor stores ID, fills the branch combo,
' then loads the grid. The layout handler attaches the checkbox and combo as cell editors, and the
' row handler makes the branch cell editable only on checked rows. Saving deletes every link for
' the supplier and inserts one row per checked warehouse.
Imports Core.NETCore
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Public Class frmSlucovaniSkladu
    ''' <summary>
    ''' ID must be set before Nacist runs, because both load queries build their SQL text from it.
    ''' </summary>
    Public Sub New(ID As Integer)
        Me.InitializeComponent()
        Me.ID = ID
        Nacist()
    End Sub

    ''' <summary>
    ''' The LEFT JOIN keeps warehouses that have no link, giving them Sloucit 0 and a null Pobocka.
    ''' Sloucit is 1 only when a link exists with a nonzero IDPobocka, so a stored link with branch
    ''' 0 loads as unchecked. The selected column order matters: InitializeLayout hides column 0,
    ''' which is ID.
    ''' </summary>
    Private Sub Nacist()
        ' The combo is filled before the grid loads, so the branch list is already present when
        ' InitializeLayout attaches it as the Pobocka editor.
        LoadPobocky()
        Dim qry As String
        qry = "SELECT		" & _
                "PROVOZOVNY_CIS_Sklady.ID, " & _
                "				" & _
                "CASE WHEN isnull(SpojeneSklady.IDPobocka,0) != 0 THEN 1 ELSE 0 END as Sloucit, " & _
                "				PROVOZOVNY_CIS_Sklady.Number + ' - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, " & _
                "										" & _
                "SpojeneSklady.IDPobocka as Pobocka " & _
                "FROM			" & _
                "PROVOZOVNY_CIS_Sklady  " & _
                "				LEFT JOIN 				" & _
                "(SELECT * FROM SYSTEM_Kontakty_Dodavatele_SpojeneSklady with (nolock) WHERE IDDodavatel=" & ID & ") " & _
                " SpojeneSklady ON SpojeneSklady.IDSklad=PROVOZOVNY_CIS_Sklady.ID WHERE			" & _
                "PROVOZOVNY_CIS_Sklady.ID_Level=1 AND isnull(PROVOZOVNY_CIS_Sklady.Archivace,0)=0 " & _
                "ORDER BY		PROVOZOVNY_CIS_Sklady.Number "

        grd.LoadData(qry, False)

    End Sub

    ''' <summary>
    ''' Reads the distinct branch IDs held for this partner in the stock table. Val of the value
    ''' joined with "" turns a null into 0, so null and zero branches are skipped. Each item uses
    ''' the number as both value and text, so branch 12 becomes value 12 shown as "12".
    ''' </summary>
    Private Sub LoadPobocky()
        cboPobocka.Items.Clear()

        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader = Nothing
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "select distinct IDPobocka from SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) where ID_Partner = " & ID
            reader = cmd.ExecuteReader
            Do While reader.Read
                If Val(reader.Item("IDPobocka") & "") <> 0 Then
                    cboPobocka.Items.Add(Val(reader.Item("IDPobocka") & ""), CStr(Val(reader.Item("IDPobocka") & "")))
                End If
            Loop

            reader.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, so the reader and command are closed even when the
            ' read fails partway.
            Database.Close(reader, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Commits the row after every cell edit so the new value is in place before saving. Any error
    ''' from the commit is ignored.
    ''' </summary>
    Private Sub grd_CellChange(sender As Object, e As CellEventArgs) Handles grd.CellChange
        Try
            e.Cell.Row.Update()
        Catch
        End Try
    End Sub
  
    ''' <summary>
    ''' Sloucit is fixed at 25 pixels. The form width minus 30 is split so Sklad gets two thirds and
    ''' Pobocka one third; a 630-pixel form gives 400 and 200.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As System.Object, e As InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        With e.Layout.Bands(0)
            ' ID stays hidden but is still read from each row when saving.
            .Columns(0).Hidden = True
            With .Columns("Sloucit")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .EditorComponent = chkSloucit
                .Header.Caption = ""
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = 25
                .LockedWidth = True
                .MinWidth = 25
                .MaxWidth = 25
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            End With
            With .Columns("Sklad")
                .CellActivation = Activation.NoEdit
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Color.Black
                .Header.Caption = "Sklad"
                .Width = (Me.Width - 30) / 3 * 2

            End With
            With .Columns("Pobocka")
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .EditorComponent = cboPobocka
                .Header.Caption = "Pobočka dodavatele"
                .ButtonDisplayStyle = ButtonDisplayStyle.Always
                .Width = (Me.Width - 30) / 3 * 1
            End With
        End With
    End Sub

    ''' <summary>
    ''' Replaces all links for this supplier: one DELETE, then one INSERT per checked row, reusing
    ''' the same command. A checked row with no branch chosen is stored with IDPobocka 0, because
    ''' Val of "" is 0, and it reloads as unchecked.
    ''' </summary>
    Private Sub frmSlucovaniSkladu_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "DELETE	" & _
                                "SYSTEM_Kontakty_Dodavatele_SpojeneSklady  " & _
                                "WHERE IDDodavatel = " & ID & "  "

            cmd.ExecuteNonQuery()

            Dim gridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each gridRow In grd.Rows
                Dim idSklad As Integer = Val(gridRow.Cells("ID").Value & "")
                Dim idPobocka As Integer = Val(gridRow.Cells("Pobocka").Value & "")

                ' Only rows whose Sloucit value reads as 1 are written; every other row is simply
                ' dropped by the earlier DELETE.
                If Val(gridRow.Cells("Sloucit").Value & "") = 1 Then
                    cmd.CommandText = "INSERT INTO SYSTEM_Kontakty_Dodavatele_SpojeneSklady (IDDodavatel, IDSklad, IDPobocka)  " & _
                                        "SELECT  " & ID & ", " & idSklad & ", " & idPobocka

                    cmd.ExecuteNonQuery()
                End If
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Each row's branch cell is editable with a white background only when Sloucit is 1; otherwise
    ''' it is read-only and grey.
    ''' </summary>
    Private Sub grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Sloucit").Value = 1 Then
            e.Row.Cells("Pobocka").Activation = Activation.AllowEdit
            e.Row.Cells("Pobocka").Appearance.BackColor = Color.White
        Else
            e.Row.Cells("Pobocka").Activation = Activation.NoEdit
            e.Row.Cells("Pobocka").Appearance.BackColor = Color.WhiteSmoke
        End If
    End Sub
End Class
