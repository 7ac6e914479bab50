' Imports rows from the file chosen in CtlDataSource1 and turns each row into a Rozklady record
' that links two cards. When the data source reports its columns, the form fills the mapping combo
' boxes with them. The Start button then reads every row on the UI thread, inside an import
' session that is opened before the loop and ended after it. Stop only sets a flag, and the loop
' sees it because SetProgress pumps messages with DoEvents on every row. SetTlacitka swaps which
' controls are enabled according to the Started flag.
Imports Ixleza.Controls
Imports System.Reflection

Public Class Import_Rozklady
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Started blocks a second start and drives SetTlacitka. Stopped is set by btnStop and read
    ''' once per row by StartTHR. StartTHR resets both flags on every exit path.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Loaded = True

        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Index 0 of cboPrivlastek is the "&lt;neimportovat&gt;" entry with DataValue -1, so by
    ''' default no privlastek is read. The other four combos default to the first source column.
    ''' With an empty column list those four combos are left with no selection.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Dim Item As String

        cbo_Skupina.Items.Clear()
        cbo_Znacka.Items.Clear()
        cbo_Skupina_Nahrada.Items.Clear()
        cbo_Znacka_Nahrada.Items.Clear()
        cboPrivlastek.Items.Clear()

        ' StartTHR tests this DataValue -1 to decide whether to read a privlastek at all.
        cboPrivlastek.Items.Add(-1, "<neimportovat>")

        For Each Item In Cols
            cbo_Skupina.Items.Add(Item, Item)
            cbo_Skupina.SelectedIndex = 0

            cbo_Znacka.Items.Add(Item, Item)
            cbo_Znacka.SelectedIndex = 0

            cbo_Skupina_Nahrada.Items.Add(Item, Item)
            cbo_Skupina_Nahrada.SelectedIndex = 0

            cbo_Znacka_Nahrada.Items.Add(Item, Item)
            cbo_Znacka_Nahrada.SelectedIndex = 0

            cboPrivlastek.Items.Add(Item, Item)
            cboPrivlastek.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        Started = True

        'nastavit tlacitka
        SetTlacitka()

        'spustit
        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs on the calling UI thread, despite its name, so the form responds only during the
    ''' DoEvents calls.
    ''' </summary>
    Private Sub StartTHR()
        Dim Session As Integer
        Dim Otevreno As Boolean = False
        Try
            Session = Core.NETCore.Import.ImportSessions.CreateSession("Import rokladů celků", "", CtlDataSource1.File)

            Dim Skupina As String = ""
            Dim Skupina2 As String = ""
            Dim Znacka As String = ""
            Dim Znacka2 As String = ""
            Dim Privlastek As String = ""

            Dim Cnt As Integer = 0

            CtlDataSource1.Reopen()
            Otevreno = True
            While CtlDataSource1.Data.Read
                ' Checked before each row is processed. The jump to Konec skips Close but still
                ' ends the session and resets the UI.
                If Stopped Then
                    Stopped = False
                    Started = False
                    GoTo Konec
                End If

                'skupinu nacteme vzdy
                Skupina = Trim(CtlDataSource1.Data(cbo_Skupina.SelectedItem.DisplayText) & "")
                Znacka = Trim(CtlDataSource1.Data(cbo_Znacka.SelectedItem.DisplayText) & "")
                Skupina2 = Trim(CtlDataSource1.Data(cbo_Skupina_Nahrada.SelectedItem.DisplayText) & "")
                Znacka2 = Trim(CtlDataSource1.Data(cbo_Znacka_Nahrada.SelectedItem.DisplayText) & "")

                'privlastek jen pokud je zvoleno
                If CStr(cboPrivlastek.SelectedItem.DataValue) <> "-1" Then
                    Privlastek = Trim(CtlDataSource1.Data(cboPrivlastek.SelectedItem.DisplayText) & "")
                End If

                'hledat
                If OptVlastniCelek.Checked Then
                    Dim iSkupinaID As Integer
                    Dim iSkupinaID2 As Integer

                    ' Both sides are looked up as groups by name and brand. A result of -1 means
                    ' not found, and such rows are skipped without any message.
                    iSkupinaID = Core.NETCore.Produkty.Skupina.GetID(Skupina, Znacka)
                    iSkupinaID2 = Core.NETCore.Produkty.Skupina.GetID(Skupina2, Znacka2)

                    'vlozit
                    If Not (iSkupinaID = -1 Or iSkupinaID2 = -1) Then
                        Core.NETCore.Prevodniky.Rozklady.Create(iSkupinaID, Core.NETCore.Prevodniky.Enums.TypKarty.Skupina, iSkupinaID2, Core.NETCore.Prevodniky.Enums.TypKarty.Skupina, Privlastek)
                    End If
                ElseIf optOECelek.Checked Then
                    Dim iSkupinaID As Integer
                    Dim iSkupinaID2 As Integer

                    ' In OE mode the source side is resolved through Cross.GetID and stored with
                    ' type OEM. The target side is still a group.
                    iSkupinaID = Core.NETCore.Prevodniky.Cross.GetID(Skupina, Znacka)
                    iSkupinaID2 = Core.NETCore.Produkty.Skupina.GetID(Skupina2, Znacka2)

                    'vlozit
                    If Not (iSkupinaID = -1 Or iSkupinaID2 = -1) Then
                        Core.NETCore.Prevodniky.Rozklady.Create(iSkupinaID, Core.NETCore.Prevodniky.Enums.TypKarty.OEM, iSkupinaID2, Core.NETCore.Prevodniky.Enums.TypKarty.Skupina, Privlastek)
                    End If
                End If

                ' Cnt is shown before it is incremented. For 10 rows the label reads 0 to 9 out of
                ' 10, and the bar never quite reaches Maximum.
                SetProgress(CtlDataSource1.DataRowsCount, Cnt, "Probíhá import položky " & Cnt & " z " & CtlDataSource1.DataRowsCount & "...")

                Cnt = Cnt + 1
            End While

            ' Cleared before Close so that an exception from Close does not make the Catch block
            ' close the source a second time.
            Otevreno = False
            CtlDataSource1.Close()
Konec:
            Core.NETCore.Import.ImportSessions.EndSession(Session, "")

            Started = False
            Stopped = False

            'zrusit info pri dokonceni importu
            SetProgress()
            System.Windows.Forms.Application.DoEvents()

            SetTlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            ' The source is closed and the session ended here only when the failure happened while
            ' the source was open.
            If Otevreno Then
                CtlDataSource1.Close()
                Core.NETCore.Import.ImportSessions.EndSession(Session, "")
            End If
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try
    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Setting Maximum before Value keeps Value within range as the bar grows. DoEvents lets a
    ''' click on Stop be processed between rows.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        System.Windows.Forms.Application.DoEvents()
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
    ''' Disables the source and the Panel1 mappings while importing, so the columns read cannot
    ''' change mid-run. Only Stop stays usable.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.Started Then
            'nastavit tlacitka
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.Panel1.Enabled = False
            Me.btnStop.Enabled = True

        Else
            'nastavit tlacitka
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.Panel1.Enabled = True
            Me.btnStop.Enabled = False
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
