' Prints or previews a stock card for one product group in the warehouse of the current session.
' The constructor stores the group ID and fills the document, printer, quality and paper source
' combo boxes. Choosing a document copies its saved print settings into those controls. Printing
' and previewing both build the same selection formula from the group ID and the session's
' warehouse ID, and pass it to the Core.Printing routines with the chosen options.
Imports Core.Printing

Public Class Tisk_SkladovaKarta_Top
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Passed to GetList_AvailableDocs so that the document combo lists only the documents of this
    ''' print group.
    ''' </summary>
    Public Const PrintGroup = 28

    ''' <summary>
    ''' Stays -1 until the constructor sets it. It is used as the ID_Produkt value in both selection
    ''' formulas.
    ''' </summary>
    Dim iIDSkupina As Integer = -1

#Region " SPUŠTĚNÍ FORMU "

    Public Sub New(ByVal IDSkupina As Integer)
        Me.InitializeComponent()
        iIDSkupina = IDSkupina
        ' Called after InitializeComponent because it fills combo boxes that must already exist.
        Nacist()
    End Sub

    Private Sub Nacist()
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        Try
            ' Preselects the printer saved for the selected document. If no document is selected
            ' or the setting lookup throws, the Catch fills the list with an empty printer name
            ' instead.
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
            System.Windows.Forms.Application.DoEvents()
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
            System.Windows.Forms.Application.DoEvents()
        End Try
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.Medium)
        System.Windows.Forms.Application.DoEvents()
        Core.Printing.UI.GetList_PaperSource(CboZdrojPapiru, Core.Enums.PrintPaperSource.FormSource)
    End Sub

#End Region

#Region "Tisk"

    Public Sub Print()
        ' The formula limits both the header and the item tables to the same warehouse and group.
        ' With warehouse 3 and group 15 it reads "{Print_SK_LEVEL_1_Header.ID_Sklad} = 3 and
        ' {Print_SK_LEVEL_1_Header.ID_Produkt} = 15 and …". Printing is skipped when
        ' ChkNetiskDoklad is checked.
        Call Create_View(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) '######################  vytvoreni filtru(pohledu)

        ' vytvoreni filtru na datatable
        Dim Filtr As String = "{Print_SK_LEVEL_1_Header.ID_Sklad} = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " and " & _
             "{Print_SK_LEVEL_1_Header.ID_Produkt} = " & iIDSkupina & "  and " & _
             "{Print_SK_LEVEL_1_Items.ID_Produkt} = " & iIDSkupina & "  and " & _
             "{Print_SK_LEVEL_1_Items.ID_Sklad} = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " "

        'tisk dokladu
        If Not ChkNetiskDoklad.Checked Then Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Skladová karta (skupina)", Filtr, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Core.Enums.PrinterUseTCPServer.UseDefault)

    End Sub

    Private Sub Create_View(ByVal produktID As Integer, ByVal skladID As Integer)

    End Sub

    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Call Print()
    End Sub

    ''' <summary>
    ''' Any error while reading the settings is swallowed, so the controls keep their previous
    ''' values.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                Me.nm_Kopie.Value = .Copies
                Call Set_Printer(.Printer)
                ' Val turns the stored text into a number before it is matched against the combo's
                ' DataValue.
                Call Set_Quality(Val(.Quality))
                Call Set_PaperSource(Val(.PaperSource))
            End With
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Matches on DisplayText, the printer name, while the quality and paper source helpers match
    ''' on DataValue. If nothing matches, the current selection is left unchanged.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)

        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items.Item(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit Sub
            End If
        Next

    End Sub

    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)

        For i As Integer = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items.Item(i).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = i
                Exit Sub
            End If
        Next

    End Sub

    Private Sub Set_Quality(ByVal Source As Core.Printing.Enums.Quality)

        For i As Integer = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items.Item(i).DataValue = Source Then
                CboKvalita.SelectedIndex = i
                Exit Sub
            End If
        Next

    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try

            ' The formula repeats the one in Print, so a change must be made in both places.
            ' Preview passes the printer's DisplayText, whereas Print passes its DataValue.
            Call Create_View(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) '######################  vytvoreni filtru(pohledu)

            ' vytvoreni filtru na datatable
            Dim Filtr As String = "{Print_SK_LEVEL_1_Header.ID_Sklad} = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " and " & _
                 "{Print_SK_LEVEL_1_Header.ID_Produkt} = " & iIDSkupina & "  and " & _
                 "{Print_SK_LEVEL_1_Items.ID_Produkt} = " & iIDSkupina & "  and " & _
                 "{Print_SK_LEVEL_1_Items.ID_Sklad} = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " "


            'tisk nahledu
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Filtr, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Report, "Skladová karta (skupina)")

        Catch
            ' Shows the error text to the user instead of letting it propagate.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        ' Edits the stored settings of the selected document. These are the same settings that
        ' CboDokument_ValueChanged reads.
        Call Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

#End Region

End Class
