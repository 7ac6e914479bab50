Imports Core

Public Class frmGraf

    ''' <summary>
    ''' Sloupec_Radky names the row-label column and Sloupce_Hodnot the value columns. Init errors
    ''' are reported, so the constructor does not throw.
    ''' </summary>
    Public Sub New(ByVal Grid As IxleZaGrid, ByVal Sloupec_Radky As String, ByVal Sloupce_Hodnot As Collection, ByVal View As Graf.ViewRowType, ByVal WindowText As String)

        ' Toto volání je vyžadováno Windows Form Designerem.
        InitializeComponent()
        Me.Text = WindowText
        ' Přidejte veškerý kód inicializace po volání InitializeComponent().
        Try

            Graf1.Init(Grid, Sloupec_Radky, Sloupce_Hodnot, View, Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

End Class
