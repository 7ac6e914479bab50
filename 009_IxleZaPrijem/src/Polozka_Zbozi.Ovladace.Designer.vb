Partial Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    Friend WithEvents nm_Sleva_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ_PoSleve As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
End Class
