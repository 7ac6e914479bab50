Partial Class ZavazekMimoIS
    Inherits Ixleza.Controls.IForm

    Friend WithEvents nm_BezDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMena_Nase As Ixleza.Controls.ILabel
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
