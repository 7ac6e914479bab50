' Lists every contact flagged as a supplier with its stock-status update and FTP dates; the
' constructor starts the grid load, and the layout handler formats it.
Imports Ixleza.Controls

Public Class StatistikaStavuDodavatelu

    Public Sub New()

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        Nacist()
    End Sub


    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Nacist()
        Dim Qry As String

        Try
            ' Grouping by partner and Datum_FTP yields one row per distinct FTP date, each
            ' carrying its latest update time, while the LEFT JOIN keeps suppliers with no stock
            ' records, showing empty dates.
            Qry = "SELECT k.id, k.NazevFirmy, s.Datum_Aktualizace, s.Datum_FTP" & _
                    " FROM SYSTEM_KONTAKTY k with (nolock) " & _
                    "      LEFT JOIN " & _
                    "      (SELECT ID_Partner, Datum_FTP, MAX(DatumAktualizace) as Datum_Aktualizace FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Partner, Datum_FTP) S " & _
                    "      ON s.ID_partner=k.id " & _
                    "      WHERE  k.JeDodavatel=1"

            GrdStatDodStavy.LoadDataAsync(Qry, True, Me.ParentForm, "NazevFirmy", "id")
        Catch ex As Exception
            ' Only exceptions thrown while starting the load reach this handler.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub

    Private Sub GrdStatDodStavy_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdStatDodStavy.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' These column keys must match the aliases in the query in Nacist.
        e.Layout.Bands(0).Columns("Datum_Aktualizace").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Datum_FTP").Format = "dd.MM.yyyy HH:mm"
    End Sub
End Class
