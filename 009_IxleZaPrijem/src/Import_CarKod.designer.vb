Partial Public Class Import_CarKod
    Inherits Ixleza.Controls.IForm


    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents LblKurz_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi4 As Ixleza.Controls.ILabel
    Friend WithEvents optPlusem As Ixleza.Controls.IStandardOption
    Friend WithEvents nm_Cena_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Friend WithEvents nm_Sleva_Procenta As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtKodSkupiny As Ixleza.Controls.ITextEditor

    'Kód je vyžadován návrháøem formuláøù systému Windows
    'Mùžete jej upravovat pomocí návrháøe formuláøù systému Windows.  
    'Neupravujte jej pomocí editoru kódu.
    Private components As System.ComponentModel.IContainer
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtCarKod As Ixleza.Controls.ITextEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
End Class
