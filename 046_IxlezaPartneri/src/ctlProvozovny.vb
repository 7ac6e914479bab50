' A user control that lists the rows of std_AdresniKarta_Zaklad_Provozovny whose ID_Centraly
' matches a stored ID and lets the user add, edit, delete, export and reload them. The public
' Nacist(Integer) stores that ID, then the private Nacist builds the query, lets the caption
' sublist adjust it, and binds the result to Grd as a DataTable. Toolbar clicks and the sublist's
' search event reload through the same private Nacist, reusing the stored ID. Set_Tlacitka runs
' after each load and each selection change to keep Edit and Delete in step with the selection.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core
Imports Core.Enums
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Partneri
Imports Ixleza.Controls.TSaver
Imports Ixleza.Controls.UI

Public Class ctlProvozovny

    ''' <summary>
    ''' Stays -1 until Nacist(Integer) is called, so a reload or Add before then uses -1 as the
    ''' ID_Centraly filter.
    ''' </summary>
    Private iIDSidlo As Integer = -1
    Private Loaded As Boolean = False


#Region "Constructor"

    ''' <summary>
    ''' The translation calls pass the current method's name, which inside a constructor is ".ctor",
    ''' as the translation context.
    ''' </summary>
    Sub New()

        ' Výchozí volání pro návrháře.
        InitializeComponent()

        ' Přidání libovolných inicializací po volání InitializeComponent().
        IxlezaCaptionSublist1.AddSearchColumn(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "Nazev_Provozovny", "Název provozovny"), "Nazev_Provozovny")
        IxlezaCaptionSublist1.AddSearchColumn(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "Adresa_Ulice", "Adresa - ulice"), "Adresa_Ulice")
        IxlezaCaptionSublist1.AddSearchColumn(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "Adresa_Mesto", "Adresa - město"), "Adresa_Mesto")

        'Dont Show
        IxlezaCaptionSublist1.GridLayout.HiddenColumns = "Poznamka_1"
    End Sub

#End Region


#Region "Public"

    ''' <summary>
    ''' Entry point for callers: stores the ID first, because every later reload reads it from
    ''' iIDSidlo.
    ''' </summary>
    Public Sub Nacist(ByVal IDSidlo As Integer)
        iIDSidlo = IDSidlo
        Nacist()
    End Sub

#End Region


#Region "Private"

    ''' <summary>
    ''' DoEvents before and after each cursor change lets the cursor repaint before the query blocks
    ''' the UI thread and after it finishes.
    ''' </summary>
    Private Sub Nacist()

        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)

        Application.DoEvents()

        Dim sqlcmd As SqlClient.SqlCommand = Nothing
        Dim sqldtr As SqlClient.SqlDataReader = Nothing

        Try

            ' Both joins are LEFT JOINs, so a row with no contact record still appears; its
            ' Objednavky_Skupina becomes '' and its NazevDopravy is null. The integer ID is
            ' appended straight into the text.
            Dim qry As String = "SELECT  std_AdresniKarta_Zaklad_Provozovny.ID, " & _
                                "	    std_AdresniKarta_Zaklad_Provozovny.Poznamka_1, " & _
                                "	    std_AdresniKarta_Zaklad_Provozovny.Nazev_Provozovny, " & _
                                "	    std_AdresniKarta_Zaklad_Provozovny.Adresa_Ulice, " & _
                                "	    std_AdresniKarta_Zaklad_Provozovny.Adresa_Mesto, " & _
                                "	    std_AdresniKarta_Zaklad_Provozovny.Adresa_Stat, " & _
                                "       isnull(SYSTEM_Kontakty.Objednavky_Skupina,'') as Objednavky_Skupina, " & _
                                "       DOPRAVA_CIS_SkupinyDoprav.NazevDopravy " & _
                                " FROM   std_AdresniKarta_Zaklad_Provozovny with (nolock) " & _
                                "       LEFT JOIN " & _
                                "       SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=std_AdresniKarta_Zaklad_Provozovny.ID " & _
                                "       LEFT JOIN " & _
                                "       DOPRAVA_CIS_SkupinyDoprav with (nolock) ON SYSTEM_Kontakty.Doprava_Ostatni_Val = DOPRAVA_CIS_SkupinyDoprav.ID " & _
                                " WHERE  std_AdresniKarta_Zaklad_Provozovny.ID_Centraly=" & iIDSidlo
            ' The sublist may rewrite the query using the search columns registered in the
            ' constructor; ORDER BY is appended only afterwards so it stays at the end of the
            ' returned text.
            qry = IxlezaCaptionSublist1.SQL_GetTextQry(qry)
            qry &= "  ORDER BY Nazev_Provozovny"

            sqlcmd = New SqlClient.SqlCommand(qry, Database.Connection)
            sqldtr = sqlcmd.ExecuteReader
            Dim dt As New DataTable
            ' Load reads every row into the table here, before the Finally block closes the
            ' reader.
            dt.Load(sqldtr)
            Grd.DataSource = dt
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Set_Tlacitka sits in Finally so the button states are refreshed even when the query
            ' fails.
            If sqlcmd IsNot Nothing Then Database.Close(sqldtr, sqlcmd)
            Set_Tlacitka()
        End Try

        Application.DoEvents()

        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)

        Application.DoEvents()

    End Sub

