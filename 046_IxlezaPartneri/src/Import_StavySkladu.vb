' Imports stock levels for one partner from a tabular data source, with the user choosing which
' source column feeds each field through combo boxes. Pressing Start deletes the partner's
' existing stock items and creates one item per source row. The read loop runs on the UI thread,
' and Application.DoEvents in SetProgress lets the Stop click set a flag that the loop checks
' before each row. After the loop, product IDs are matched for the imported items and the controls
' are enabled again.
Imports Ixleza.Controls
Imports Core

Public Class Import_StavySkladu

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while the import loop runs, which locks the controls in SetTlacitka and blocks a second
    ''' Start.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and checked by StartTHR once per row.
    ''' </summary>
    Private Stopped As Boolean = False

    Sub New(ByVal ID As Integer)
        InitializeComponent()
        Me.ID = ID
        lblDodavatel.Text = NETCore.Partneri.Partner.Nazev(Me.ID)
        Loaded = True
        ' Hides the progress bar and label until an import starts.
        SetProgress()
        SetTlacitka()
    End Sub

    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        cbo_ObjednaciCislo.Items.Clear()
        cbo_Mnozstvi.Items.Clear()
        cboVyrobce.Items.Clear()
        cboPobocka.Items.Clear()
        cboIDPobocka.Items.Clear()
        cboPrefix.Items.Clear()
        ' The -1 entry means the field is not imported, and StartTHR skips that column. The order
        ' number and quantity combos get no such entry, so they always map to a real column.
        cboVyrobce.Items.Add(-1, "<neimportovat výrobce>")
        cboPobocka.Items.Add(-1, "<není>")
        cboIDPobocka.Items.Add(-1, "<není>")
        cboPrefix.Items.Add(-1, "<neimportovat prefix>")
        For Each Col As String In Cols
            cbo_ObjednaciCislo.Items.Add(Col, Col)
            ' Selecting index 0 on every pass leaves the optional combos on their -1 entry and the
            ' required ones on the first column.
            cbo_ObjednaciCislo.SelectedIndex = 0
            cbo_Mnozstvi.Items.Add(Col, Col)
            cbo_Mnozstvi.SelectedIndex = 0
            cboVyrobce.Items.Add(Col, Col)
            cboVyrobce.SelectedIndex = 0
            cboPobocka.Items.Add(Col, Col)
            cboPobocka.SelectedIndex = 0
            cboIDPobocka.Items.Add(Col, Col)
            cboIDPobocka.SelectedIndex = 0
            cboPrefix.Items.Add(Col, Col)
            cboPrefix.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()


    End Sub
    Private Sub StartTHR()
        Dim strObjednaciCislo As String = ""
        Dim dbl As Double = 0
        Dim vyrobce As String = ""
        Dim prefix As String = ""
        Dim pobocka As String = ""
        Dim IDPobocka As Integer = -1
        Dim lngRadek As Integer = 0
        SetProgress(1, 0, Translator.LocalizedString(401))

        ' Existing items are cleared before any row is read, so a stopped import leaves only the
        ' rows already processed.
        NETCore.Partneri.Dodavatel.StavySkladu.ClearItems(Me.ID)
        Do While Me.CtlDataSource1.Data.Read
            If Stopped Then
                ' Both flags are reset here so the next Start begins cleanly. Exit Do still runs
                ' the product-ID update below.
                Stopped = False
                Started = False
                Exit Do
            End If
            ' Each column is read by its DisplayText, which is the source column name. Appending
            ' "" turns a null cell into an empty string before Trim.
            strObjednaciCislo = Trim(Me.CtlDataSource1.Data(Me.cbo_ObjednaciCislo.SelectedItem.DisplayText) & "")
            dbl = NETCore.Database.cSysnum(Me.CtlDataSource1.Data(Me.cbo_Mnozstvi. _
                                   SelectedItem.DisplayText) & "")


            ' The combo's DataValue is -1 only for the not-imported entry. Any other choice reads
            ' the column of that name.
            Dim intVyrobce As Integer = Val(cboVyrobce.SelectedItem.DataValue & "")
            If intVyrobce = (-1) Then
                vyrobce = ""
            Else
                vyrobce = Trim(Me.CtlDataSource1.Data(Me.cboVyrobce. _
                                                      SelectedItem.DisplayText) & "")
            End If

            Dim intPrefix As Integer = Val(cboPrefix.SelectedItem.DataValue & "")
            If intPrefix = (-1) Then
                prefix = ""
            Else
                prefix = Trim(Me.CtlDataSource1.Data(Me.cboPrefix.SelectedItem.DisplayText) & "")
            End If

            Dim intPobocka As Integer = Val(cboPobocka.SelectedItem.DataValue & "")
            If intPobocka = (-1) Then
                pobocka = ""
            Else
                pobocka = Trim(Me.CtlDataSource1.Data(Me.cboPobocka. _
                                                      SelectedItem.DisplayText) & "")
            End If

            Dim intIDPobocka As Integer = Val(cboIDPobocka.SelectedItem.DataValue & "")
            If intIDPobocka = (-1) Then
                IDPobocka = -1
            Else
                ' Val gives 0 for text that is not numeric.
                IDPobocka = Val(Me.CtlDataSource1.Data(Me.cboIDPobocka.SelectedItem.DisplayText) & "")
            End If

            NETCore.Partneri.Dodavatel.StavySkladu.CreateItem(Me.ID, strObjednaciCislo, dbl, vyrobce, pobocka, prefix, IDPobocka)
            ' lngRadek is zero-based and is incremented after this call, so with 10 rows the first
            ' row shows "0 z 10" and the last shows "9 z 10".
            SetProgress(CtlDataSource1.DataRowsCount, lngRadek, Translator.LocalizedString(402) & _
                        lngRadek & " z " & CtlDataSource1.DataRowsCount & "...")

            lngRadek = lngRadek + 1
        Loop
        ' Runs after a stop as well, for whatever rows were created.
        If Not NETCore.Partneri.Dodavatel.StavySkladu.UpdateItems_ProduktIDs(Me.ID) Then
            UI.MsgboxTranslated("Minicross connection failed.", MsgBoxStyle.Exclamation, Nothing, "")
        End If

        Started = False
        Stopped = False
        SetProgress()
        Application.DoEvents()
        SetTlacitka()
    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)

        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        ' Maximum is set before Value so the new value is compared against the new range.
        UltraProgressBar1.Value = Value
        ' Repaints the form and processes pending clicks, which is how Stop is seen during the
        ' loop.
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                   Handles BtnStart.Click
        If Not Me.Started Then
            Call Me.Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' While running, only Stop is enabled. The data source and Panel2 are disabled so the column
    ''' mapping cannot change in the middle of an import.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            Panel2.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            Panel2.Enabled = True
            btnStop.Enabled = False
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
