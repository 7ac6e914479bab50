' Imports supplier manufacturer/batch rules from a tabular data source for the supplier passed to
' the constructor. When the data source reports its columns, the user maps them to rule fields in
' seven comboboxes. Clicking Start then runs the import synchronously inside the click handler:
' each row is staged through IOS_Pravidla into a differential database, rules are created from it
' for the supplier, and the database is cleared. The Started and Stopped flags are shared by the
' buttons and the row loop, and the DoEvents calls let a Stop click be handled while the loop
' runs.
Imports Infragistics.Win
Public Class FIPravidloVyrobceDavka
    ''' <summary>
    ''' ID dodavatele
    ''' </summary>
    Dim iIDSupplier As Integer = -1
    ''' <summary>
    ''' Příznak je načten
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Příznak znamená, že probíhá import
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Příznak zastavení importu
    ''' </summary>
    Dim Stopped As Boolean = False
    Public Sub New(ByVal IDSupplier As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSupplier = IDSupplier
        ' The label shows the supplier ID and the partner name, for example "12 - name".
        lblDodavatel.Text = iIDSupplier & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDSupplier)

        'Nastavení progressu
        SetProgress()
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Every column name goes into all seven lists, and SelectedIndex is reset after each add, so
    ''' each list starts on the first column. With no columns the lists stay empty.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        ' Naplnění comboboxů názvy sloupců
        Me.cboTypPravidla.Items.Clear()
        Me.cboPrefix.Items.Clear()
        Me.cboVyrobce.Items.Clear()
        Me.cboObjednaciKod.Items.Clear()
        Me.cboOdrezatPred.Items.Clear()
        Me.cboOdrezatZa.Items.Clear()
        Me.cboIDVyrobce.Items.Clear()
        Dim s As String
        For Each s In Cols
            Me.cboTypPravidla.Items.Add(s, s)
            Me.cboTypPravidla.SelectedIndex = 0

            Me.cboPrefix.Items.Add(s, s)
            Me.cboPrefix.SelectedIndex = 0

            Me.cboVyrobce.Items.Add(s, s)
            Me.cboVyrobce.SelectedIndex = 0

            Me.cboObjednaciKod.Items.Add(s, s)
            Me.cboObjednaciKod.SelectedIndex = 0

            Me.cboOdrezatPred.Items.Add(s, s)
            Me.cboOdrezatPred.SelectedIndex = 0

            Me.cboOdrezatZa.Items.Add(s, s)
            Me.cboOdrezatZa.SelectedIndex = 0

            Me.cboIDVyrobce.Items.Add(s, s)
            Me.cboIDVyrobce.SelectedIndex = 0
        Next
    End Sub

#Region " Start "
    ''' <summary>
    ''' Spustí import
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub
    ''' <summary>
    ''' TRH pro načítání dat
    ''' </summary>
    Private Sub StartTHR()
        Try
            Dim ti As New Core.NETCore.Import.IOS_Pravidla(100)

            Dim sTypPravidla As String = ""
            Dim sPrefix As String = ""
            Dim sVyrobce As String = ""
            Dim sObjednaciKod As String = ""
            Dim iOdrezatPred As String = ""
            Dim iOdrezatZa As String = ""
            Dim iIDVyrobce As Integer = -1

            ' Counts processed rows for the progress bar; because it starts at 0, the first
            ' message reads "0 z N".
            Dim i As Integer = 0
            ' Spustím načítání dat z XLS
            Do While CtlDataSource1.Data.Read
                ' Stop is checked only once per row, before any fields are read. The GoTo skips
                ' CommitAndClear and rule creation, so rows staged so far are not committed here,
                ' but Finally still runs.
                If Stopped Then
                    Stopped = False
                    Started = False
                    GoTo Exit_
                End If
                ' Each field is read by the column name chosen in its combobox. The & "" turns a
                ' DBNull value into an empty string before Trim.
                sTypPravidla = Trim(CtlDataSource1.Data(Me.cboTypPravidla.SelectedItem.DisplayText) & "")
                sPrefix = Trim(CtlDataSource1.Data(Me.cboPrefix.SelectedItem.DisplayText) & "")
                sVyrobce = Trim(CtlDataSource1.Data(Me.cboVyrobce.SelectedItem.DisplayText) & "")
                sObjednaciKod = Trim(CtlDataSource1.Data(Me.cboObjednaciKod.SelectedItem.DisplayText) & "")
                iOdrezatPred = Trim(CtlDataSource1.Data(Me.cboOdrezatPred.SelectedItem.DisplayText) & "")
                iOdrezatZa = Trim(CtlDataSource1.Data(Me.cboOdrezatZa.SelectedItem.DisplayText) & "")
                ' Val parses only the leading number, so "12abc" gives 12 and an empty cell gives
                ' 0 rather than -1.
                iIDVyrobce = CInt(Val(CtlDataSource1.Data(Me.cboIDVyrobce.SelectedItem.DisplayText) & ""))

                ' The two cut values stay as text until here and are converted the same way, so "
                ' 3 " becomes 3.
                ti.AddRow(False, sObjednaciKod, Me.iIDSupplier, sVyrobce, sPrefix, sTypPravidla, CInt(Val(iOdrezatPred)), CInt(Val(iOdrezatZa)), iIDVyrobce, "", "")
                Me.SetProgress(CtlDataSource1.DataRowsCount, i, "Probíhá import položky do diferenční databáze " & i & " z " & CtlDataSource1.DataRowsCount & "...")
                i += 1
            Loop
            ' The staged rows must be flushed before rule creation reads the differential
            ' database.
            ti.CommitAndClear()
            Me.SetProgress(CtlDataSource1.DataRowsCount, CtlDataSource1.DataRowsCount, "Probíhá import pravidel z diferenční databáze...")
            ' Rules are built from the differential database for this supplier, and the number of
            ' rules added is shown after the database is cleared.
            Dim iri As Core.NETCore.Import.ImportResult = Core.NETCore.Import.IOS_Pravidla.CreateByImportDifferentialDatabasePV(Me.iIDSupplier)
            Core.NETCore.Import.IOS_Pravidla.ClearDifferentialDatabase()
            MsgBox("Přidáno pravidel: " & iri.RowsAffected.ToString & "")

