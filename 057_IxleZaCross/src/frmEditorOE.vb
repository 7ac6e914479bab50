' Designer-generated half of the editor form derived from IForm: it declares the check boxes,
' button and label as WithEvents fields, keeps separate left and right find histories each paired
' with an index, and releases the component container on dispose.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza
Imports Ixleza.Controls
Imports Core.Ciselniky.Common

Imports Core
Imports Core.Ciselniky
Imports System


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditorOE
    Inherits IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkCopyLeft As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkCopyRight As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraCheckEditor1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel

    ''' <summary>
    ''' These ArrayLists are not created here, so they stay Nothing until other code assigns them.
    ''' </summary>
    Private FindHistoryLeft As ArrayList
    Private FindHistoriIndexLeft As Integer
    Private FindHistoryRight As ArrayList
    Private FindHistoryIndexRight As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base Dispose still runs if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
