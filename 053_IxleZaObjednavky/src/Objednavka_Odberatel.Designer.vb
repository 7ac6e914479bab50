Partial Class Objednavka_Odberatel
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnExpedice As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents tbSupplier As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblSkladZdroj As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblStrediskoZdroj As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents btnOrderInfo As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Chk_Closed As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents DT_Termin As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Opt_ExpIhned As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_ExpKompletni As Ixleza.Controls.IStandardOption

    Friend WithEvents Synaptic_Objednavky_Prijate_Polozky1 As Synaptic_Objednavky_Prijate_Polozky
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
