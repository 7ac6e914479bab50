' Designer half of a form that declares its child controls as event-capable fields and releases
' the designer's component container before the base form disposes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Import_Skupiny
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnImportSetting As Ixleza.Controls.IStandardButton
    Friend WithEvents cboObjednaciKod_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkImportovatMinicrossVyrobce As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboPrefix As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkImportovatMinicrossPrefix As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on explicit disposal, not finalization, and only when
            ' one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally, base disposal still runs if releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
