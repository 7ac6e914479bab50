' Imports payments from a tabular data source and books them against issued invoices found by
' variable symbol. When the data source reports its columns, five combo boxes are filled and then
' set from a mapping saved as a semicolon-joined string in the settings row with SET_ID 100. The
' start button checks that every combo has a choice, saves the mapping and runs a
' BackgroundWorker. The worker reads every row and collects payments, and it creates them only
' after the last row is read. Progress goes to the UI through ProgressChanged, and the completion
' handler shows the result dialog or an error. The Started and Finished flags decide which
' controls are enabled.
Imports Core.NETCore
Imports System.ComponentModel
Imports Core.NETCore.Doklady
Imports IxleZa.EDI.Import.Common
Imports System.Text
Imports System.Data.SqlClient
Public Class frmImportUhrad


#Region "Promenne "
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set only by the start button and never reset, so it stays True for the rest of the form's
    ''' life.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False
    ''' <summary>
    ''' Set when the worker completes. SetTlacitka lets it override Started, so a finished form
    ''' allows only closing.
    ''' </summary>
    Private Finished As Boolean = False
    Private WithEvents bg As BackgroundWorker
    Private ImportResult As FrmImportResult = Nothing
#End Region

#Region "Konstruktor - Destruktor"
    Public Sub New()

        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' WorkerReportsProgress must be True because DoWork calls ReportProgress, which throws
        ' when it is False.
        bg = New BackgroundWorker
        bg.WorkerReportsProgress = True
        bg.WorkerSupportsCancellation = True
        Loaded = True
        ' With Started still False, these calls hide the progress display and enable the inputs
        ' and the start button.
        SetProgress()
        SetTlacitka()

    End Sub
#End Region
#Region "Naplň na kterých sloupcích se nachází data "
    ''' <summary>
    ''' The data source raises this with its column names. All five combos get the same list, so any
    ''' column can be mapped to any role.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_VarSymbol.Clear()
        cbo_Datum.Clear()
        cbo_Uhrada.Clear()
        cbo_UhradaCelkem.Clear()
        cbo_CiziMena.Clear()
        Dim iCol As String

        For Each iCol In Cols

            cbo_VarSymbol.Items.Add(iCol, iCol)
            ' SelectedIndex is reset to 0 on every pass, so each combo defaults to the first
            ' column. If Cols is empty, nothing is selected and the start button's checks stop the
            ' import.
            cbo_VarSymbol.SelectedIndex = 0

            cbo_Datum.Items.Add(iCol, iCol)
            cbo_Datum.SelectedIndex = 0

            cbo_Uhrada.Items.Add(iCol, iCol)
            cbo_Uhrada.SelectedIndex = 0

            cbo_UhradaCelkem.Items.Add(iCol, iCol)
            cbo_UhradaCelkem.SelectedIndex = 0

            cbo_CiziMena.Items.Add(iCol, iCol)
            cbo_CiziMena.SelectedIndex = 0
        Next
        ' Runs after the lists are filled, because the saved names can only be matched against
        ' items that already exist.
        LoadSettings()
    End Sub
#End Region
#Region "Nastavení tlačitek podle situace v jake se aplikace nachází "
    Private Sub SetTlacitka()
        ' pokud je import započat tak povolit tlačitko cancel a zakázat spust import , ve všech ostatnich směrech povolí tlačítko spustit import 
        If Started = True Then
            ' While the import runs, the data source and the mapping are locked so the reader and
            ' the selected column names stay fixed. Only Stop is enabled.
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If

        'pokdu je import ukončen tak povolit tlačitka cancel a zakázat ostatni tlacitka
        If Finished = True Then
            Me.BtnStart.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            Me.btnStop.Enabled = False
            btnCancel.Enabled = True

        End If
    End Sub
#End Region
#Region "Nastavení zobrazení progresu podle toho zda je spuštěn či neni "
    Private Sub SetProgress()
        'Set the progress bar, synchronized
        If Started = True Then
            UltraProgressBar1.Visible = True
            lblImportInfo.Visible = True
            ' The maximum is the row count because the worker reports a count of processed rows as
            ' its progress value, not a percentage.
            UltraProgressBar1.Maximum = CtlDataSource1.DataRowsCount
            ' Lets the progress bar paint before the worker starts.
            System.Windows.Forms.Application.DoEvents()
        Else
            UltraProgressBar1.Visible = False
            lblImportInfo.Visible = False
        End If
    End Sub
