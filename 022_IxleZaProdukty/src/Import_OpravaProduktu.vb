' Renames product groups from imported rows, where each row names an existing group by code and
' brand and gives the code and brand it should get. The user maps four source columns in combo
' boxes filled when the data source reports its columns. Start then reads the rows on the UI
' thread, updates matched groups through NETCore.Produkty.Skupina and writes unmatched or clashing
' rows to txtError. The Started and Stopped flags are shared by the loop, the Stop button and
' SetTlacitka. Each progress update pumps messages, so a Stop click is noticed at the next row.
Imports System.Reflection
Imports Core
Imports Infragistics.Win
Imports Core.NETCore.UI
Imports Ciselniky = Core.Ciselniky

Public Class Import_OpravaProduktu
    Inherits Ixleza.Controls.IForm

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while rows are being processed; SetTlacitka and the Start button handler read it.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button, then read and cleared by the import loop.
    ''' </summary>
    Private Stopped As Boolean = False


    ''' <summary>
    ''' After registering the form, hides the progress controls and puts the buttons in the idle
    ''' state.
    ''' </summary>
    Public Sub New()

        Call InitializeComponent()
        Call NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True
        Call SetProgress()
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Every source column name becomes both key and text in all four combos. Setting SelectedIndex
    ''' to 0 inside the loop leaves the first column selected in each.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Dim strCol As String

        cbo_CisloSkupiny.Items.Clear()
        cbo_CisloSkupiny_Nove.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_Vyrobce_Novy.Items.Clear()

        For Each strCol In Cols
            cbo_CisloSkupiny.Items.Add(strCol, strCol)
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_CisloSkupiny_Nove.Items.Add(strCol, strCol)
            cbo_CisloSkupiny_Nove.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(strCol, strCol)
            cbo_Vyrobce.SelectedIndex = 0

            cbo_Vyrobce_Novy.Items.Add(strCol, strCol)
            cbo_Vyrobce_Novy.SelectedIndex = 0

        Next

    End Sub

    Private Sub Start()
        Started = True
        Call SetTlacitka()
        Call StartTHR()
    End Sub

    Private Sub StartTHR()
        Try

            ' The session is ended in the inner Finally, so it is closed even when a row throws.
            Dim lngSession As Int32 = NETCore.Import.ImportSessions.CreateSession("Import skupin produktů", "", Me.CtlDataSource1.File)
            Dim strCislo As String = ""
            Dim strSkupina As String = ""
            Dim strVyrobceNow As String = ""
            Dim strVyrobceOrig As String = ""
            Dim AktPos As Integer = 0
            Dim lngSkupinaID As Integer
            Dim lngSkupinaNowID As Integer

            ' Reopening makes each run read from the first row again.
            Me.CtlDataSource1.Reopen()
            Try
            While Me.CtlDataSource1.Data.Read

                ' Checked after Read has already advanced, so the row just read is skipped. For
                ' example, a Stop click while row 3 reports progress ends the run with rows 1 to 3
                ' processed.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Appending "" turns a null cell into an empty string before Trim. Each value is
                ' read by the column name chosen in its combo.
                strCislo = Trim(Me.CtlDataSource1.Data(Me.cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                strVyrobceOrig = Trim(Me.CtlDataSource1.Data(Me.cbo_Vyrobce.SelectedItem.DisplayText) & "")
                strSkupina = Trim(Me.CtlDataSource1.Data(Me.cbo_CisloSkupiny_Nove.SelectedItem.DisplayText) & "")
                strVyrobceNow = Trim(Me.CtlDataSource1.Data(Me.cbo_Vyrobce_Novy.SelectedItem.DisplayText) & "")
                lngSkupinaID = NETCore.Produkty.Skupina.GetID(strCislo, strVyrobceOrig)
                ' Looks up the target code and brand, passing the matched group's ID; as tested
                ' below, -1 means not found.
                lngSkupinaNowID = NETCore.Produkty.Skupina.GetID(strSkupina, strVyrobceNow, lngSkupinaID)

                ' A row whose source group is not found changes nothing, whatever the checkboxes
                ' say.
                If lngSkupinaID = -1 Then
                    Me.txtError.AppendText("Skupina: " & strCislo & " značka: " & strVyrobceOrig & " nenalezena (oprava neprovedena)." & vbNewLine)
                ElseIf chkNepovolitZdvojeni.Checked Then
                    If lngSkupinaNowID = -1 Then
                        'skupina zatim non-exist...
                        NETCore.Produkty.Skupina.KodSkupiny(lngSkupinaID) = strSkupina
                        NETCore.Produkty.Skupina.Znacka(lngSkupinaID) = strVyrobceNow
                    Else
                        Me.txtError.AppendText("Skupina: " & strSkupina & " značka: " & strVyrobceNow & " již existuje (oprava neprovedena)." & vbNewLine)
                    End If
                Else
                    ' With duplicates allowed, the rename always happens; a warning is added below
                    ' when the target already existed.
                    NETCore.Produkty.Skupina.KodSkupiny(lngSkupinaID) = strSkupina
                    NETCore.Produkty.Skupina.Znacka(lngSkupinaID) = strVyrobceNow

                    If chkSetAsNew.Checked Then
                        'nastaveni data vzniku na dnesek
                        NETCore.Produkty.Skupina.DatumVzniku(lngSkupinaID) = Now
                    End If

                    If lngSkupinaNowID > -1 Then
                        Me.txtError.AppendText("Skupina: " & strSkupina & " značka: " & strVyrobceNow & " již existuje. Karta bude zdvojena." & vbNewLine)
                    End If
                End If

                ' Progress is reported after AktPos is incremented, so with 10 rows the label
                ' runs from "1 z 10" to "10 z 10" and the bar reaches its maximum.
                AktPos = AktPos + 1
                Me.SetProgress(Me.CtlDataSource1.DataRowsCount, AktPos, "Probíhá import položky " & CStr(AktPos) & " z " & Me.CtlDataSource1.DataRowsCount & "...")
            End While

            Finally
            ' Runs on normal end, on Stop and on exceptions, before the outer Catch sees them.
            Me.CtlDataSource1.Close()
            Call NETCore.Import.ImportSessions.EndSession(lngSession, "")
            End Try

            Started = False
            Stopped = False

            Call Me.SetProgress()
            Call System.Windows.Forms.Application.DoEvents()
            Call Me.SetTlacitka()

        Catch ex As Exception
            ' After reporting, the flags are reset and the form returns to idle so another run can
            ' start.
            Call NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
            Started = False
            Stopped = False
            Call Me.SetProgress()
            Call Me.SetTlacitka()
        End Try

    End Sub

    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' DoEvents here is what lets btnStop_Click run during the import.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        Call System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Ignores clicks while an import is running.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            Call Start()
        End If
    End Sub

    ''' <summary>
    ''' Only raises the flag; the loop acts on it at its next row.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    'nastaveni provozniho stavu tlacitek
    Private Sub SetTlacitka()
        ' While running, only Stop is enabled, so the source and column mapping cannot change
        ' mid-import.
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

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reapplies the button state, which depends only on Started.
    ''' </summary>
    Private Sub chkPrepisovatNazvy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNepovolitZdvojeni.CheckedChanged
        Call SetTlacitka()
    End Sub
End Class
