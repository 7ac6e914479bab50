Imports Ixleza.Controls

Partial Public Class frmSkladovaKarta
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents Lbl_AktualniMn As Ixleza.Controls.ILabel
    Friend WithEvents Lbl_Rezervace As Ixleza.Controls.ILabel
    Friend WithEvents Lbl_KDispozici As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_3 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents lblKodProduktu As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents lblObjednanoDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents LblNazev As Ixleza.Controls.ILabel
    Friend WithEvents LblSklad As Ixleza.Controls.ILabel
    Friend WithEvents LblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblHodnota As Ixleza.Controls.ILabel
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents LblDodavatel As Ixleza.Controls.ILabel
End Class
