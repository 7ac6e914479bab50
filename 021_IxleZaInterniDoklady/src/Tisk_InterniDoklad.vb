' Shows print options for one internal document and sends it to print or preview. The constructor
' stores the document ID and fills the report, printer, quality and paper-source combos. Whenever
' the chosen report changes, its saved copies, printer, quality and paper source are applied to
' the controls. Print and preview use the same selection formula, which restricts the report views
' to this document and the current user. Every action reads the combos' selected items, so each
' one depends on the loading done in the constructor.
Imports Core
Imports Core.General
Imports Core.Printing
Imports Core.Enums
Public Class Tisk_InterniDoklad

    ''' <summary>
    ''' Report group passed to GetList_AvailableDocs to decide which reports the dialog offers.
    ''' </summary>
    Public Const PrintGroup As Integer = 50

    ''' <summary>
    ''' Holds -1 until the constructor stores the ID, which is then concatenated into every
    ''' selection formula.
    ''' </summary>
    Dim iIDDoklad As Integer = -1

    Public Sub New(ByVal IDDoklad As Integer)
        MyBase.New()
        InitializeComponent()
        iIDDoklad = IDDoklad
        ' Runs after InitializeComponent because it fills controls that InitializeComponent
        ' creates.
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Application.DoEvents()
            Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)

            Try
                ' If no report is selected or its setting lookup throws, the fallback below lists
                ' the printers with none preselected.
                Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
                Application.DoEvents()
            Catch
                Printing.UI.GetList_Printers(CboTiskarna)
                Application.DoEvents()
            End Try

            Application.DoEvents()
            Printing.UI.GetList_Quality(CboKvalita, Core.Printing.Enums.Quality.Draft)
            Application.DoEvents()
            Printing.UI.GetList_PaperSource(CboZdrojPapiru, Enums.PrintPaperSource.AutomaticFeed)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub Print()
        Dim sExterniWhere As String = ""
        ' The ID appears twice so that both the header view and the item view are filtered to the
        ' same document. For example, document 15 and user 3 give "{v_UCTO_LikvidaceDokladu.ID} =
        ' 15 and {v_UCTO_LikvidaceDokladu_Polozky.ID_Doklad} = 15 and {v_UZIVATELE_Jmeno.ID} = 3
        ' ".
        sExterniWhere = "{v_UCTO_LikvidaceDokladu.ID} = " & iIDDoklad & " and {v_UCTO_LikvidaceDokladu_Polozky.ID_Doklad} = " & iIDDoklad & " and {v_UZIVATELE_Jmeno.ID} = " & mdCurrent.User.ID & " "
        Printing.Print.Print(CboDokument.SelectedItem.DataValue, "InterniDoklad : ", sExterniWhere, "", "", "", "", mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, CboKvalita.SelectedItem.DataValue, CboZdrojPapiru.SelectedItem.DataValue, Enums.PrinterUseTCPServer.PrinterOrTcp)
    End Sub

    Private Sub BtnTisk_Click(sender As System.Object, e As System.EventArgs) Handles BtnTisk.Click
        Try
            ' Print has no handler of its own, so its exceptions are reported here.
            Print()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub CboDokument_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = .Copies
                Set_Printer(.Printer)
                ' Val turns the saved setting text into a number for matching against data values,
                ' and non-numeric text becomes 0.
                Set_Quality(Val(.Quality))
                Set_PaperSource(Val(.PaperSource))
            End With

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Selects the first printer whose display text equals the saved name. If nothing matches, the
    ''' current selection is kept and any error is swallowed.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim i As Integer
            For i = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Matches on data value rather than display text, and otherwise behaves the same way as
    ''' Set_Printer.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As Core.Enums.PrintPaperSource)
        Try
            Dim i As Integer
            For i = 0 To CboZdrojPapiru.Items.Count - 1
                If (CboZdrojPapiru.Items(i).DataValue = Source) Then
                    CboZdrojPapiru.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub
    Private Sub Set_Quality(ByVal Source As Printing.Enums.Quality)
        Try
            Dim i As Integer
            For i = 0 To CboKvalita.Items.Count - 1
                If (CboKvalita.Items(i).DataValue = Source) Then
                    CboKvalita.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub

    Private Sub BtnNahled_Click(sender As System.Object, e As System.EventArgs) Handles BtnNahled.Click
        Try
            Dim sExterniWhere As String = ""
            sExterniWhere = "{v_UCTO_LikvidaceDokladu.ID} = " & iIDDoklad & " and {v_UCTO_LikvidaceDokladu_Polozky.ID_Doklad} = " & iIDDoklad & " and {v_UZIVATELE_Jmeno.ID} = " & mdCurrent.User.ID & " "
            ' Preview passes the printer's display text, while Print passes its data value. The
            ' skipped argument takes its default.
            Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, sExterniWhere, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, , "Interní doklad ")
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnSeting_Click(sender As System.Object, e As System.EventArgs) Handles BtnSeting.Click
        Try
            Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
