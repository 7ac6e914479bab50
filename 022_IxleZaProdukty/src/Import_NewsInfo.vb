' Imports Core is a Windows Forms dialog that reads rows from a data source and, for each row
' whose group number and manufacturer number resolve to a product group, either clears that
' group's Novinka flag or sets it together with a date. The column list arrives through
' PopulateColumns and fills two combo boxes that tell the loop which column holds each value.
' Start locks the controls and runs the loop on the calling thread; SetProgress calls DoEvents
' after each row, which lets the Stop click set a flag that the loop checks before reading the
' next row. Each run is wrapped in an import session. Two further helpers find or create e-shop
' structure folders and link groups to them.
Imports Core

Public Class Import_NewsInfo
    Inherits Ixleza.Controls.IForm

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while the import loop runs. SetTlacitka reads it to enable or disable the controls, and
    ''' the Start handler reads it to refuse a second run.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and checked at the top of every row. It is reset wherever a run ends
    ''' so the next run starts clean.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New()

        ' Tento kód volá Návrh formuláře Windows Forms.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód po InitializeComponent().

        NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Loaded = True
        ' With Started still False, this hides the progress bar and label, and SetTlacitka leaves
        ' only Stop disabled.
        SetProgress()
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Each column name is added to both combos as both value and text. Setting SelectedIndex
    ''' inside the loop leaves both combos on the first column.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()

        Dim m As String

        For Each Col As Object In Cols

            m = Col
            cbo_CisloSkupiny.Items.Add(m, m)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(m, m)
            cbo_Vyrobce.SelectedIndex = 0

        Next

    End Sub

    ''' <summary>
    ''' The controls are locked before the loop starts, so during a run only Stop responds to
    ''' clicks.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    Private Sub StartTHR()
        ' -1 means no session has been created yet. The Catch block ends a session only when this
        ' holds a positive ID.
        Dim IDRelace As Integer = -1

        Try

            IDRelace = NETCore.Import.ImportSessions.CreateSession("Import doplňkových informací", "", CtlDataSource1.File)
            Dim Cislo_Skupiny As String = ""
            Dim Cislo_Vyrobce As String = ""
            Dim poradi As Integer = 0

            '//import CSV
            CtlDataSource1.Reopen()

            Do While CtlDataSource1.Data.Read

                ' The check runs after Read has already advanced, so the row read at that moment
                ' is not applied. Control then falls through to EndSession as in a normal finish.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit Do
                End If

                Dim Code As Integer = -1
                Dim ID_Skupina As Integer = -1
                Dim popis As Integer = -1
                Dim ID_Platby As Integer = -1
                Dim CisloSkupiny As Integer = -1

                ' The selected column is looked up by its display text. Appending "" turns a
                ' Nothing value into an empty string before Trim.
                Cislo_Skupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                Cislo_Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                Dim IDSkupina As Integer = NETCore.Produkty.Skupina.GetID(Cislo_Skupiny, Cislo_Vyrobce)

                ' A row that does not resolve to a positive group ID changes nothing but is still
                ' counted in the progress.
                If IDSkupina > 0 Then

                    ' Clearing the flag leaves the stored date untouched; setting it also writes
                    ' the date from the picker.
                    If OptVypnout.Checked Then
                        NETCore.Produkty.Skupina.Novinka(IDSkupina) = False
                    Else
                        NETCore.Produkty.Skupina.Novinka(IDSkupina) = True
                        NETCore.Produkty.Skupina.NovinkaDatum(IDSkupina) = CDate(Me.DTNovinkaDo.Value)
                    End If

                End If

                ' The counter is raised before it is shown. With 10 rows the text goes from "1 z
                ' 10" to "10 z 10", and the bar's value goes from 1 to 10.
                poradi += 1

                SetProgress(CtlDataSource1.DataRowsCount, poradi, "Probíhá import položky " & poradi & " z " & CtlDataSource1.DataRowsCount & "...")

            Loop
            CtlDataSource1.Close()


            NETCore.Import.ImportSessions.EndSession(IDRelace, "")

            Started = False
            Stopped = False

            SetProgress()

            'doplňující informace
            Application.DoEvents()
            ' The controls return to their idle state only after the final DoEvents.
            SetTlacitka()

        Catch ex As Exception
            ' This path ends the same way as the normal one: the source is closed, any session is
            ' ended, the flags are reset and the UI is restored.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            CtlDataSource1.Close()
            If IDRelace > 0 Then NETCore.Import.ImportSessions.EndSession(IDRelace, "")
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' One batch inserts a row only when no row matches Nazev LIKE the name (also within IDParent
    ''' when it is positive) and then selects the matching ID. The new ID is Max(ID)+1, so an empty
    ''' table yields 1. The function returns -1 when nothing is found, and 0 (the Integer default)
    ''' after an error, because the Catch block has no Return.
    ''' </summary>
    Private Function GetEshopStructure(ByVal Name As String, ByVal IDParent As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand

        Try
            cmd.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure WHERE Nazev Like @Nazev " & IIf(IDParent > 0, " AND ID_Parent=" & IDParent, "") & ") " & _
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
                              "                          '" & NETCore.Database.CorrectSQLString(Name, 250) & "', " & _
                              "                          GetDate (),  " & _
                              "                          '' , " & _
                              "                          1, " & _
                              "                          0 " & _
                              "END " & _
                              "SELECT ID FROM SKLAD_Produkty_EshopStructure where Nazev Like @Nazev " & IIf(IDParent > 0, " AND ID_Parent=" & IDParent, "") & " "
            cmd.Parameters.AddWithValue("@Nazev", Trim(Name))

            cmd.Connection = NETCore.Database.Connection
            ' Val("") is 0, so a missing row becomes -1 below.
            Dim ID As Integer = Val(cmd.ExecuteScalar & "")

            If ID = 0 Then
                ID = -1
            End If

            Return ID

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs on both the success and the error path.
            NETCore.Database.Close(cmd)
        End Try

    End Function

    ''' <summary>
    ''' The row is inserted only if the group–folder pair is missing, so repeated calls add nothing.
    ''' Errors are reported, not rethrown.
    ''' </summary>
    Private Sub SaveEshopStructureConnection(ByVal IDSkupina As Integer, ByVal IDSlozka As Integer)

        Dim cmd As New SqlClient.SqlCommand

        Try

            cmd.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & IDSkupina & " AND ID_Slozka=" & IDSlozka & ") " & _
                              "BEGIN   " & _
                              "INSERT INTO        SKLAD_Produkty_EshopStructure_Connection " & _
                              "                           (" & _
                              "                           ID_Skupina, " & _
                              "                           ID_Slozka " & _
                              "                           )   " & _
                              "SELECT             " & IDSkupina & ", " & _
                              "                          " & IDSlozka & " " & _
                              "END "

            cmd.Connection = NETCore.Database.Connection
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try

    End Sub

#Region "Tlačítka"


    Private Sub SetProgress()

        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False

    End Sub

    ''' <summary>
    ''' DoEvents here is what lets the Stop click and repaints be processed between rows.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)

        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()

    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' gbImportedData and the data source are disabled during a run, so the column choices cannot
    ''' change mid-import.
    ''' </summary>
    Private Sub SetTlacitka()

        If Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Cancel is disabled while a run is active, so the form cannot be closed from here during an
    ''' import.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub
#End Region

End Class
