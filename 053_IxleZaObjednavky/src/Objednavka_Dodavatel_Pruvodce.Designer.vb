Partial Class Objednavka_Dodavatel_Pruvodce
    Inherits Ixleza.Controls.IForm

    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblImportInfo_3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar3 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo_2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar2 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo_1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lstDoklady As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkRozdilovaObjednavkaDoklady As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkVsechnaStrediska As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboStrediskoObjednavek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkSamostatneObjednavky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents lstObjednavkyOdecet As Ixleza.Controls.IListView
    Friend WithEvents chkOtevritObjednavky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
