' Designer-side half of the sync manager form, declaring its checkboxes, combo, label, panels and
' group boxes, two data-reader fields, and a Dispose override that frees the designer's component
' container before the base form's own cleanup.
Imports System.Data.SqlClient
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSyncManager
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents chkPrimarniAktualizovatCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrimarniImportStavy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboPrimarySyncType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents pnPrimarySupplier As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents IGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents chkPrimarySPD10 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSyncBarCode As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkCleanBarCode As Ixleza.Controls.IStandardCheckBox

    ''' <summary>
    ''' A SqlDataReader is forward-only, so each field can be read through just once.
    ''' </summary>
    Private List_Brands As SqlDataReader
    Private List_Suppliers As SqlDataReader

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, and skipped when none were
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed if freeing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
