''' <summary>
''' Creates an Intrastat report for a chosen month, year and import or export direction when the
''' form is saved; the constructor fills the three combos, defaulting to the previous month and
''' import, and the save handler casts their stored values.
''' </summary>
Public Class FDIntrastatReportCreate
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.Periody.UI.SeznamRoku(cboRok, Now.AddMonths(-1).Year, False)
        ' Year and month both come from one month ago, so in January this selects December of the
        ' previous year.
        Core.Periody.UI.SeznamMesicu(cboMesic, Now.AddMonths(-1).Month, False, False)
        cboTypHlaseni.Items.Add(Core.NETCore.Intrastat.Enums.MovementTypes.Import, "Hlášení pro dovoz zboží")
        cboTypHlaseni.Items.Add(Core.NETCore.Intrastat.Enums.MovementTypes.Export, "Hlášení pro vývoz zboží")
        cboTypHlaseni.SelectedIndex = 0
    End Sub

    Private Sub FDIntrastatReportCreate_OnSaveForm() Handles MyBase.OnSaveForm
        Core.NETCore.Intrastat.Reporting.Create(CInt(cboMesic.SelectedItem.DataValue), CInt(cboRok.SelectedItem.DataValue), CType(CInt(cboTypHlaseni.SelectedItem.DataValue), Core.NETCore.Intrastat.Enums.MovementTypes), chkAddCorrectionOutput.Checked, chkAddCorrectionInput.Checked)
    End Sub
End Class
