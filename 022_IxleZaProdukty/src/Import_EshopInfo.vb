' Imports supplementary e-shop data for product groups from the file chosen in CtlDataSource1.
' When the source reports its columns, every mapping combo box is filled with the column names,
' and most optional fields get a leading -1 entry that means "skip". The Start button runs
' StartTHR directly on the UI thread. StartTHR opens an import session and reads the file row by
' row. For each row it finds the group by group number and manufacturer, writes the mapped fields,
' builds a chain of up to eight e-shop category levels and links the group to each level. Progress
' updates pump messages so the Stop button can set a flag that the loop checks at each row, and
' the Started flag drives which controls are enabled.
Imports System.Data.SqlClient
Imports System.IO
Imports Core.NETCore
Imports Core.NETCore.Database


Public Class Import_EshopInfo
    Inherits Ixleza.Controls.IForm

    Dim Loaded As Boolean = False
    ''' <summary>
    ''' True while an import is running. Because SetProgress calls DoEvents, clicks still arrive
    ''' during the loop, so BtnStart checks this flag to avoid starting a second import, and
    ''' SetTlacitka reads it to lock the form.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Stop request set by btnStop and checked once per row in StartTHR. It is reset to False on
    ''' every exit path so the next run starts clean.
    ''' </summary>
    Dim Stopped As Boolean = False

    ''' <summary>
    ''' Started is still False here, so the form opens idle: the progress bar and label are hidden,
    ''' Start and Cancel are enabled and Stop is disabled.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The lists are cleared first so reloading a file does not append duplicate column names.
    ''' cbo_CisloSkupiny and cbo_Vyrobce get no placeholder because StartTHR always reads them as
    ''' the key for the group lookup. Their default is therefore the first column, while the
    ''' optional combos default to skip.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboOECislo.Items.Clear()
        cboMinimalniOdber.Items.Clear()
        cboPopisEshop.Items.Clear()
        cboZarazeniEshop1.Items.Clear()
        cboZarazeniEshop2.Items.Clear()
        cboZarazeniEshop3.Items.Clear()
        cboZarazeniEshop4.Items.Clear()
        cboZarazeniEshop5.Items.Clear()
        cboZarazeniEshop6.Items.Clear()
        cboZarazeniEshop7.Items.Clear()
        cboZarazeniEshop8.Items.Clear()
        cboSazbaDPH.Items.Clear()

        ' The -1 placeholder is added before any column, so it sits at index 0. StartTHR compares
        ' DataValue with "-1" to leave that field untouched.
        cboOECislo.Items.Add(-1, "<neimportovat>")
        cboMinimalniOdber.Items.Add(-1, "<neimportovat>")
        cboPopisEshop.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop1.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop2.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop3.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop4.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop5.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop6.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop7.Items.Add(-1, "<neimportovat>")
        cboZarazeniEshop8.Items.Add(-1, "<neimportovat>")
        cboSazbaDPH.Items.Add(-1, "<neimportovat>")

        ' Setting SelectedIndex to 0 on every pass has the same result as setting it once after
        ' the loop. Each combo ends on its first item: the placeholder for optional fields and the
        ' first column for the two key fields.
        For Each s As String In Cols
            cbo_CisloSkupiny.Items.Add(s, s)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(s, s)
            cbo_Vyrobce.SelectedIndex = 0
            cboOECislo.Items.Add(s, s)
            cboOECislo.SelectedIndex = 0
            cboMinimalniOdber.Items.Add(s, s)
            cboMinimalniOdber.SelectedIndex = 0
            cboPopisEshop.Items.Add(s, s)
            cboPopisEshop.SelectedIndex = 0

            cboZarazeniEshop1.Items.Add(s, s)
            cboZarazeniEshop1.SelectedIndex = 0
            cboZarazeniEshop2.Items.Add(s, s)
            cboZarazeniEshop2.SelectedIndex = 0
            cboZarazeniEshop3.Items.Add(s, s)
            cboZarazeniEshop3.SelectedIndex = 0
            cboZarazeniEshop4.Items.Add(s, s)
            cboZarazeniEshop4.SelectedIndex = 0
            cboZarazeniEshop5.Items.Add(s, s)
            cboZarazeniEshop5.SelectedIndex = 0
            cboZarazeniEshop6.Items.Add(s, s)
            cboZarazeniEshop6.SelectedIndex = 0
            cboZarazeniEshop7.Items.Add(s, s)
            cboZarazeniEshop7.SelectedIndex = 0
            cboZarazeniEshop8.Items.Add(s, s)
            cboZarazeniEshop8.SelectedIndex = 0

            cboSazbaDPH.Items.Add(s, s)
            cboSazbaDPH.SelectedIndex = 0

        Next

    End Sub

    ''' <summary>
    ''' Started is set and the controls are locked before the import begins, so Start cannot be
    ''' clicked again during the DoEvents calls inside the loop.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    Private Sub StartTHR()
        Dim IDImport As Integer
        Try
            ' The session ID is kept outside the loop because EndSession needs it on both the
            ' normal path and the error path.
            IDImport = Core.NETCore.Import.ImportSessions.CreateSession("Import doplňkových informací", "", CtlDataSource1.File)

            Dim cisloSkupinyItemValue As String = ""
            Dim vyrobceItemValue As String = ""
            Dim OeCisloItemValue As String = ""
            ' These holders live outside the loop, so a value can carry over from an earlier row.
            ' Each one is reassigned before use whenever its column is mapped.
            Dim minimalniOdberItemValue As Double = 1
            Dim popisEshopItemValue As String = ""
            Dim zarazeniEshop1ItemValue As String = ""
            Dim zarazeniEshop2ItemValue As String = ""
            Dim zarazeniEshop3ItemValue As String = ""
            Dim zarazeniEshop4ItemValue As String = ""
            Dim zarazeniEshop5ItemValue As String = ""
            Dim ceSystemItemValue As Double = 0.0
            Dim poc As Integer = 0

            ' The source is reopened before the read loop and closed after it; the Catch block
            ' closes it as well.
            CtlDataSource1.Reopen()

            While CtlDataSource1.Data.Read()
                ' The flag is checked before a row is processed, so a Stop click during one row
                ' takes effect only at the next row. Rows already written keep their changes.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If
                ' Each level ID is reset to -1 for every row, and -1 is the parent passed for
                ' level 1. An unmapped or blank level therefore hands -1 to the next level. For
                ' example, if level 2 is blank, level 3 is looked up at the top level rather than
                ' under level 1.
                Dim IDEshop1 As Integer = -1
                Dim IDEshop2 As Integer = -1
                Dim IDEshop3 As Integer = -1
                Dim IDEshop4 As Integer = -1
                Dim IDEshop5 As Integer = -1
                Dim IDEshop6 As Integer = -1
                Dim IDEshop7 As Integer = -1
                Dim IDEshop8 As Integer = -1

                ' Columns are read by the DisplayText of the selected item, which is the column
                ' name. Concatenating "" turns a DBNull cell into an empty string before Trim.
                cisloSkupinyItemValue = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                vyrobceItemValue = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                ' Only a positive ID counts as a match. Rows whose group is not found write
                ' nothing but still advance the progress counter.
                Dim ID As Integer = Core.NETCore.Produkty.Skupina.GetID(cisloSkupinyItemValue, vyrobceItemValue)

                If ID > 0 Then

                    If cboOECislo.SelectedItem.DataValue <> "-1" Then
                        OeCisloItemValue = Trim(CtlDataSource1.Data(cboOECislo.SelectedItem.DisplayText) & "")
                        Core.NETCore.Produkty.Skupina.OENumber(ID) = OeCisloItemValue
                    End If

                    If cboMinimalniOdber.SelectedItem.DataValue <> "-1" Then
                        minimalniOdberItemValue = cSysnum((CtlDataSource1.Data(cboMinimalniOdber.SelectedItem.DisplayText) & "").ToString())
                        ' A parsed minimum of zero or less is stored as 1. For example, a cell of
                        ' "0" or "-5" saves 1.
                        If minimalniOdberItemValue <= 0 Then
                            minimalniOdberItemValue = 1
                        End If
                        Core.NETCore.Produkty.Skupina.MinimumOrderSize(ID) = minimalniOdberItemValue
                    End If

                    If cboPopisEshop.SelectedItem.DataValue <> "-1" Then
                        popisEshopItemValue = Trim((CtlDataSource1.Data(cboPopisEshop.SelectedItem.DisplayText) & ""))
                        Core.NETCore.Produkty.Skupina.EshopDescription(ID) = popisEshopItemValue
                    End If

                    ' The group is linked to every level on its path, not only to the deepest one.
                    ' With levels "A" and "B", A is found or created under parent -1 (say with ID
                    ' 12), B is found or created under parent 12, and both 12 and B's ID are
                    ' linked to the group.
                    If cboZarazeniEshop1.SelectedItem.DataValue <> "-1" Then
                        zarazeniEshop1ItemValue = Trim((CtlDataSource1.Data(cboZarazeniEshop1.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop1ItemValue.Length > 0 Then
                            IDEshop1 = GetEshopStructure(zarazeniEshop1ItemValue, -1)
                            If IDEshop1 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop1)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop2.SelectedItem.DataValue <> "-1" Then
                        zarazeniEshop2ItemValue = Trim((CtlDataSource1.Data(cboZarazeniEshop2.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop2ItemValue.Length > 0 Then
                            IDEshop2 = GetEshopStructure(zarazeniEshop2ItemValue, IDEshop1)
                            If IDEshop2 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop2)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop3.SelectedItem.DataValue <> "-1" Then
                        zarazeniEshop3ItemValue = Trim((CtlDataSource1.Data(cboZarazeniEshop3.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop3ItemValue.Length > 0 Then
                            IDEshop3 = GetEshopStructure(zarazeniEshop3ItemValue, IDEshop2)
                            If IDEshop3 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop3)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop4.SelectedItem.DataValue <> "-1" Then
                        zarazeniEshop4ItemValue = Trim((CtlDataSource1.Data(cboZarazeniEshop4.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop4ItemValue.Length > 0 Then
                            IDEshop4 = GetEshopStructure(zarazeniEshop4ItemValue, IDEshop3)
                            If IDEshop4 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop4)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop5.SelectedItem.DataValue <> "-1" Then
                        zarazeniEshop5ItemValue = Trim((CtlDataSource1.Data(cboZarazeniEshop5.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop5ItemValue.Length > 0 Then
                            IDEshop5 = GetEshopStructure(zarazeniEshop5ItemValue, IDEshop4)
                            If IDEshop5 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop5)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop6.SelectedItem.DataValue <> "-1" Then
                        Dim zarazeniEshop6ItemValue As String = Trim((CtlDataSource1.Data(cboZarazeniEshop6.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop6ItemValue.Length > 0 Then
                            IDEshop6 = GetEshopStructure(zarazeniEshop6ItemValue, IDEshop5)
                            If IDEshop6 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop6)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop7.SelectedItem.DataValue <> "-1" Then
                        Dim zarazeniEshop7ItemValue As String = Trim((CtlDataSource1.Data(cboZarazeniEshop7.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop7ItemValue.Length > 0 Then
                            IDEshop7 = GetEshopStructure(zarazeniEshop7ItemValue, IDEshop6)
                            If IDEshop7 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop7)
                            End If
                        End If
                    End If

                    If cboZarazeniEshop8.SelectedItem.DataValue <> "-1" Then
                        Dim zarazeniEshop8ItemValue As String = Trim((CtlDataSource1.Data(cboZarazeniEshop8.SelectedItem.DisplayText) & ""))
                        If zarazeniEshop8ItemValue.Length > 0 Then
                            IDEshop8 = GetEshopStructure(zarazeniEshop8ItemValue, IDEshop7)
                            If IDEshop8 > 0 Then
                                SaveEshopStructureConnection(ID, IDEshop8)
                            End If
                        End If
                    End If

                    'DPH
                    If cboSazbaDPH.SelectedItem.DataValue <> "-1" Then
                        ' The parsed rate is looked up to find its VAT record ID. The rate is
                        ' assigned to the group only when a record with ID above 0 exists, so a
                        ' rate with no matching record is skipped without error.
                        ceSystemItemValue = cSysnum((CtlDataSource1.Data(cboSazbaDPH.SelectedItem.DisplayText) & "").ToString())
                        Dim IDSazba As Integer = Core.NETCore.Accounting.VAT.UI.GetDPHIDByValue(ceSystemItemValue)

                        Dim DPHSazba As New Core.NETCore.Accounting.VAT.SazbaDPH
                        DPHSazba.IDSazba = IDSazba
                        DPHSazba.Sazba = ceSystemItemValue
                        If IDSazba > 0 Then
                            Core.NETCore.Produkty.Skupina.DPHSazba(ID, -1) = DPHSazba
                        End If
                    End If

                End If

                ' The counter is shown before it is incremented, so the first row reads as item 0
                ' of N. This call also pumps messages, which is what lets a Stop click get
                ' through.
                Me.SetProgress(CtlDataSource1.DataRowsCount, poc, String.Format("Probíhá import položky {0} z {1}...", poc, CtlDataSource1.DataRowsCount))

                poc += 1

            End While
            CtlDataSource1.Close()

mExit:
            ' Normal exit: the session is ended, the flags are cleared and the progress display is
            ' hidden. Messages are then pumped before the buttons return to their idle state.
            Core.NETCore.Import.ImportSessions.EndSession(IDImport, "")
            Started = False
            Stopped = False
            SetProgress()
            Windows.Forms.Application.DoEvents()
            SetTlacitka()
        Catch ex As Exception
            ' The cleanup runs inside its own Try so that a failure while closing the source or
            ' ending the session is reported too and does not escape. The flags and controls are
            ' then reset exactly as on normal exit.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Try
                CtlDataSource1.Close()
                Core.NETCore.Import.ImportSessions.EndSession(IDImport, "")
            Catch ex2 As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex2, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try
    End Sub

    'Metoda pro vyhledání a případné vložení nového řádku v tabulce SKLAD_Produkty_EshopStructure
    Private Function GetEshopStructure(ByVal Name As String, ByVal IDParent As Integer) As Integer
        ' One batch does the find-or-create: it inserts a row only when none with this name exists
        ' under the given parent, then selects the ID of the matching row. A new ID is the current
        ' maximum plus 1, or 1 when the table is empty. New rows get ID_Level 0, Expanded 1 and
        ' Deleted 0.
        Dim sqlComm As New SqlCommand
        Try
            sqlComm.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure WHERE Nazev = @Nazev AND ID_Parent=" & IDParent & ") BEGIN " & _
                                    "  INSERT INTO " & _
                                   "       SKLAD_Produkty_EshopStructure " & _
                                   "                           ( " & _
                                   "                          ID, " & _
                                   "                           ID_Level, " & _
                                   "                           ID_Parent, " & _
                                   "                           ID_Uzivatel, " & _
                                   "                           Nazev, " & _
                                   "                           Datum_Vytvoreno, " & _
                                   "                           Popis, " & _
                                   "                           Expanded, " & _
                                   "                           Deleted  " & _
                                   "                           )   " & _
                                   "    SELECT            " & _
                                   "                          isnull((SELECT Max(ID) FROM SKLAD_Produkty_EshopStructure) ,0) +1 , " & _
                                   "                          0 , " & _
                                   "                          " & IDParent & ", " & _
                                   "                          " & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                                   "                          '" & CorrectSQLString(Name, 250) & "', " & _
                                   "                          GetDate () , " & _
                                   "                           '' , " & _
                                   "                          1, " & _
                                   "                          0" & _
                                   "                          END " & _
                                   "SELECT ID FROM SKLAD_Produkty_EshopStructure where Nazev = @Nazev" & _
                                   "  AND ID_Parent=" & IDParent & _
                                   " "
            ' The lookup matches the trimmed name through the @Nazev parameter, while the inserted
            ' value is built by CorrectSQLString into a literal.
            sqlComm.Parameters.AddWithValue("@Nazev", Trim(Name))
            sqlComm.Connection = Connection
            ' If ExecuteScalar returns no row, the concatenation gives an empty string and Val
            ' gives 0, which is reported as -1. If an exception is caught, the function ends with
            ' the default 0. Callers only act on values above 0, so both cases mean no category.
            Dim ID As Integer = Val(sqlComm.ExecuteScalar() & "")
            If ID = 0 Then
                Return -1
            Else
                Return ID
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The command is passed to Database.Close in Finally, so this happens on both success
            ' and failure.
            Database.Close(sqlComm)
        End Try
    End Function

    'Metoda slouží k uložení vazby mezi produktem a e-shopovou strukturou v tabulce SKLAD_Produkty_EshopStructure_Connection
    Private Sub SaveEshopStructureConnection(ByVal IDSkupina As Integer, ByVal IDSlozka As Integer)
        Dim sqlComm As New SqlCommand
        Try
            ' The insert runs only when the pair is missing, so re-importing the same file does
            ' not add duplicate links. Both IDs are integers, so concatenating them yields plain
            ' numeric literals.
            sqlComm.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & IDSkupina & " AND ID_Slozka=" & IDSlozka & ") BEGIN " & _
                                    "    INSERT INTO " & _
                                    "          SKLAD_Produkty_EshopStructure_Connection " & _
                                    "                              ( " & _
                                    "                             ID_Skupina, " & _
                                    "                              ID_Slozka " & _
                                    "                              )   " & _
                                    "       SELECT            " & _
                                    "                             " & IDSkupina & ", " & _
                                    "                             " & IDSlozka & " " & _
                                    "                             END "
            sqlComm.Connection = Database.Connection
            sqlComm.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(sqlComm)
        End Try
    End Sub

    ''' <summary>
    ''' This idle overload hides the progress bar and label. It is used at startup and after an
    ''' import ends or fails.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is set before Value, so the new value is checked against the current row count.
    ''' DoEvents repaints the form and processes pending clicks, such as Stop.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The Started check makes a second click ignored while an import runs, even though DoEvents
    ''' keeps delivering clicks.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStart.Click
        If Not Started Then Start()
    End Sub

    ''' <summary>
    ''' Only the flag is set here. StartTHR notices it at its next row, then ends the session and
    ''' restores the form.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' While running, the file selector, the mapping group, Start and Cancel are all disabled, so
    ''' the mappings and source cannot change mid-import. Only Stop stays enabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Cancel is disabled while an import runs, so the form can only be closed this way when it is
    ''' idle.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