#End Region
#Region "Click dle tlačítka cancel "
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region
#Region "Background worker - DoWork  "
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim Uhrady As FormatDefinition.Uhrady = New FormatDefinition.Uhrady
        Dim UhradaItem As FormatDefinition.Uhrada = Nothing
        Dim IDFaktura As Integer
        ' vytvoření kolekce pro chybně importované záznamy 
        Dim ImportErrorCollection As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection
        ' vytvoření kolekce pro nenaimportované účetní doklady 
        Dim UnSuccessfulImport As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection
        Dim SuccessfulImport As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection
        Dim TMPCastka As Double
        Dim VS As String
        Dim DatumUhrady As Date
        Dim Uhrada As Double
        Dim UhradaCelkem As Double
        Dim Done As Integer = 0
        Dim CastkaUhradaCheck As Boolean
        Dim CiziMenaOK As Boolean
        Dim DatumCheck As Boolean
        Dim ImportVS As ImportDoklady.ResultFromGetFakturaIDFromVS


        Try

            ' Reads the data source forward once. Each field is fetched by the column name shown
            ' in the matching combo.
            While CtlDataSource1.Data.Read()

                ' VS <LS:189#>
                VS = Trim(CtlDataSource1.Data(cbo_VarSymbol.SelectedItem.DisplayText) & "")

                ' Datum platby <LS:192#>
                If Trim(CtlDataSource1.Data(cbo_Datum.SelectedItem.DisplayText) & "").Length = 0 Then
                    DatumCheck = False
                Else
                    ' CDate uses the current culture. Text that is not a date throws, the Catch
                    ' below returns a failed result, and no payment has been created yet because
                    ' creation happens after the loop.
                    DatumUhrady = CDate(Trim(CtlDataSource1.Data(cbo_Datum.SelectedItem.DisplayText) & ""))
                    DatumCheck = True

                End If
                ' Uhrada <LS:190 >
                Uhrada = Core.NETCore.Database.cSysnum(RemoveCurrency(CtlDataSource1.Data(cbo_Uhrada.SelectedItem.DisplayText) & ""))

                '<LS:191> Bug 5096 <LS:191>
                UhradaCelkem = Core.NETCore.Database.cSysnum(RemoveCurrency(Trim(CtlDataSource1.Data(cbo_UhradaCelkem.SelectedItem.DisplayText) & "")))


                '<LS:191#> Bug 5096 <LS:191#>
                If Trim(CtlDataSource1.Data(cbo_CiziMena.SelectedItem.DisplayText) & "").Length = 0 Then
                    CiziMenaOK = False
                Else
                    CiziMenaOK = True
                End If


                '1.) načíst hodnoty z tabulky, pokud je var. sym.Datum Cena ruzne od nulova Nazev zboziNE prazdny
                ' vytvoreni zaznamu
                If VS.ToString.Length <> 0 And DatumCheck = True And UhradaCelkem <> 0 And Uhrada <> 0 Then
                    ImportVS = ImportDoklady.GetFakturaIDFromVSWithCheck(VS, Core.NETCore.Doklady.Vydane.Enums.Typy._VF_FA, -1)

                    ' When the lookup fails, its message goes into the error list and the row
                    ' produces no payment.
                    If ImportVS.Result = ImportDoklady.ResultsFromGetFakturaIDFromVS.Uspesne Then
                        IDFaktura = ImportVS.ID

                        ' bug 7140 
                        TMPCastka = UniversalController.Castka(IDFaktura).Castka_Uhrazeno


                        ' The comparison depends on the sign of the total. For a positive total,
                        ' the check passes once the paid amount reaches the total. For a negative
                        ' total, it passes once the paid amount is at or below it.
                        If UhradaCelkem > 0 Then
                            CastkaUhradaCheck = TMPCastka >= UhradaCelkem
                        Else
                            CastkaUhradaCheck = TMPCastka <= UhradaCelkem
                        End If

                        ' '' TMPCastka má hodnotu po uhrazení <LS:208#> Bug 5096 <LS:208#>

                        '<LS:212#> BUG ID 5617. <LS:212#>
                        If CastkaUhradaCheck = False And (TMPCastka - Uhrada) <> 0 Then
                            ' pokud je celka uhrada větší než už uhrazena , a měna se shoduje , pak uhrazena =0
                            'Id doklad, TMPCelkemUhrada, 0
                            'vytvoření úhrady <LS:209#>

                            Uhrady.Add(New FormatDefinition.Uhrada(DatumUhrady, IDFaktura, Uhrada - TMPCastka, 0, CiziMenaOK))
                            SuccessfulImport.Add(VS)
                        Else
                            UnSuccessfulImport.Add(VS)
                        End If

                    Else

                        ' pokud se nenajde doklad <LS:206#> Bug 5096 <LS:206#>
                        ImportErrorCollection.Add(String.Format("Úhradu s variabilním symbolem {0} se nepodařilo naimportovat protože {1}", VS, ImportVS.message))
                    End If

                Else
                    ' pokud je hodnota ceny prazdna nebo rovna nula tak se zaznam nenapumnportuje <LS:203#> <LS:204#> Bug 5096 <LS:204#> <LS:203#>
                    UnSuccessfulImport.Add(VS)
                    '<LS:204#> Bug 5096 <LS:204#>
                End If
                ' Counts every row, including skipped and failed ones, so the value runs from 1 up
                ' to the row count set as the bar's maximum.
                Done = Done + 1
                bg.ReportProgress(Done, String.Format("Probíhá zpracování položky {0} z {1}...", Done, CtlDataSource1.DataRowsCount))
            End While

            Dim i As Integer = 1

            ' Payments are created only after every row has been read, and the loop indexes the
            ' collection from 1. If a creation throws midway, the payments made before it remain
            ' and the result is reported as failed.
            For i = 1 To Uhrady.Count
                UhradaItem = Uhrady.Item(i)
                Core.Uhrady.Uhrada.CreateByImport(UhradaItem.IDDoklad, UhradaItem.Castka, UhradaItem.DatumUhrady, UhradaItem.IsCizi, False)
            Next

            e.Result = New IxleZa.EDI.Import.ImportResponse(True, Nothing, SuccessfulImport, UnSuccessfulImport, ImportErrorCollection)
        Catch ex As Exception
            ' The lists gathered so far are still returned, but the exception itself is not passed
            ' into the response.
            e.Result = New IxleZa.EDI.Import.ImportResponse(False, Nothing, SuccessfulImport, UnSuccessfulImport, ImportErrorCollection)

        End Try
    End Sub
    ''' <summary>
    ''' Cuts a trailing currency code from an amount. The limit is the first letter, and the part
    ''' before it is trimmed. Example: "100 Kč" has 'K' at index
    ''' 4, so a = 4 and the result is "100".
    ''' </summary>
    Public Shared Function RemoveCurrency(ByVal s As String) As String
        Dim i As Integer
        Dim a As Integer = 0
        ' i is for iteration ; a is the limit
        ' finding the first currency sign "
        For i = 0 To s.Length - 1
            If Char.IsLetter(s.Chars(i)) Then
                a = i
                Exit For
            End If
        Next
        ' Conditional that deletes the second "
        If a <> 0 Then
            Return s.Substring(0, a).Trim()
        Else
            Return s
        End If
    End Function

#End Region

    ''' <summary>
    ''' Runs on the UI thread. ProgressPercentage carries the processed row count from DoWork, which
    ''' matches the bar's maximum.
    ''' </summary>
    Private Sub bg_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ProgressChanged

        '<LS:203#>
        lblImportInfo.Text = CStr(e.UserState)

        UltraProgressBar1.Value = e.ProgressPercentage
        System.Windows.Forms.Application.DoEvents()
    End Sub


#Region " Background worker - Completed"
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' Finished is set before SetTlacitka, so after any outcome only the close button stays
        ' enabled.
        Finished = True
        SetTlacitka()
        ' DoWork sets Result in both its Try and its Catch, so the cast here always receives an
        ' ImportResponse.
        If CType(e.Result, IxleZa.EDI.Import.ImportResponse).Successfully = True Then

            ' zobrazeni obrazovky s vysledkem importu <LS:190#>
            ImportResult = New FrmImportResult(CtlDataSource1.File, CType(e.Result, IxleZa.EDI.Import.ImportResponse).SuccessfulAdd, CType(e.Result, IxleZa.EDI.Import.ImportResponse).IgnoredAdd, CType(e.Result, IxleZa.EDI.Import.ImportResponse).UnSuccessfulAdd)
            ImportResult.ShowDialog()
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Nastala chyba při importu." & Chr(13) & Chr(10) & CType(e.Result, IxleZa.EDI.Import.ImportResponse).Description, MsgBoxStyle.Critical, Nothing, "")
        End If
    End Sub
#End Region
    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        ' The checks run in the same order as the mapping fields and stop at the first combo left
        ' empty. This also guarantees SaveSettings can read all five selections.
        If cbo_VarSymbol.SelectedItem Is Nothing Then
            '<LS:188#>
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec pro variabilni symbol.", MsgBoxStyle.Information, Nothing, "")

            Exit Sub
        End If
        If cbo_Datum.SelectedItem Is Nothing Then
            '<LS:200#>
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec pro datum.", MsgBoxStyle.Information, Nothing, "")

            Exit Sub
        End If
        If cbo_Uhrada.SelectedItem Is Nothing Then
            '<LS:201#>
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec pro uhradu.", MsgBoxStyle.Information, Nothing, "")

            Exit Sub
        End If
        If cbo_UhradaCelkem.SelectedItem Is Nothing Then
            '<LS:201#> Bug 5096<LS:201#>
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec pro celkovou sumu dokladu.", MsgBoxStyle.Information, Nothing, "")

            Exit Sub
        End If

        If cbo_CiziMena.SelectedItem Is Nothing Then
            '<LS:202#> Bug 5096 <LS:202#>
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec s cizí měnou.", MsgBoxStyle.Information, Nothing, "")

            Exit Sub
        End If

        ' Started must be set before SetProgress and SetTlacitka so that they show progress and
        ' lock the inputs. The mapping is saved before the worker runs, so it persists even if the
        ' import fails.
        Started = True
        SetProgress()
        SetTlacitka()
        SaveSettings()
        bg.RunWorkerAsync()
    End Sub


#Region " LoadSettings"
    Private Sub LoadSettings()
        Dim cmd As New SqlCommand
        Dim arr() As String = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' The stored value holds the five column names in the order SaveSettings writes them:
            ' variable symbol, date, payment, total, foreign currency.
            cmd.CommandText = "select SET_VALUE from EDI_SETTINGS_Pohoda where SET_ID = 100"
            Dim r As SqlDataReader = cmd.ExecuteReader()
            If r.Read Then
                arr = Split(CStr(r("SET_VALUE")), ";")
                ' FindString matches by prefix and returns -1 when no item matches, which clears
                ' the selection. A stored value with fewer than five parts throws on indexing, and
                ' the Catch reports it.
                cbo_VarSymbol.SelectedIndex = cbo_VarSymbol.FindString(arr(0).ToString)
                cbo_Datum.SelectedIndex = cbo_Datum.FindString(arr(1).ToString)
                cbo_Uhrada.SelectedIndex = cbo_Uhrada.FindString(arr(2).ToString)
                cbo_UhradaCelkem.SelectedIndex = cbo_UhradaCelkem.FindString(arr(3).ToString)
                cbo_CiziMena.SelectedIndex = cbo_CiziMena.FindString(arr(4).ToString)
            End If
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

#End Region
#Region " SaveSettings"
    Private Sub SaveSettings()
        Dim sb As StringBuilder = New StringBuilder
        Dim i As Integer = 0
        Dim cmd As New SqlCommand
        sb.Append(Me.cbo_VarSymbol.SelectedItem.DisplayText & ";")
        sb.Append(Me.cbo_Datum.SelectedItem.DisplayText & ";")
        sb.Append(Me.cbo_Uhrada.SelectedItem.DisplayText & ";")
        sb.Append(Me.cbo_UhradaCelkem.SelectedItem.DisplayText & ";")
        sb.Append(Me.cbo_CiziMena.SelectedItem.DisplayText)

        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Counts the existing rows to choose between an insert and an update, so a single
            ' settings row with SET_ID 100 is kept.
            cmd.CommandText = "select count(*) from  EDI_SETTINGS_Pohoda where SET_ID = 100"
            i = CInt(Val(cmd.ExecuteScalar & ""))
            If i = 0 Then
                cmd.CommandText = "INSERT INTO EDI_SETTINGS_Pohoda (SET_ID,SET_VALUE,Poznamka) VALUES ( 100,@SetValue,'Nataveni import uhrad Pohoda')"
            Else
                cmd.CommandText = "UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE = @SetValue WHERE SET_ID = 100;"
            End If
            ' Added after the statement is chosen, because both the insert and the update use
            ' @SetValue.
            cmd.Parameters.AddWithValue("@SetValue", sb.ToString)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
#End Region
End Class
