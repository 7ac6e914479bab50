Imports Ixleza.Controls

Partial Public Class Polozka_Cenina
    Inherits IForm

    Public WithEvents Label1 As ILabel
    Public WithEvents Label4 As ILabel
    Public WithEvents Label9 As ILabel
    Public WithEvents lblMena_Cizi4 As ILabel
    Public WithEvents lblMena_4 As ILabel
    Public WithEvents lblMena_Cizi6 As ILabel
    Public WithEvents lblMena_6 As ILabel
    Public WithEvents lblMena_Cizi5 As ILabel
    Public WithEvents lblMena_Cizi3 As ILabel
    Public WithEvents lblMena_Cizi2 As ILabel
    Public WithEvents lblMena_Cizi1 As ILabel
    Public WithEvents lblMena_2 As ILabel
    Public WithEvents lblMena_3 As ILabel
    Public WithEvents lblMena_1 As ILabel
    Public WithEvents lblMena_5 As ILabel
    Public WithEvents CboSluzba As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
