' Shows employees, meaning users flagged as employees, in a grid with a search caption and toolbar
' buttons for adding, editing and exporting. Nacist builds one SQL query, lets the caption add its
' filter, and loads the rows into Grd. Add and Edit open the PCL editor and reload the list only
' when it returns a positive id. The grid selection decides whether the Edit tool is enabled, so
' Set_Tlacitka runs after every reload and every selection change.
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core.NETCore
Imports System.ComponentModel
Imports Core.NETCore.Forms
Imports Core

Namespace Zamestnanci
Public Class ctlZamestnanci

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.IxlezaCaption1.AddSearchColumn("Jméno a příjmení", "Jmeno")
        Me.IxlezaCaption1.AddSearchColumn("Funkce", "Funkce")
        Me.IxlezaCaption1.AddSearchColumn("Město", "ADR_Mesto")

    End Sub

    Public Sub Nacist()

        ' DoEvents runs before and after the cursor change so the wait cursor is painted before
        ' the blocking query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            Dim Qry As String

            ' Every join is LEFT OUTER, so an employee without an employment record still appears,
            ' and PracPomer then reads 'není aktivní pracovní poměr'. LTRIM strips only the
            ' leading space. With no titles, "Jan" and "Novák" give " Jan Novák " and then "Jan
            ' Novák " with its trailing space kept. Each contact subquery keeps one contact type
            ' and groups by OsobaID with MAX, so a person with several contacts of one type still
            ' yields a single row. For example, phones "600111222" and "777333444" show as
            ' "777333444". In SQL Server, 'Email: ' + NULL is NULL, so a person with no email gets
            ' an empty cell rather than the bare prefix. Stav is 'Aktivní' when there is no work
            ' state, 'Aktivní (state name)' when the state id is positive, and otherwise
            ' 'Archivovaný'.
            Qry = "SELECT " & _
                 "           UZIVATELE.ID, " & _
                 "           '' as Image , " & _
                 "           LTRIM(ISNULL(UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(UZIVATELE.Jmeno, '') + N' ' + ISNULL(UZIVATELE.Prijmeni, '') + N' ' + ISNULL(UZIVATELE.Titul_Za, '')) AS Jmeno, " & _
                 "           Funkce.Val_1 AS Funkce , " & _
                 "           CASE WHEN isnull(PERSONALISTIKA_PracovniPomer.ID,-1)>-1 THEN CASE WHEN Druh=0 THEN 'Na dobu neurčitou' WHEN Druh=1 THEN 'Na dobu určitou' ELSE 'Jiná forma spolupráce : ' + isnull(PracovniPomery.Val_1,'') END ELSE 'není aktivní pracovní poměr' END AS PracPomer, " & _
                 "           PERSONALISTIKA_PracovniPomer.DelkaUvazku as Uvazek , " & _
                 "           UZIVATELE.Trvb_Ulice as ADR_Ulice, " & _
                 "           UZIVATELE.Trvb_Misto as ADR_Mesto, " & _
                 "           Telefony.ObsahKontaktu as Telefon , " & _
                 "           TelefonyDoZamestnani.ObsahKontaktu as TelefonDoZamestnani , " & _
                 "           Mobily.ObsahKontaktu as Mobil , " & _
                 "           MobilyOsobni.ObsahKontaktu as MobilOsobni , " & _
                 "           'Email: ' + Emaily.ObsahKontaktu as Email , " & _
                 "           CASE WHEN UZIVATELE.Je_Uzivatel=1 AND UZIVATELE.Je_Uzivatel_Aktivni=1 THEN 'ANO' WHEN UZIVATELE.Je_Uzivatel=1 AND UZIVATELE.Je_Uzivatel_Aktivni=0 THEN 'ANO - neaktivní' ELSE 'NE' END as Uzivatel , " & _
                 "           CASE WHEN Je_Zamestnanec_Aktivni = 1 AND isnull(PERSONALISTIKA_PracovniPomer.ID_PracovniStav,-1) = -1 THEN 'Aktivní' WHEN  Je_Zamestnanec_Aktivni = 1 AND isnull(PERSONALISTIKA_PracovniPomer.ID_PracovniStav,-1) > 0 THEN 'Aktivní (' + PracStavy.Val_1 + ')' ELSE 'Archivovaný' END as Stav " & _
                 " FROM       UZIVATELE " & _
                 "           LEFT OUTER JOIN " & _
                 "           PERSONALISTIKA_PracovniPomer ON UZIVATELE.PracovniPomer_ID = PERSONALISTIKA_PracovniPomer.ID " & _
                 "           LEFT OUTER JOIN " & _
                 "           a_Ciselnik PracovniPomery " & _
                 "           ON PracovniPomery.ID = PERSONALISTIKA_PracovniPomer.Forma " & _
                 "           LEFT OUTER JOIN " & _
                 "           a_Ciselnik Funkce " & _
                 "           ON Funkce.ID = PERSONALISTIKA_PracovniPomer.Funkce " & _
                 "           LEFT OUTER JOIN " & _
                 "           a_Ciselnik PracStavy " & _
                 "           ON PracStavy.ID = PERSONALISTIKA_PracovniPomer.ID_PracovniStav " & _
                 "           LEFT OUTER JOIN " & _
                 "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=421) DTBL GROUP BY OsobaID) Telefony " & _
                 "           ON UZIVATELE.ID=Telefony.OsobaID " & _
                 "           LEFT OUTER JOIN " & _
                 "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=162180) DTBL GROUP BY OsobaID) TelefonyDoZamestnani " & _
                 "           ON UZIVATELE.ID=TelefonyDoZamestnani.OsobaID " & _
                 "           LEFT OUTER JOIN " & _
                 "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=423) DTBL GROUP BY OsobaID) Mobily " & _
                 "           ON UZIVATELE.ID=Mobily.OsobaID " & _
                 "           LEFT OUTER JOIN " & _
                 "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=162852) DTBL GROUP BY OsobaID) MobilyOsobni " & _
                 "           ON UZIVATELE.ID=MobilyOsobni.OsobaID " & _
                 "           LEFT OUTER JOIN " & _
                 "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=424) DTBL GROUP BY OsobaID) Emaily " & _
                 "           ON UZIVATELE.ID=Emaily.OsobaID " & _
                 "WHERE      Je_Zamestnanec = 1 "

            ' The query is passed to the caption while it still ends in the WHERE clause, so the
            ' caption's search text can be applied to it.
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)

            ' ORDER BY is appended only after the caption has processed the query, so it stays the
            ' last clause. It sorts on the Jmeno alias, i.e. the composed full name.
            Qry = Qry & "ORDER BY Jmeno "

            Me.Grd.LoadData(Qry, True)

        Catch ex As Exception
            ' Errors are reported here rather than rethrown, so the Finally block and the cursor
            ' reset below still run.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' A reload can replace the rows and the selection, so the Edit tool state is
            ' recomputed whether or not loading failed.
            Set_Tlacitka()
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' ResizeAllColumns fits the visible columns to the grid width. The hidden contact and
        ' address columns below take no space.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Two header lines leave room for the captions built with CrLf further down.
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Column 0 is UZIVATELE.ID, the first item selected. It stays in the data because Edit
        ' reads it, but it is not shown.
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Bands(0).Columns("Image").Hidden = True
        e.Layout.Bands(0).Columns("ADR_Ulice").Hidden = True
        e.Layout.Bands(0).Columns("ADR_Mesto").Hidden = True
        e.Layout.Bands(0).Columns("Telefon").Hidden = True
        e.Layout.Bands(0).Columns("TelefonDoZamestnani").Hidden = True
        e.Layout.Bands(0).Columns("Mobil").Hidden = True
        e.Layout.Bands(0).Columns("MobilOsobni").Hidden = True
        e.Layout.Bands(0).Columns("email").Hidden = True

        e.Layout.Bands(0).Columns("Image").Header.Caption = ""

        e.Layout.Bands(0).Columns("Jmeno").Header.Caption = "Jméno a příjmení"
        e.Layout.Bands(0).Columns("Funkce").Header.Caption = "Funkce"
        e.Layout.Bands(0).Columns("Uvazek").Header.Caption = "Délka úvazku"
        e.Layout.Bands(0).Columns("PracPomer").Header.Caption = "Pracovní poměr"
        e.Layout.Bands(0).Columns("ADR_Ulice").Header.Caption = "Ulice"
        e.Layout.Bands(0).Columns("ADR_Mesto").Header.Caption = "Město"
        e.Layout.Bands(0).Columns("Telefon").Header.Caption = "Telefon"
        ' The CrLf splits the caption over the two header lines set above.
        e.Layout.Bands(0).Columns("TelefonDoZamestnani").Header.Caption = "Telefon" & ControlChars.CrLf & "do zaměstnání"
        e.Layout.Bands(0).Columns("Mobil").Header.Caption = "Mobil"
        e.Layout.Bands(0).Columns("MobilOsobni").Header.Caption = "Mobil" & ControlChars.CrLf & "osobní"
        e.Layout.Bands(0).Columns("email").Header.Caption = "Email"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Je uživatel"
        e.Layout.Bands(0).Columns("Stav").Header.Caption = "Stav"

        e.Layout.Bands(0).Columns("Image").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Jmeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Funkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Uvazek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("PracPomer").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ADR_Ulice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ADR_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Telefon").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Mobil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("email").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Jmeno").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Jmeno").CellAppearance.FontData.Name = "Arial"

        ' The saved layout is loaded after all the defaults above, so any settings it applies are
        ' laid over them.
        Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "SEZNAM_ZAMESTNANCU_AKT_6455645dsf6_545-545dd6")

    End Sub

    ''' <summary>
    ''' Enables Edit only when exactly one row is selected and that row is a data row. Group-by or
    ''' other non-data rows, no selection and multiple selections all disable it. Edit relies on
    ''' this because it reads Selected.Rows(0).
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 1 Then

            If Grd.Selected.Rows(0).IsDataRow Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            End If

        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' PCL.Add returns the new record's id. A result of zero or less is treated as nothing saved,
    ''' and the list is left unchanged.
    ''' </summary>
    Sub Add()

        Try

            Dim f As PCL = New PCL()


            Dim id As Integer = f.Add()
            If id > 0 Then
                Nacist()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Sub Edit()

        Try

            Dim f As New Personalistika.Zamestnanci.PCL
            ' The ID cell comes from the first selected row. The grid is reloaded only on a
            ' positive result, so a zero or negative return leaves the current rows and selection
            ' as they are.
            Dim id As Integer = f.Edit(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

            If id > 0 Then
                Nacist()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' The tool Key picks the action. Any exception raised by these actions that reaches this
    ''' handler is shown to the user as a translated message box.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key

                Case "Edit"
                    Edit()
                Case "Add"
                    Add()
                Case "Delete"
                Case "Export"
                    ' Exports the grid in its current state, so rows excluded by the active search
                    ' are not part of the export.
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            End Select
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try


    End Sub

    ''' <summary>
    ''' A search in the caption simply re-runs the full query, with the caption supplying the new
    ''' filter inside Nacist.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Double-click style editing from the grid goes through the same Edit path as the toolbar
    ''' button.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    ''' <summary>
    ''' Keeps the Edit tool in step with the selection whenever it changes.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

End Class
End Namespace
