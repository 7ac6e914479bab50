' Dialog that lets the user pick a report from print group 1500 and a printer, then previews or
' prints one supplier shipment. The caller sets Tag to the shipment ID and calls Nacist to fill
' both combos before showing it. Both buttons build the report filter from Tag through Filtr and
' pass the selected report's DataValue. Any failure, including an empty selection, goes to the
' shared error handler instead of escaping the click.
Imports Core
Imports Core.Enums
''' <summary>
''' Tisk zasilky dodavateli: Tag nese ID zasilky (ZASILKY_DODAVATEL.ID); Nacist naplni tiskopisy
''' skupiny PrintGroup a tiskarny, Nahled a Tisk tisknou zasilku vybranym tiskopisem.
''' </summary>
Public Class TiskZasilkaDodavatel
    Inherits Ixleza.Controls.IForm

    Public Const PrintGroup As Integer = 1500

    Private ReadOnly CboDokument As New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ReadOnly CboTiskarna As New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents BtnNahled As New Button With {.Text = "Náhled"}
    ''' <summary>
    ''' DialogResult.OK makes a click also close the dialog when it is shown modally, even if
    ''' printing failed.
    ''' </summary>
    Private WithEvents BtnTisk As New Button With {.Text = "Tisk", .DialogResult = DialogResult.OK}
    Private ReadOnly BtnStorno As New Button With {.Text = "Storno", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Tisk zásilky"
        ClientSize = New Size(360, 110)
        CboDokument.SetBounds(10, 10, 340, 21)
        CboTiskarna.SetBounds(10, 40, 340, 21)
        BtnNahled.SetBounds(110, 75, 75, 25) : BtnTisk.SetBounds(190, 75, 75, 25) : BtnStorno.SetBounds(275, 75, 75, 25)
        Controls.AddRange(New Control() {CboDokument, CboTiskarna, BtnNahled, BtnTisk, BtnStorno})
        CancelButton = BtnStorno
    End Sub

    Private ReadOnly Property Filtr As String
        Get
            ' Val reads the leading number of Tag, so Tag "42" gives the filter
            ' {ZASILKY_DODAVATEL.ID} = 42, while an empty or non-numeric Tag gives ID 0.
            Return "{ZASILKY_DODAVATEL.ID} = " & CInt(Val(Tag & ""))
        End Get
    End Property

    Public Sub Nacist()
        Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        Printing.UI.GetList_Printers(CboTiskarna)
    End Sub

    Private Sub BtnNahled_Click(sender As Object, e As EventArgs) Handles BtnNahled.Click
        Try
            ' Preview passes the printer's display text, whereas Tisk passes its DataValue.
            Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Filtr, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, , "Zásilka ")
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnTisk_Click(sender As Object, e As EventArgs) Handles BtnTisk.Click
        Try
            Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Zásilka : ", Filtr, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, 1, Core.Printing.Enums.Quality.Draft, PrintPaperSource.AutomaticFeed, PrinterUseTCPServer.PrinterOrTcp)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
