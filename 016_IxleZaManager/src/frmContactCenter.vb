' Declares the designer-managed half of a form that derives from Ixleza.Controls.IForm, holding
' its disposal logic and the fields for its child controls. Fields are declared as WithEvents so
' that handler methods can attach to their events through Handles clauses. Most fields come in
' pairs: an Infragistics tab page control followed by a plain Panel.
Imports Infragistics.Win.UltraWinTree
Imports IxleZa.Produkty
Imports IxleZa.Sklad
Imports Core.Shared
Imports IxleZa.Partneri
Imports Ixleza.Internet
Imports Infragistics.Win.UltraWinTabControl


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmContactCenter
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class dispose run even if disposing the component container
        ' throws.
        Try
            ' The container is released only on explicit disposal (disposing True), not when
            ' called from a finalizer; the Nothing check avoids a NullReferenceException when no
            ' container was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Lets the base form release its own resources after the container.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnFullText As Ixleza.Controls.NButton
    Friend WithEvents btnKartaMinimized As Ixleza.Controls.NButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents tbbBottmWorkplace As Ixleza.Controls.ITabControl
    ''' <summary>
    ''' Shared controls pages hold controls that the Infragistics tab control displays on more than
    ''' one tab.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' From here, each UltraTabPageControl field is immediately followed by the Panel field
    ''' declared with it, pairs 28 through 40.
    ''' </summary>
    Friend WithEvents UltraTabPageControl28 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl29 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl30 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnPoptavky As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl31 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnNabidky As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl32 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnObjednavky As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl33 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnVydejky As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl34 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnDoklady As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl35 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnNaklisty As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl36 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnReklamace As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl37 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnZpetlisty As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl38 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnObchpripady As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl39 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents wpnCRM As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl40 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Final page and panel pair.
    ''' </summary>
    Friend WithEvents wpnDokumenty As System.Windows.Forms.Panel

End Class