#End Region

#Region "SetToolbarButtons"

    ''' <summary>
    ''' Runs when the grid builds its layout for new data. It applies default captions, bolding and
    ''' row preview, then loads the stored layout last.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeaderLines = 2
        ' Indexes 0 and 1 are ID and Poznamka_1 because of their order in the SELECT; reordering
        ' those columns would hide different ones.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("Nazev_Provozovny").Header.Caption = "Provozovna"
        e.Layout.Bands(0).Columns("Adresa_Ulice").Header.Caption = "Ulice"
        e.Layout.Bands(0).Columns("Adresa_Mesto").Header.Caption = "Město"
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.Caption = "Stát"
        e.Layout.Bands(0).Columns("Objednavky_Skupina").Header.Caption = "Skupina"
        e.Layout.Bands(0).Columns("NazevDopravy").Header.Caption = "Doprava"

        e.Layout.Bands(0).Columns("Nazev_Provozovny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        'Case 4000: Tooltip 
        e.Layout.Bands(0).AutoPreviewField = "Poznamka_1"
        ' Poznamka_1 is hidden as a column but shown as a preview of up to 4 lines under each row.
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 4
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "ASDAJKSDS34654-PROVOZOVNY-105dd51-A")
    End Sub

#End Region


#Region "Events"

    ''' <summary>
    ''' Dispatches on the tool key. Edit and Delete read the first selected row, which Set_Tlacitka
    ''' makes possible only when a row is selected.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key
                Case "Add"
                    ' Reloads only when Add_Provozovna returns a positive value.
                    If Partner.GetNew.Add_Provozovna(iIDSidlo) > 0 Then Nacist()

                Case "Edit"
                    ' Reloads only when Open returns True.
                    If Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then Nacist()

                Case "Delete"
                    If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                        ' Deletion uses Grd.SelectedID through Val. On success only the first
                        ' selected grid row is removed, with no prompt and no reload. The other
                        ' results just show a message and leave the grid unchanged.
                        Select Case Partner.Delete(CInt(Val(Grd.SelectedID)), False)
                            Case Partner.DeleteResponse.Deleted
                                Grd.Selected.Rows(0).Delete(False)
                            Case Partner.DeleteResponse.Error
                                MsgboxTranslated(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "_Error", "Při odstranění záznamu došlo k chybě."), MsgBoxStyle.Information, Nothing, "")
                            Case Partner.DeleteResponse.NoApproved
                                MsgboxTranslated(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "NoApproved", "Pro odstranění záznamu nemáte dostatečné prověření."), MsgBoxStyle.Information, Nothing, "")
                            Case Partner.DeleteResponse.NoRights
                                MsgboxTranslated(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "NoRights", "Pro odstranění záznamu nemáte potřebné oprávnění."), MsgBoxStyle.Information, Nothing, "")
                            Case Partner.DeleteResponse.Undeletable
                                MsgboxTranslated(TranslateObject(System.Reflection.MethodBase.GetCurrentMethod().Name, "Undeletable", "Záznam nelze odstranit protože se k němu vztahují vazby na dokumenty nebo karty zboží."), MsgBoxStyle.Information, Nothing, "")
                        End Select

                    End If

                Case "Export"
                    ' Exports the grid as it is currently bound and laid out.
                    Exporting.DataExporter.ExportGrid(Grd)

                Case "Aktualizovat"
                    Nacist()
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Same Open call as the toolbar Edit, but the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit

        Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' A search reloads the grid with the stored ID, and the sublist can apply the new search
    ''' through SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

#End Region


    ''' <summary>
    ''' Enables Edit and Delete only while at least one row is selected; Add, Export and
    ''' Aktualizovat are not touched here.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub


End Class
