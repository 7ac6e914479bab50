' Imports supplier data from a tabular file: each row is matched to an existing Minicross item of
' the chosen supplier by order code, optionally with brand and prefix, and the row's supplier
' barcode and units per package are written onto that item. When the data source reports its
' columns, CtlDataSource1_PopulateColumns fills the column-mapping combos. The Start button runs
' ValidateImport, then Start, which checks the supplier and calls StartTHR directly on the UI
' thread. Application.DoEvents calls keep the form responsive, so btnStop can set Stopped, which
' the read loop checks before each row. The Started and Stopped flags are shared by the import
' loop, the button handlers and SetTlacitka, which enables and disables controls from Started.
Imports Core
Imports Ixleza.Controls

Public Class ImportMinicrossInfo

    ''' <summary>
    ''' Set to True at the end of the constructor, once the supplier combo has been filled; the
    ''' ValueChanged handlers further down exit early while it is False.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while StartTHR is running. SetTlacitka uses it to lock the form, and BtnControl_Click
    ''' uses it to avoid starting the import twice.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set only by the Stop button and polled once per row in StartTHR; it is reset to False
    ''' whenever the import ends.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New(ByVal IDDodavatel As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Assigns True to JeDodavatel for the passed partner ID before the supplier combo is
        ' filled with that same ID as its selection.
        NETCore.Partneri.Partner.JeDodavatel(IDDodavatel) = True

        NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, IDDodavatel, True, True)

        Loaded = True

        ' Initial state: progress hidden and Started still False, so Start and Cancel are enabled
        ' and Stop is disabled.
        SetProgress()
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Every mapping combo gets a -1 placeholder at index 0, then one item per column with the
    ''' column name as both value and text. StartTHR reads cells by DisplayText and treats a
    ''' DataValue of -1 as "not mapped". Because SelectedIndex is reset to 0 inside the loop,
    ''' opening another file returns every mapping to its placeholder. With no columns,
    ''' cboObjednaciKod holds only its placeholder, and ValidateImport rejects the import.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Me.cboObjednaciKodZnacka.Items.Clear()
        Me.cboObjednaciKod.Items.Clear()
        Me.cboDodavatelBarcode.Items.Clear()
        Me.cboPrefix.Items.Clear()
        Me.cboMnozstvivBaleni.Items.Clear()

        Me.cboObjednaciKodZnacka.Items.Add(-1, "<bez výrobce/značky>")
        Me.cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
        Me.cboPrefix.Items.Add(-1, "<bez prefixu>")
        Me.cboMnozstvivBaleni.Items.Add(-1, "<neimportovat>")

        Me.cboDodavatelBarcode.Items.Add(-1, "<neimportovat>")


        Dim sCol As String

        For Each sCol In Cols
            Me.cboObjednaciKodZnacka.Items.Add(sCol, sCol)
            Me.cboObjednaciKodZnacka.SelectedIndex = 0

            Me.cboObjednaciKod.Items.Add(sCol, sCol)
            Me.cboObjednaciKod.SelectedIndex = 0

            Me.cboDodavatelBarcode.Items.Add(sCol, sCol)
            Me.cboDodavatelBarcode.SelectedIndex = 0

            Me.cboPrefix.Items.Add(sCol, sCol)
            Me.cboPrefix.SelectedIndex = 0

            Me.cboMnozstvivBaleni.Items.Add(sCol, sCol)
            Me.cboMnozstvivBaleni.SelectedIndex = 0
        Next

    End Sub

    ''' <summary>
    ''' A DataValue below zero means no supplier is selected. Started is set before SetTlacitka so
    ''' the form is locked first. StartTHR then runs synchronously, so Start returns only after the
    ''' import has finished.
    ''' </summary>
    Private Sub Start()
        If Me.cboDodavatel.SelectedItem.DataValue < 0 Then
            UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Me.Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' The checks run in order: file chosen, data source has columns (more than the one
    ''' placeholder), order-code column mapped. Val converts the DataValue; only a result of exactly
    ''' -1 counts as unmapped, so a column whose name parses to -1 would also be rejected.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        If Me.CtlDataSource1.File.Length = 0 Then
            UI.MsgboxTranslated("Není vybrán soubor k importu", MsgBoxStyle.Exclamation, Nothing, "")
            Me.CtlDataSource1.Focus()
            Return False
        End If
        If Me.cboObjednaciKod.Items.Count < 2 Then
            UI.MsgboxTranslated("Databáze neobsahuje potřebné sloupce", MsgBoxStyle.Exclamation, Nothing, "")
            Me.CtlDataSource1.Focus()
            Return False
        End If
        If Val(Me.cboObjednaciKod.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated("Zvolte číslo dodavatele (objednací kód)", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboObjednaciKod.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Spustuje import dat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartTHR()

        Try
            ' The session is opened with the file path here and closed by EndSession with the log
            ' text once the read loop finishes.
            Dim iSessionID As Integer = NETCore.Import.ImportSessions.CreateSession("Import minicrossu", "", Me.CtlDataSource1.File)

            Me.txtResults.Text = ""
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbNewLine & "Zahájení importu číslo: " & iSessionID & vbNewLine)
            ' The import runs on the UI thread. Each DoEvents lets the log repaint and lets a Stop
            ' click be processed.
            Application.DoEvents()
            Me.txtResults.AppendText("Importovaný soubor: " & Me.CtlDataSource1.File & vbNewLine)
            Application.DoEvents()

            Me.txtResults.AppendText("Specifické pro dodavatele: ANO" & vbNewLine)
            Application.DoEvents()
            Me.txtResults.AppendText("Dodavatel: " & Me.cboDodavatel.Text & vbNewLine)
            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            Dim sObjednaciKod As String = ""
            Dim sDodavatel As String = ""
            Dim sProdukt As String = ""

            Dim sObjednaciKodZnacka As String = ""
            Dim sPrefix As String = ""

            ' Defaults only; all of these values are reassigned for every row inside the loop.
            Dim dMnozstvivBaleni As Double = 1
            Dim sCarovyKodDodavatele As String = ""

            Dim produkt As NETCore.Prevodniky.Minicross.MinicrossItem

            Dim iCount As Integer = 0

            ' Reopens the source so Data.Read starts from the first row; the Finally block closes
            ' it again.
            Me.CtlDataSource1.Reopen()

            ' Switches to the second tab, which holds the log and the progress display.
            Me.tbImport.Tabs(1).Selected = True


            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Zahájen import diferenční databáze" & vbNewLine)
            Application.DoEvents()


            While Me.CtlDataSource1.Data.Read()

                'Test jestli uživatel neklikl na tlačítko zastavit
                If Me.Stopped Then
                    ' On Stop, the flags are reset and the loop exits. Rows already processed keep
                    ' their changes, and the session is still ended below.
                    Me.Stopped = False
                    Me.Started = False
                    Exit While
                End If

                ' The order code is read from the column named by the combo's text and passed
                ' through CorrectSQLString before the lookup.
                sObjednaciKod = NETCore.Database.CorrectSQLString(Me.CtlDataSource1.Data.Item(Me.cboObjednaciKod.SelectedItem.DisplayText) & "")

                If Val(Me.cboObjednaciKodZnacka.SelectedItem.DataValue & "") <> -1 Then
                    sObjednaciKodZnacka = Trim(Me.CtlDataSource1.Data.Item(Me.cboObjednaciKodZnacka.SelectedItem.DisplayText) & "")
                Else
                    sObjednaciKodZnacka = ""
                End If

                If Val(Me.cboPrefix.SelectedItem.DataValue & "") <> -1 Then
                    sPrefix = Trim(Me.CtlDataSource1.Data.Item(Me.cboPrefix.SelectedItem.DisplayText) & "")
                Else
                    sPrefix = ""
                End If

                If Val(Me.cboMnozstvivBaleni.SelectedItem.DataValue & "") <> -1 Then
                    ' An unmapped column gives -1. Further down, only values above zero are
                    ' written, so for example "12" sets 12 units per package, while "0", a
                    ' negative number or an unmapped column leaves the item unchanged.
                    dMnozstvivBaleni = NETCore.Database.cSysnum(Me.CtlDataSource1.Data.Item(Me.cboMnozstvivBaleni.SelectedItem.DisplayText) & "")
                Else
                    dMnozstvivBaleni = -1
                End If

                If Val(Me.cboDodavatelBarcode.SelectedItem.DataValue & "") <> -1 Then
                    sCarovyKodDodavatele = Trim(Me.CtlDataSource1.Data.Item(Me.cboDodavatelBarcode.SelectedItem.DisplayText) & "")
                Else
                    ' The sentinel separates "unmapped" from "mapped but empty". A mapped blank
                    ' cell gives "", and that empty string is still written as the barcode.
                    sCarovyKodDodavatele = "NOIMPORT"
                End If

                ' Rows for which FindItem returns an item with Valid = False are skipped without
                ' any log entry.
                produkt = NETCore.Prevodniky.Minicross.FindItem(sObjednaciKod, Me.cboDodavatel.SelectedItem.DataValue, sObjednaciKodZnacka, sPrefix, False)

                If produkt.Valid Then
                    If (sCarovyKodDodavatele <> "NOIMPORT") Then
                        NETCore.Prevodniky.Minicross.BarCode(produkt.ID) = sCarovyKodDodavatele
                    End If
                    If dMnozstvivBaleni > 0 Then
                        NETCore.Prevodniky.Minicross.UnitPerPackage(produkt.ID) = CDbl(dMnozstvivBaleni)
                    End If
                End If

                ' The count is taken before the increment, so the first row shows "0 z N". It
                ' counts rows read, not items updated. With N rows the value peaks at N-1, which
                ' stays within Maximum.
                Me.SetProgress(Me.CtlDataSource1.DataRowsCount, iCount, "Import položek (" & iCount & " z " & Me.CtlDataSource1.DataRowsCount & ")...")

                iCount += 1
            End While

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Ukončen import položek" & vbNewLine)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()


            If Me.Stopped Then
                Me.Stopped = False
                Me.Started = False
            End If

            ' Only the log written up to this point is stored with the session; the closing lines
            ' appended below are not.
            NETCore.Import.ImportSessions.EndSession(iSessionID, Me.txtResults.Text)

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Import číslo " & iSessionID & " je ukončen." & vbNewLine)
            Application.DoEvents()


            Me.Started = False
            Me.Stopped = False

            SetProgress()

            Application.DoEvents()
            SetTlacitka()

            ' Overrides the Start button that SetTlacitka has just enabled, so a finished run
            ' cannot be restarted until SetTlacitka is called again with Started False.
            Me.BtnStart.Enabled = False

        Catch ex As Exception
            ' On error, the flags are reset and the form is unlocked; unlike the normal path, this
            ' leaves Start enabled.
            Me.Started = False
            Me.Stopped = False
            SetProgress()
            SetTlacitka()
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs after a normal end, after a Stop and after an error: clears the differential
            ' database with -1 and closes the data source.
            NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
            Me.CtlDataSource1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the progress bar and label; the three-argument overload makes them visible again.
    ''' </summary>
    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is set before Value so the new value is checked against the current row count.
    ''' DoEvents on every row is what lets a Stop click get through.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Validation runs before the Started check, so its message boxes appear even while the button
    ''' is disabled.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If ValidateImport() = False Then Exit Sub

        If Not Me.Started Then
            Start()
        End If
    End Sub

    ''' <summary>
    ''' Only raises the flag; the import stops when the loop next checks it, before reading another
    ''' row.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Me.Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Like the other CheckedChanged handlers in this class, it only refreshes control states, and
    ''' SetTlacitka looks only at Started.
    ''' </summary>
    Private Sub chkImportTecDocKod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportTecDocBrandID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optImportovatNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optJednotnyNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportNazev2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub


    Private Sub chkImportPoznamka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkOpravnaDatabaze_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkProvestImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkVytvoritKartyProduktu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatMOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' The editor buttons are told apart by key. Find opens a supplier picker and reloads the list
    ''' with the chosen ID only when it is above zero. Refresh reloads the list with -1. Edit opens
    ''' the settings for the currently selected supplier.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Find" Then
                Dim IDDodavatel As Integer = NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If IDDodavatel > 0 Then
                    NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, IDDodavatel, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then
                NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, -1, True, True)
            ElseIf e.Button.Key = "Edit" Then
                NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(Me.cboDodavatel.SelectedItem.DataValue)
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub chkAktualizovatPevneCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' While running, Start, Cancel, the data source and the first tab page are locked, and only
    ''' Stop is enabled; otherwise the opposite.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.UltraTabPageControl1.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.UltraTabPageControl1.Enabled = True

            Me.btnStop.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Returns immediately while the constructor is still filling the form.
    ''' </summary>
    Private Sub cbo_JednotnySortiment_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Loaded = False Then Exit Sub
    End Sub

    Private Sub cbo_JednotnyProduktPodskupina_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Loaded = False Then Exit Sub
    End Sub

    Private Sub chkImportovatMinicross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetTlacitka()
    End Sub

    Private Sub chkImportivatMinicrossStejny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub


    Private Sub chkJenVybranyRegCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Returns to the first tab, which holds the data source and mapping controls.
    ''' </summary>
    Private Sub btnZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.tbImport.Tabs(0).Selected = True
    End Sub


End Class
