' Drives a print dialog for one document type group. Nacist fills the document, printer, quality
' and paper-source combos and must run before any button is used, because printing reads their
' selected items. Changing the document loads that document's stored copies, printer, quality and
' paper source into the controls. Print and preview both take the record key from the form's Tag.
Imports Ciselniky.Cenik
Imports Core.EnumsDescription
Imports Core.VB6Interface
Imports Ixleza.Controls
Imports Core.Enums
Imports Core.CurrentConnection
Imports Core.Ciselniky.Messages

Public Class Tisk_ProtokolChyb
    ''' <summary>
    ''' Group number passed to GetList_AvailableDocs, so only documents of group 17 are offered.
    ''' </summary>
    Public Const PrintGroup As Integer = 17

    Dim i_DokladCislo As String
    Dim i_DokladOdberatel As String
    Dim i_DokladCastka As Double

    Dim i_ID_Kontakt As Integer
    Dim i_ID_Doprava As Integer
    Dim i_ID_Prijemce As Integer

    Sub Nacist()
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1)
        Try
            ' The printer is preselected from the stored setting of whichever document ended up
            ' selected; if there is no selection or no setting, the Catch lists printers with no
            ' preselection.
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna, "")
        End Try
        Core.Printing.UI.GetList_Quality(CboKvalita)
        Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru)
    End Sub
    ''' ------------------------------------------------------------------------------------------------
    ''' <summary>
    '''   Tisk na tiskarnu
    ''' </summary>
    ''' ------------------------------------------------------------------------------------------------
    Sub Print()

        ' Val(Me.Tag) gives the record key, so Tag must hold it before printing. The title is
        ' localized string 1407 followed by the customer field.
        Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, Core.Translator.LocalizedString(1407) & " " & i_DokladOdberatel, Val(Me.Tag), , , , , CurrentUser.UserName, CboTiskarna.SelectedItem.DataValue, CInt(nm_Kopie.Value), CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue)

    End Sub

    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub
    ''' ------------------------------------------------------------------------------------------------
    ''' <summary>
    '''  Zmena vyberu VF  
    ''' </summary>
    ''' ------------------------------------------------------------------------------------------------
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any failure, such as no selection or a missing setting, is swallowed, and steps already
        ' applied stay in place.
        Try
            With Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue))
                nm_Kopie.Value = CInt(.Copies)
                Set_Printer(.Printer)
                Set_Quality(Val(.Quality))
                Set_PaperSource(Val(.PaperSource))
            End With
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The first printer whose display text equals the name wins; with no match the current
    ''' selection is kept.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Dim i As Integer
        For i = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    Private Sub Set_PaperSource(ByVal Source As PrintPaperSource)
        Dim i As Integer
        For i = 0 To CboZdrojPapiru.Items.Count - 1
            ' Matches on DataValue, the same way as Set_Quality; with no match the selection is
            ' left unchanged.
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        Dim i As Integer
        For i = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            ' Preview passes the printer's display text, whereas Print passes its DataValue;
            ' errors are shown in a message box.
            Core.Printing.Print.NahledTisk(CInt(CboDokument.SelectedItem.DataValue), Val(Me.Tag), , , , , CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.QryType_Prufil, "Faktura : " & i_DokladCislo)
        Catch
            MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
End Class