Exit_:
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs after success, stop or error. It resets both flags, hides the progress bar and
            ' pumps pending messages before the buttons are enabled again.
            Started = False
            Stopped = False
            SetProgress()
            System.Windows.Forms.Application.DoEvents()
            Me.SetTlacitka()
        End Try
    End Sub
    ''' <summary>
    ''' Nastaví progress na defaultní nastavení
    ''' </summary>
    Private Sub SetProgress()
        UPGTotal.Visible = False
        lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Nastaví progress na aktuální
    ''' </summary>
    ''' <param name="Max">Maximální hodnota</param>
    ''' <param name="Value">Aktuální hodnota</param>
    ''' <param name="Text">Informace</param>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UPGTotal.Visible = True
        lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        UPGTotal.Maximum = Max
        UPGTotal.Value = Value
        ' Pumping messages here is what lets btnStop_Click run during the import loop.
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Tlačítko spouští
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' The guard keeps a second Start from beginning while an import is already running.
        If Not Started Then
            Start()
        End If
    End Sub
#End Region
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the loop reacts at its next row.
        Stopped = True
    End Sub
    ''' <summary>
    ''' Nastaví stav tlačítek
    ''' </summary>
    Private Sub SetTlacitka()
        ' While running, only Stop is enabled, and the data source and mapping panel are locked so
        ' that column choices cannot change mid-import.
        If Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.pnImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.pnImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Tlačítko Zavřít
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub SetButtonLayout()

    End Sub

End Class
