''' <summary>
''' A form that applies export settings to product groups from an imported file. For each data row
''' it looks up a group by the values in two columns the user picks, then sets that group's
''' group-export and/or product-export flag from the checkboxes. The Start button runs the loop
''' synchronously on the UI thread. Progress updates call Application.DoEvents, so a Stop click can
''' set a flag that the loop polls once per row. The Started and Stopped fields are shared by the
''' button handlers, the loop and SetTlacitka, and each run is wrapped in an import session that is
''' always ended in Finally.
''' </summary>
Public Class Import_NastaveniExportu

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while a run is in progress; this blocks re-entry from the Start button, because
    ''' DoEvents lets clicks through during the loop.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and polled by the loop before each row; it is reset both when the
    ''' loop exits early and in Finally.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Add any initialization after the InitializeComponent() call.

        Loaded = True

        ' Hides the progress controls and, with Started still False, enables the idle-state
        ' buttons.
        SetProgress()
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Fills both column pickers with the same column names, each used as key and display text;
    ''' StartTHR later reads DisplayText to index the data row.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Dim Col As String

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        For Each Col In Cols
            cbo_CisloSkupiny.Items.Add(Col, Col)
            ' Each iteration reselects the first item, so both pickers default to the first
            ' column; with no columns, nothing is selected.
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0
        Next

    End Sub

    ''' <summary>
    ''' Started is set and the buttons are updated before the loop, so Start, Cancel and the inputs
    ''' are already disabled while DoEvents pumps clicks.
    ''' </summary>
    Private Sub Start()

        Started = True
        SetTlacitka()
        StartTHR()

    End Sub

    ''' <summary>
    ''' Returns the ID of the structure node whose name matches Name via LIKE, so % and _ in Name
    ''' act as wildcards. The match is limited to IDParent only when it is positive. If no match
    ''' exists, a node is inserted first with ID = max+1, level 0 and Expanded 1. A zero or empty
    ''' result gives -1, and an exception is reported and leaves the default 0.
    ''' </summary>
    Private Function GetEshopStructure(ByVal Name As String, ByVal IDParent As Integer) As Integer
        'kontrola pro skupinu
        Dim cmd2 As New SqlClient.SqlCommand

        Try

            cmd2.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure WHERE Nazev Like @Nazev " & IIf(IDParent > 0, " AND ID_Parent=" & IDParent, "") & ") " & _
                                "BEGIN   " & _
                                "INSERT INTO        SKLAD_Produkty_EshopStructure " & _
                                "                           (" & _
                                "                           ID, " & _
                                "                           ID_Level, " & _
                                "                           ID_Parent, " & _
                                "                           ID_Uzivatel, " & _
                                "                           Nazev, " & _
                                "                           Datum_Vytvoreno, " & _
                                "                           Popis, " & _
                                "                           Expanded, " & _
                                "                           Deleted " & _
                                "                           )   " & _
                                "SELECT             isnull((SELECT Max(ID) FROM SKLAD_Produkty_EshopStructure) ,0) +1 , " & _
                                "                          0 , " & _
                                "                          " & IDParent & ", " & _
                                "                          " & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                                "                          '" & Core.NETCore.Database.CorrectSQLString(Name, 250) & "', " & _
                                "                          GetDate (),  " & _
                                "                          '' , " & _
                                "                          1, " & _
                                "                          0 " & _
                                "END " & _
                            "SELECT ID FROM SKLAD_Produkty_EshopStructure where Nazev Like @Nazev " & IIf(IDParent > 0, " AND ID_Parent=" & IDParent, "") & " "
            cmd2.Parameters.AddWithValue("@Nazev", Trim(Name))
            cmd2.Connection = Core.NETCore.Database.Connection
            Dim IDSkupina As Integer
            ' Appending "" turns Nothing or DBNull into "", which Val reads as 0, so a missing row
            ' falls into the -1 branch.
            IDSkupina = CInt(Val(cmd2.ExecuteScalar & ""))

            If IDSkupina = 0 Then
                GetEshopStructure = -1
            Else
                GetEshopStructure = IDSkupina
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd2)
        End Try

    End Function

    ''' <summary>
    ''' Links group IDSkupina to folder IDSlozka; the IF NOT EXISTS guard means repeated calls add
    ''' no duplicate pair. Errors are reported, not thrown.
    ''' </summary>
    Private Sub SaveEshopStructureConnection(ByVal IDSkupina As Integer, ByVal IDSlozka As Integer)
        Dim cmd As New SqlClient.SqlCommand

        Try

            cmd.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & IDSkupina & " AND ID_Slozka=" & IDSlozka & ") " & _
                                "BEGIN   INSERT INTO        SKLAD_Produkty_EshopStructure_Connection " & _
                                "                           (" & _
                                "                           ID_Skupina, " & _
                                "                           ID_Slozka " & _
                                "                           )   " & _
                                "SELECT             " & IDSkupina & ", " & _
                                "                           " & IDSlozka & " " & _
                                "END "
            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    ''' <summary>
    ''' Per row it reads the two chosen columns and resolves the group ID; only positive IDs are
    ''' updated. Each flag is written only when its export checkbox is checked, with the value taken
    ''' from the matching ON checkbox. For example, chkExportSkupiny checked with chkSkupinyON
    ''' unchecked turns group export off, while product export stays untouched if chkExportProdukty
    ''' is unchecked.
    ''' </summary>
    Private Sub StartTHR()

        Dim i As Integer
        Dim CisloSkupiny As String
        Dim Vyrobce As String
        Dim ImportSessionID As Integer
        Dim SessionCreated As Boolean = False


        Try

            Dim IDSkupina As Integer

            ImportSessionID = Core.NETCore.Import.ImportSessions.CreateSession("Import doplňkových informací", "", CtlDataSource1.File)
            ' Lets Finally close the source and end the session only when a session exists.
            SessionCreated = True

            CisloSkupiny = ""
            Vyrobce = ""
            i = 0

            ' Reopening rewinds the source so reading starts at the first row.
            CtlDataSource1.Reopen()
            Do While CtlDataSource1.Data.Read

                ' The check runs before the row is processed, so the row current at the click is
                ' skipped; resetting Stopped keeps the next run from aborting at once.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit Do
                End If

                ' Appending "" turns DBNull into an empty string before Trim.
                CisloSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                IDSkupina = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, Vyrobce)

                If IDSkupina > 0 Then
                    If chkExportSkupiny.Checked = True Then
                        Core.NETCore.Produkty.Skupina.ExportInPricelist_Groups(IDSkupina) = chkSkupinyON.Checked
                    End If
                    If chkExportProdukty.Checked = True Then
                        Core.NETCore.Produkty.Skupina.ExportInPricelist_Products(IDSkupina) = chkProduktyON.Checked
                    End If
                End If

                ' The counter is reported before it is incremented, so the first row shows 0 of N.
                ' This call's DoEvents is where Stop clicks get handled.
                SetProgress(CtlDataSource1.DataRowsCount, i, "Probíhá import položky " & i & " z " & CtlDataSource1.DataRowsCount & "...")

                i = i + 1
            Loop

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The inner Try ensures that a failure while closing or ending the session still lets
            ' the flags and buttons reset below.
            Try
                If SessionCreated Then
                    CtlDataSource1.Close()

                    Core.NETCore.Import.ImportSessions.EndSession(ImportSessionID, "")
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()

            SetTlacitka()
        End Try

    End Sub

    Private Sub SetProgress()

        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False

    End Sub

    ''' <summary>
    ''' Max is the row count and Value is the zero-based row index, so Value stays within 0..Max-1
    ''' for every row.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Int32, ByVal Value As Integer, ByVal Text As String)

        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Ignores the click while a run is active.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        If Started = False Then
            Start()
        End If

    End Sub

    ''' <summary>
    ''' Only raises the flag; the loop acts on it before the next row.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click

        Stopped = True

    End Sub

    ''' <summary>
    ''' While running, only Stop is enabled; when idle, everything except Stop is enabled.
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
    ''' Cancel is disabled during a run, so this button cannot close the form mid-import.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
