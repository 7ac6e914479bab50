''' <summary>
''' Dialog that changes the issue amount of warehouse items by a percentage, for either all item IDs
''' passed in or only the selected ones, then recalculates the document. The constructor stores the
''' document ID and both ID lists and shows their counts; btnStart runs Start, which updates each
''' item in turn with a progress bar, recalculates once and closes with OK.
''' </summary>
Public Class frmUpdatePrice
    Private IDDoklad As Integer = -1
    Private IDs As List(Of Integer)
    Private SelectedIDs As List(Of Integer)
    Sub New(ByVal IDDoklad As Integer, ByVal IDs As List(Of Integer), ByVal SelectedIDs As List(Of Integer))

        ' Toto volání je vyžadováno pro Windows Form Designer.
        InitializeComponent()
        Me.IDDoklad = IDDoklad
        Me.IDs = IDs
        Me.SelectedIDs = SelectedIDs
        Me.lblCelkem.Text = Me.IDs.Count
        Me.lblVybrane.Text = Me.SelectedIDs.Count
        ' Přidejte jakoukoli inicializaci za volání InitializeComponent().

    End Sub

    Private Sub Start()
        Me.PG1.Value = 0
        Me.PG1.Visible = True
        Me.IFormMainBarExtender1.Enabled = False
        ' DoEvents here and in the loops lets the progress bar repaint during the long synchronous
        ' update.
        Application.DoEvents()

        Dim i As Integer = 0

        If optVse.Checked Then
            Me.PG1.Maximum = IDs.Count
            For Each ID As Integer In IDs
                ' The percentage and the OptBeznaCena choice are read again for each item.
                Core.NETCore.Warehouse.Polozka.UpdateCastka_Vydej(ID, Me.nmProcento.Value, Me.OptBeznaCena.Checked)
                i += 1
                Me.PG1.Value = i
                Application.DoEvents()
            Next
        End If

        If optOznacene.Checked Then
            Me.PG1.Maximum = SelectedIDs.Count
            For Each ID As Integer In SelectedIDs
                Core.NETCore.Warehouse.Polozka.UpdateCastka_Vydej(ID, Me.nmProcento.Value, Me.OptBeznaCena.Checked)
                i += 1
                Me.PG1.Value = i
                Application.DoEvents()
            Next
        End If

        ' Recalculation runs once after all item updates, even if neither option was checked and
        ' nothing changed.
        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(Me.IDDoklad)

        Me.IFormMainBarExtender1.Enabled = True
        ' Fills the bar when neither loop ran.
        Me.PG1.Value = Me.PG1.Maximum
        Application.DoEvents()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Me.Start()
    End Sub


End Class
