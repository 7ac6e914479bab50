' Prints cash summary documents from print_UCTO_Pokladna for a chosen year and month, split by
' ID_Druh (1 for the ChkPrijmovy… boxes, 2 for the ChkVydajovy… boxes), either as per-day reports
' or as one report for the whole month. The constructor fills the year and month pickers. Nacist
' then loads the four document lists and the printer, quality and paper-source lists, and
' SetTlacitka enables controls to match the check boxes and options. Print reads these shared
' controls and, for each ticked check box, builds a record-selection formula and hands it to
' Core.Printing.Print.Print. Choosing a document in CboDokument copies that document's stored
' print settings back into the printer, copies, quality and paper-source controls.
Imports Core.CurrentConnection.mdCurrent
Imports Infragistics.Win.UltraWinGrid
Public Class Tisk_SouhrneDoklady
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Dim i As Integer
        ' Each item uses the year as both its value and its display text, so the list runs from
        ' 1990 to 2030.
        For i = 1990 To 2030
            CboUCTRok.Items.Add(i, i)
        Next i

        ' Preselects the current year. If today's year is outside 1990–2030, nothing is selected.
        For i = 0 To CboUCTRok.Items.Count - 1
            If CboUCTRok.Items(i).DataValue = Now.Year Then
                CboUCTRok.SelectedIndex = i
                Exit For
            End If
        Next

        Core.Periody.UI.SeznamMesicu(Me.CboUCTMesic, Now.Month, False, True)

        ' Nacist runs before SetTlacitka, so the document combos are already filled when they are
        ' enabled or disabled.
        Nacist()
        SetTlacitka()
    End Sub

    Private Sub Nacist()
        ' Each of the four document combos gets its own list, requested with a different number.
        ' DoEvents lets the form repaint between the loads.
        Core.Printing.UI.GetList_AvailableDocs(55, CboDokument, -1, False, True)
        Application.DoEvents()

        Core.Printing.UI.GetList_AvailableDocs(56, CboDokument2, -1, False, True)
        Application.DoEvents()

        Core.Printing.UI.GetList_AvailableDocs(57, CboDokument3, -1, False, True)
        Application.DoEvents()

        Core.Printing.UI.GetList_AvailableDocs(58, CboDokument4, -1, False, True)
        Application.DoEvents()


        ' Preselects the printer stored for the document currently chosen in CboDokument. If there
        ' is no selected item or no stored setting, the exception falls to the Catch, which loads
        ' the printer list with an empty printer name.
        Try
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.NeVybrano)
            Application.DoEvents()

        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.NeVybrano)
            Application.DoEvents()

        End Try
        Application.DoEvents()


        ' Quality starts at the system-default entry, and the paper source starts at NeVybrano.
        Core.Printing.UI.GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.Nastaveni_Podle_Systemu)
        Application.DoEvents()


        Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru, Core.Enums.PrintPaperSource.NeVybrano)
    End Sub

    ''' <summary>
    ''' Runs up to four independent blocks in fixed order: per-kind-1 reports, per-kind-2 reports,
    ''' the month report for kind 1, and the month report for kind 2. Every block reuses the same
    ''' printer, copy count, quality and paper source. Any combination of check boxes can be ticked,
    ''' and each ticked one produces its own print calls.
    ''' </summary>
    Public Sub Print()

        Dim Filter As String
        If ChkPrijmovyDoklad.Checked = True Then
            If OptMesic.Checked Then
                Dim i As Integer
                ' Issues one print call per day number 1 to 31, whatever the month's length. For
                ' example, in April the call for day 31 carries a filter that no date matches.
                For i = 1 To 31
                    Filter = " year({print_UCTO_Pokladna.Datum_ZeDne}) = " & CboUCTRok.Value & " and " & _
                                    " month({print_UCTO_Pokladna.Datum_ZeDne}) =  " & CboUCTMesic.SelectedItem.DataValue & "  and " & _
                                    " day({print_UCTO_Pokladna.Datum_ZeDne}) = " & i & " AND  {print_UCTO_Pokladna.ID_Druh} = 1 "

                    Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Souhrný pokladní doklad ", Filter, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.NeVybrano)
                Next

            ElseIf OptDen.Checked Then

                ' Per-day mode prints only the single day entered in nm_Den.
                Filter = " year({print_UCTO_Pokladna.Datum_ZeDne}) =  " & CboUCTRok.Value & "  and " & _
                                    " month({print_UCTO_Pokladna.Datum_ZeDne}) = " & CboUCTMesic.SelectedItem.DataValue & " and " & _
                                    " day({print_UCTO_Pokladna.Datum_ZeDne}) = " & nm_Den.Value & " AND  {print_UCTO_Pokladna.ID_Druh} = 1 "

                Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Souhrný pokladní doklad ", Filter, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.NeVybrano)

            End If
        End If

        ' Mirrors the block above with ID_Druh = 2 and the document from CboDokument2.
        If ChkVydajovyDoklad.Checked Then
            If OptMesic.Checked Then
                Dim i As Integer
                For i = 1 To 31
                    Filter = " year({print_UCTO_Pokladna.Datum_ZeDne}) =  " & CboUCTRok.Value & "  and " & _
                                       " month({print_UCTO_Pokladna.Datum_ZeDne}) = " & CboUCTMesic.SelectedItem.DataValue & " and " & _
                                       " day({print_UCTO_Pokladna.Datum_ZeDne}) = " & i & " AND  {print_UCTO_Pokladna.ID_Druh} = 2 "

                    Core.Printing.Print.Print(CboDokument2.SelectedItem.DataValue, "Souhrný pokladní doklad ", Filter, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.NeVybrano)

                Next
            ElseIf OptDen.Checked Then
                Filter = " year({print_UCTO_Pokladna.Datum_ZeDne}) =  " & CboUCTRok.Value & "  and " & _
                                       " month({print_UCTO_Pokladna.Datum_ZeDne}) = " & CboUCTMesic.SelectedItem.DataValue & " and " & _
                                       " day({print_UCTO_Pokladna.Datum_ZeDne}) = " & nm_Den.Value & " AND  {print_UCTO_Pokladna.ID_Druh} = 2 "

                Core.Printing.Print.Print(CboDokument2.SelectedItem.DataValue, "Souhrný pokladní doklad ", Filter, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.NeVybrano)
            End If
        End If


        ' Computes the first day of the following month as the exclusive upper bound. For example,
        ' year 2024 and month 12 give DoMesic 13, which wraps to DoMesic 1 and DoRok 2025, so the
        ' range becomes 2024-12-01 up to 2025-01-01.
        If ChkPrijmovyDokladMesic.Checked Then

            Dim DoRok As Integer = CInt(CboUCTRok.Value)
            Dim DoMesic As Integer = CInt(CboUCTMesic.SelectedItem.DataValue) + 1
            If DoMesic > 12 Then
                DoMesic = 1
                DoRok = DoRok + 1
            End If

            ' The range is half-open (>= start, < next month's start), so records at midnight on
            ' the 1st of the next month are excluded and every time on the last day is included.
            Filter = "         {print_UCTO_Pokladna.Datum_ZeDne} >=  DateTime(" & CboUCTRok.Value & ", " & CboUCTMesic.SelectedItem.DataValue & ",1 , 00, 00, 00)   and " & _
                               "       {print_UCTO_Pokladna.Datum_ZeDne} < DateTime(" & DoRok & ", " & DoMesic & ",1 , 00, 00, 00) and " & _
                               "       {print_UCTO_Pokladna.ID_Druh} = 1 "

            Core.Printing.Print.Print(CboDokument3.SelectedItem.DataValue, "Souhrný pokladní doklad za měsíc ", Filter, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.NeVybrano)


        End If

        ' Same month range as above, but for ID_Druh = 2 and printed with CboDokument4.
        If ChkVydajovyDokladMEsic.Checked Then

            Dim DoRok As Integer = CInt(CboUCTRok.Value)
            Dim DoMesic As Integer = CInt(CboUCTMesic.SelectedItem.DataValue) + 1
            If DoMesic > 12 Then
                DoMesic = 1
                DoRok = DoRok + 1
            End If

            Filter = "         {print_UCTO_Pokladna.Datum_ZeDne} >=  DateTime(" & CboUCTRok.Value & ", " & CboUCTMesic.SelectedItem.DataValue & ",1 , 00, 00, 00)   and " & _
                               "       {print_UCTO_Pokladna.Datum_ZeDne} < DateTime(" & DoRok & ", " & DoMesic & ",1 , 00, 00, 00) and " & _
                               "       {print_UCTO_Pokladna.ID_Druh} = 2 "

            Core.Printing.Print.Print(CboDokument4.SelectedItem.DataValue, "Souhrný pokladní doklad za měsíc ", Filter, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.NeVybrano)


        End If
    End Sub


    ''' <summary>
    ''' Both buttons are disabled while Print runs. This stops a second print or a close from being
    ''' triggered mid-job, and they are re-enabled once Print returns.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Me.BtnTisk.Enabled = False
        Me.BtnStorno.Enabled = False
        Print()
        Me.BtnTisk.Enabled = True
        Me.BtnStorno.Enabled = True
    End Sub

    ''' <summary>
    ''' Any exception, such as having no selected item, is swallowed, and the controls keep their
    ''' previous values. Val turns the stored quality and paper source into numbers that are matched
    ''' against the combo DataValues.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            Dim tmpPrint As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)

            nm_Kopie.Value = tmpPrint.Copies

            Set_Printer(tmpPrint.Printer)


            Set_Quality(Val(tmpPrint.Quality))

            Set_PaperSource(Val(tmpPrint.PaperSource))

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Matches on DisplayText rather than DataValue. If no item matches, the current selection is
    ''' left unchanged.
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

    ''' <summary>
    ''' Selects the first item whose DataValue equals Source. If none matches, the current selection
    ''' stays.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)

        Dim i As Integer
        For i = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works like Set_PaperSource, but for the quality list.
    ''' </summary>
    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)

        Dim i As Integer
        For i = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The preview always uses CboDokument and the single day in nm_Den. Its filter has no ID_Druh
    ''' condition, and it passes the printer's DisplayText instead of its DataValue. Errors are
    ''' shown to the user in a message box instead of being propagated.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Dim Filter As String = " year({print_UCTO_Pokladna.DAtum_ZeDne}) = " & CboUCTRok.Value & " and  month({print_UCTO_Pokladna.DAtum_ZeDne}) = " & CboUCTMesic.SelectedItem.DataValue & " and  day({print_UCTO_Pokladna.DAtum_ZeDne}) = " & nm_Den.Value & " "

            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Filter, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Aktualni_Pohled, "Souhrný pokladní doklad")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Each settings button opens the report settings for the document selected in its matching
    ''' combo.
    ''' </summary>
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub


    Private Sub BtnSeting2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting2.Click
        Core.Printing.UI.EditReportSeting(CboDokument2.SelectedItem.DataValue)
    End Sub

    Private Sub ChkPrijmovyDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPrijmovyDoklad.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub ChkVydajovyDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVydajovyDoklad.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptDen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDen.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptMesic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMesic.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' nm_Den is usable only in per-day mode. CboDokument and CboDokument2 follow their check
    ''' boxes, while CboDokument3 and CboDokument4 are not changed here.
    ''' </summary>
    Private Sub SetTlacitka()
        If OptDen.Checked = True Then
            nm_Den.Enabled = True
        Else
            nm_Den.Enabled = False
        End If

        If ChkPrijmovyDoklad.Checked = True Then
            CboDokument.Enabled = True
        Else
            CboDokument.Enabled = False
        End If

        If ChkVydajovyDoklad.Checked = True Then
            CboDokument2.Enabled = True
        Else
            CboDokument2.Enabled = False
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub BtnSeting3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting3.Click
        Core.Printing.UI.EditReportSeting(CboDokument3.SelectedItem.DataValue)
    End Sub

    Private Sub BtnSeting4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting4.Click
        Core.Printing.UI.EditReportSeting(CboDokument4.SelectedItem.DataValue)
    End Sub
End Class
