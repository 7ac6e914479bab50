Partial Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents CtlMinicrossItem1 As Core.ctlMinicrossItem
    Friend WithEvents txtZarukaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents Panel2 As Panel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents lblPoklesNarustCaption As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_13 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_12 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_10 As Ixleza.Controls.ILabel
    Friend WithEvents lblMOC As Ixleza.Controls.ILabel
    Friend WithEvents lblMinCena As Ixleza.Controls.ILabel
    Friend WithEvents lblMaxCena As Ixleza.Controls.ILabel
    Friend WithEvents lblPokles As Ixleza.Controls.ILabel
    Friend WithEvents LblPredchoziCena As Ixleza.Controls.ILabel
    Friend WithEvents lblMarze As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Friend WithEvents btnEditPrice As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnMinMax As Ixleza.Controls.IStandardButton
    Friend WithEvents lblMaximum As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents lblMinimum As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents lblMJ3 As Ixleza.Controls.ILabel
    Public WithEvents lblMJ2 As Ixleza.Controls.ILabel
    Friend WithEvents btnMinMaxDodavatel As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents UA1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Friend WithEvents nmPriplatky As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel4566 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_7 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi7 As Ixleza.Controls.ILabel
    Friend WithEvents nmPriplatkyCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents btnZmenitZarazeni As Ixleza.Controls.IStandardButton
    Public WithEvents lblSortiment As Ixleza.Controls.ILabel
    Public WithEvents lblPodskupina As Ixleza.Controls.ILabel
    Friend WithEvents Panel7 As Panel
    Public WithEvents lblSkupina As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents btnEditMarze As Ixleza.Controls.IStandardButton
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka_Cizi As Ixleza.Controls.INumericEditor
End Class
