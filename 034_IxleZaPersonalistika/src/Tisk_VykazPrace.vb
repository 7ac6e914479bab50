' Sets up and runs printing of the monthly work report for one user. Nacist stores the user, month
' and year and fills the document, printer, quality and paper-source combos, so it must run before
' Print, preview or settings, which read those combos' selected items. Choosing a document loads
' its saved copies, printer, quality and paper source into the controls. Print and the preview
' button build the same Print_VykazPrace filter from the stored user, month and year and pass it
' with the chosen options to Core.Printing.
Imports System
Imports Core
Imports Ixleza.Controls.UI

''' <summary>
''' Tisk Vykazu prace
''' </summary>
Public Class Tisk_VykazPrace
    ''' <summary>
    ''' ciselnik tisknutych pornaci
    ''' </summary>
    Public Const PrintGroup As Integer = 34


#Region "Deklarace"
    ''' <summary>
    ''' These three values are set only by Nacist and are concatenated into the report filter, so
    ''' they stay 0 until Nacist has run.
    ''' </summary>
    Private iUzivatelID As Integer
    Private iMesic As Integer
    Private iRok As Integer
    Private i_DokladCislo As String
    Private i_DokladCastka As Double
    Private i_ID_Kontakt As Integer
#End Region

    Public Sub Nacist(ByVal userID As Integer, ByVal mesic As Integer, ByVal rok As Integer)
        iUzivatelID = userID
        iMesic = mesic
        iRok = rok
        ' DoEvents lets pending window messages, such as repaints, run between the slower combo
        ' fills.
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)

        Try
            ' If reading the selected document's stored printer throws, for example when no
            ' document is selected, the catch fills the printer list with an empty preferred
            ' printer instead.
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.Default)
            System.Windows.Forms.Application.DoEvents()
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
            System.Windows.Forms.Application.DoEvents()
        End Try

        System.Windows.Forms.Application.DoEvents()
        ' High quality and the Thick paper source are preselected here; a later document change
        ' can replace them with that document's stored values.
        Core.Printing.UI.GetList_Quality(Me.CboKvalita, Core.Printing.Enums.Quality.High)
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_PaperSource(Me.CboZdrojPapiru, Core.Enums.PrintPaperSource.Thick)

    End Sub

    Public Sub Print()
        ' For month 3 and user 12 this gives "{Print_VykazPrace.Mesic} = 3 and
        ' {Print_VykazPrace.ID_User} = 12 and {Print_VykazPrace.Rok} = " followed by the year.
        Dim Where As String = "{Print_VykazPrace.Mesic} = " & iMesic & " and {Print_VykazPrace.ID_User} = " & iUzivatelID & " and {Print_VykazPrace.Rok} = " & iRok
        ' When ChkNetiskDoklad is ticked, Print sends nothing.
        If Not ChkNetiskDoklad.Checked Then
            Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Faktura : " & i_DokladCislo, Where, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, Me.CboKvalita.SelectedItem.DataValue, Me.CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.Default)
        End If
    End Sub


#Region "Control events"

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any failure, such as no selection or no stored setting, is swallowed and leaves the
        ' controls as they were.
        Try
            Dim PrintSettingIndex = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            Me.nm_Kopie.Value = PrintSettingIndex.Copies
            Me.Set_Printer(PrintSettingIndex.Printer)
            ' Val turns the stored text into a number; text that is not numeric gives 0, which
            ' then matches nothing or the item whose value is 0.
            Me.Set_Quality(Val(PrintSettingIndex.Quality))
            Me.Set_PaperSource(Val(PrintSettingIndex.PaperSource))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Picks the first printer whose display text equals the name; with no match the selection is
    ''' left unchanged.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Matches by DataValue rather than display text; the first equal item wins.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
        For i As Integer = 0 To Me.CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)
        For i As Integer = 0 To Me.CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Dim Where As String = "{Print_VykazPrace.Mesic} = " & iMesic & " and {Print_VykazPrace.ID_User} = " & iUzivatelID & " and {Print_VykazPrace.Rok} = " & iRok
            ' Unlike Print, the preview passes the printer's display text and does not use the
            ' copies, quality or paper source controls.
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Where, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Vysledek_print, "Faktura : " & i_DokladCislo)

        Catch
            ' Errors from building or showing the preview are reported to the user instead of
            ' propagating.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

#End Region

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged

    End Sub
End Class
