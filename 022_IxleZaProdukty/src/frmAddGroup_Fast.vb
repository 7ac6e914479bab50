' Holds the designer-managed half of a partial edit form: the container for designer components,
' the disposal that releases them, and the editor, label, checkbox and button fields.
Imports System.Windows.Forms
Imports Core.NETCore.Drivers
Imports Core.NETCore.ProductAttributes
Imports Ixleza.Cross
Imports Ixleza.Controls
Imports Core.NETCore.Knihy.SortimentInfo
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Products

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddGroup_Fast
    Inherits Ixleza.Controls.IForm
    Implements Core.NETCore.UserInterface.IEditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when no designer components were created, and it is only
            ' disposed on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing components throws, so base cleanup always happens.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents nmMax As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents chkUzamknoutCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnReCalc As Ixleza.Controls.IStandardButton

End Class
