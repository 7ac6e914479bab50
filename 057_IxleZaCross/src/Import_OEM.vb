' Form that imports OE cross numbers from a tabular source chosen in CtlDataSource1. The user maps
' source columns to fields in the combos that PopulateColumns fills, then starts the import. Start
' marks the form busy and runs StartTHR on the UI thread; for each row it finds or creates a cross
' record, can rename it, and can link it to a product group, all under one import session. Started
' and Stopped are shared between the row loop and the buttons, and SetProgress pumps messages
' after every row so that a Stop click is seen between rows.
Imports Core.NETCore
Imports System.Reflection

Public Class Import_OEM

    ''' <summary>
    ''' Stays False while the constructor fills the option combo, so the ValueChanged handler does
    ''' not call SetTlacitka before setup ends.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' True while an import runs; it blocks a second start and drives the button states in
    ''' SetTlacitka.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and checked at the top of each row; the loop clears it when it exits.
    ''' </summary>
    Dim Stopped As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' DataValue 1 reads the name from a column and 2 leaves it empty; StartTHR and SetTlacitka
        ' test these exact values.
        cboOption_OENazev.Items.Add(1, "Importovat")
        cboOption_OENazev.Items.Add(2, "Neimportovat")
        cboOption_OENazev.SelectedIndex = 0

        Loaded = True
        SetProgress()
        SetTlacitka()

    End Sub

    Private Sub cboOption_OENazev_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_OENazev.ValueChanged
        ' The constructor calls SetTlacitka itself once Loaded is set.
        If Loaded Then SetTlacitka()
    End Sub

    ''' <summary>
    ''' Refills all five column-mapping combos with the source's column names, so each defaults to
    ''' the first column.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        cbo_OECislo.Items.Clear()
        cbo_OEVyrobce.Items.Clear()
        cbo_OENazev.Items.Clear()
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()


        Dim S As String
        For Each S In Cols
            cbo_OECislo.Items.Add(S, S)
            cbo_OECislo.SelectedIndex = 0

            cbo_OEVyrobce.Items.Add(S, S)
            cbo_OEVyrobce.SelectedIndex = 0

            cbo_OENazev.Items.Add(S, S)
            cbo_OENazev.SelectedIndex = 0

            cbo_CisloSkupiny.Items.Add(S, S)
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(S, S)
            cbo_Vyrobce.SelectedIndex = 0

        Next
    End Sub

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs the whole import synchronously; the catch ends the session only if the source was still
    ''' open when the error occurred.
    ''' </summary>
    Private Sub StartTHR()

        Dim IDRelace As Integer
        Dim Otevreno As Boolean = False

        Try

            ' Every cross and connection created below is tagged with this session ID.
            IDRelace = Import.ImportSessions.CreateSession("Import OE čísel (cross)", "", CtlDataSource1.File)

            Dim CisloVyrobce As String = ""
            Dim CisloSkupiny As String = ""

            Dim OENazev As String = ""
            Dim OECislo As String = ""
            Dim OENazevImportovat As Boolean = False

            Dim CisloSkupinyVyrobce As String = ""
            Dim CisloVyrobceSkupiny As String = ""

            Dim I, IDCross, IDSkupiny As Integer


            I = 0
            ' Reopens the source so that reading starts from the first row.
            CtlDataSource1.Reopen()
            Otevreno = True

            While CtlDataSource1.Data.Read

                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Trim(x & "") turns a DBNull cell into an empty string.
                CisloVyrobce = Trim(CtlDataSource1.Data(cbo_OECislo.SelectedItem.DisplayText) & "")
                OECislo = Trim(CtlDataSource1.Data(cbo_OEVyrobce.SelectedItem.DisplayText) & "")

                If cboOption_OENazev.SelectedItem.DataValue = 1 Then
                    OENazev = Trim(CtlDataSource1.Data(cbo_OENazev.SelectedItem.DisplayText) & "")
                    OENazevImportovat = True
                ElseIf cboOption_OENazev.SelectedItem.DataValue = 2 Then
                    OENazev = ""
                    OENazevImportovat = False
                End If

                ' GetID returns -1 when no cross exists for this pair of numbers; a new one is
                ' then created with the current name.
                IDCross = Prevodniky.Cross.GetID(CisloVyrobce, OECislo)
                If IDCross = -1 Then
                    IDCross = Prevodniky.Cross.Create(CisloVyrobce, OECislo, OENazev, IDRelace)
                ElseIf CBool(chkPrepsatNazvy.Checked = True) And OENazev.Length > 0 Then
                    Prevodniky.Cross.Nazev(IDCross) = OENazev
                End If

                ' The group link is attempted only for a valid cross ID, and only if the group
                ' lookup also returns a positive ID.
                If IDCross > 0 Then
                    IDSkupiny = -1
                    If CBool(chkImportovatSpojeni.Checked) Then

                        CisloVyrobceSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                        CisloSkupinyVyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                        IDSkupiny = Produkty.Skupina.GetID(CisloVyrobceSkupiny, CisloSkupinyVyrobce)
                        If IDSkupiny > 0 Then
                            Prevodniky.Cross.CreateConnection(IDCross, IDSkupiny, IDRelace)
                        End If

                    End If

                End If

                SetProgress(CtlDataSource1.DataRowsCount, I, "Probíhá import položky " & CStr(I) & " z " & CtlDataSource1.DataRowsCount & "...")
                I = I + 1

            End While

            Otevreno = False
            CtlDataSource1.Close()

ENDSTOP:
            ' The session is also ended after a Stop, because the loop exit falls through to here.
            Import.ImportSessions.EndSession(IDRelace, "")

            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            If Otevreno Then
                CtlDataSource1.Close()
                Import.ImportSessions.EndSession(IDRelace, "")
            End If
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' The no-argument overload hides the progress display when idle.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text

        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value

        ' Pumps pending UI messages, which is the only point where a Stop click can be processed
        ' during the loop.
        Application.DoEvents()

    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only a flag is set; the running loop reads it before the next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' Locks the inputs during an import, shows the name column only for option 1, and shows the
    ''' group columns only when linking is checked.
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

        If cboOption_OENazev.SelectedItem.DataValue = 1 Then
            cbo_OENazev.Visible = True
        Else
            cbo_OENazev.Visible = False
        End If

        If CBool(chkImportovatSpojeni.Checked) Then
            cbo_Vyrobce.Visible = True
            cbo_CisloSkupiny.Visible = True
            lblSkupiny1.Visible = True
            lblSkupiny2.Visible = True
        Else
            cbo_Vyrobce.Visible = False
            cbo_CisloSkupiny.Visible = False
            lblSkupiny1.Visible = False
            lblSkupiny2.Visible = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkImportovatSpojeni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkImportovatSpojeni.CheckedChanged
        SetTlacitka()
    End Sub
End Class
