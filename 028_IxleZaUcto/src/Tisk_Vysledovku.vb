' Print dialog for one record of the DOKLADY table, whose ID is held in the form's Tag. Nacist
' reads the record, fills the document, printer, quality and paper-source lists, and preselects
' the printer saved for the chosen document. Picking another document reapplies that document's
' saved copies, printer, quality and paper source. The print, preview and settings buttons pass
' the selected document's DataValue, and the print and preview buttons also pass the Tag ID, to
' Core.Printing. Nacist should run first, since the job title uses the partner name it loads.
Imports Core
Imports Core.Printing
Imports Core.Printing.Enums
Imports Core.Enums
Imports ADODB
Imports Core.NETCore

Public Class Tisk_Vysledovku
    Inherits Ixleza.Controls.IForm
    Public Const PrintGroup As Integer = 61
    Private i_DokladCislo As String
    Private i_DokladOdberatel As String
    Private i_DokladCastka As Double
    Private i_ID_Kontakt As Integer
    Private i_ID_Doprava As Integer
    Private i_ID_Prijemce As Integer

    Public Sub Nacist()
        GetDocInfo()
        Core.Printing.UI.GetList_AvailableDocs(Tisk_Vysledovku.PrintGroup, Me.CboDokument, -1, False, True)
        Try
            ' If nothing is selected or the lookup of the saved setting throws, the Catch fills
            ' the printer list with an empty printer name instead.
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer, -1)
        Catch
            Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", -1)
        End Try

        Core.Printing.UI.GetList_Quality(Me.CboKvalita, Quality.Vysoke)
        Core.Printing.UI.GetList_PaperSource(Me.CboZdrojPapiru, PrintPaperSource.AutoSelectedByPrinter)
    End Sub

    Public Sub Print()
        ' The job title joins the fixed label with the partner name set by GetDocInfo.
        Core.Printing.Print.Print(Me.CboDokument.SelectedItem.DataValue, "Výsledovka : " & i_DokladOdberatel, Val(Me.Tag), "", "", "", "", CurrentConnection.mdCurrent.User.UserName, Me.CboTiskarna.SelectedItem.DataValue, Me.nm_Kopie.Value, Me.CboKvalita.SelectedItem.DataValue, Me.CboZdrojPapiru.SelectedItem.DataValue, -1)
    End Sub

    Private Sub BtnTisk_Click(sender As System.Object, e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub

    Private Sub CboDokument_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Any exception is swallowed, so settings applied before the failing step stay and the
            ' rest are skipped.
            Dim tmpSeting As Core.[Shared].Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue)

            Me.nm_Kopie.Value = tmpSeting.Copies
            Set_Printer(tmpSeting.Printer)
            Set_Quality(Val(tmpSeting.Quality))
            Set_PaperSource(Val(tmpSeting.PaperSource))

        Catch
        End Try
    End Sub


    Private Sub Set_Printer(ByVal Printer As String)
        ' Printers match on DisplayText, so the saved name must equal the shown text exactly; with
        ' no match the selection stays unchanged.
        For i = 0 To Me.CboTiskarna.Items.Count - 1
            If Me.CboTiskarna.Items(i).DisplayText = Printer Then
                Me.CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_PaperSource(ByVal Source As PrintPaperSource)
        For i = 0 To Me.CboZdrojPapiru.Items.Count - 1
            ' Matches on DataValue; with no match the current selection is kept.
            If Me.CboZdrojPapiru.Items(i).DataValue = Source Then
                Me.CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_Quality(ByVal Source As Quality)
        For i = 0 To Me.CboKvalita.Items.Count - 1
            If Me.CboKvalita.Items(i).DataValue = Source Then
                Me.CboKvalita.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub GetDocInfo()
        Dim rst As New Recordset

        ' Tag goes through Val, so a Tag of "12abc" queries ID=12 and a non-numeric Tag queries
        ' ID=0.
        rst.Open("SELECT * from DOKLADY where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rst.EOF Then
            ' Appending "" turns a database Null into an empty string, which Val turns into 0.
            Me.i_ID_Doprava = Val(rst.Fields("ID_Doprava").Value & "")
            Me.i_ID_Kontakt = Val(rst.Fields("ID_Kontakt").Value & "")
            Me.i_ID_Prijemce = Val(rst.Fields("ID_Prijemce").Value & "")

            Me.i_DokladCastka = Core.NETCore.Database.cSysnum(rst.Fields("Castka").Value & "")
            ' When no row is found, these fields keep their defaults.
            Me.i_DokladOdberatel = Core.NETCore.Partneri.Partner.Nazev(Val(rst.Fields("ID_Prijemce").Value & ""))
            Me.i_DokladCislo = Trim(rst.Fields("Cislo_Dokladu").Value & "")
        End If

        rst.Close()
        rst = Nothing
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Core.Printing.Print.NahledTisk(Me.CboDokument.SelectedItem.DataValue, Val(Me.Tag), "", "", "", "", Me.CboTiskarna.SelectedItem.DisplayText, QryType.First, "Výsledovka : " & Me.i_DokladOdberatel)
        Catch
            ' Preview errors are shown in a message box rather than raised.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)
    End Sub

End Class
