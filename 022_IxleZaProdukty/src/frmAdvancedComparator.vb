' Designer-managed half of a partial form class deriving from Ixleza.Controls.IForm, declaring its
' toolbar dock areas, panels, option buttons, check boxes, combo, numeric and text editors, plus a
' loaded flag and two collections, and releasing the designer's component container when the form
' is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdvancedComparator
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit dispose (disposing True) and only if
            ' it was ever created, since it stays Nothing when no component needed it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four dock areas are Private, unlike the Friend controls below, so only this class can
    ''' reach them.
    ''' </summary>
    Private WithEvents _pnResults_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnResults_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnResults_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnResults_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents pnSizeExceed As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents optStavySkladu_Vse As Ixleza.Controls.IStandardOption
    Friend WithEvents optStavySkladu_Skupina As Ixleza.Controls.IStandardOption
    Friend WithEvents chkStavySkladu_OmezitNaSklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboSkladZustatky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkStavySkladu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkOmezitPocetZaznamu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmMaxRows As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkViewLastDateInOut As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkOmezitNazev As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboNazvy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkOmezitSkupinuKodu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtKodDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtKodOd As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkOmezitZnacku As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboZnacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents chkShodneKartyDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkShodneKartyKonkurence As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar

#Region "Formuláøe operace"

    ''' <summary>
    ''' Boolean fields start False, and nothing in this declaration sets it, so it reads False until
    ''' other code of the class assigns it.
    ''' </summary>
    Private Loaded As Boolean

#End Region

    ''' <summary>
    ''' Neither collection is created here, so both stay Nothing until assigned, and any use before
    ''' that throws a NullReferenceException.
    ''' </summary>
    Private iDodavatele As Collection
    Private iKonkurence As Collection

End Class
