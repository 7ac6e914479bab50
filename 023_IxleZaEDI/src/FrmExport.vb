' Declares the controls, event and shared state of an export form that subclasses IForm, plus its
' Dispose override. The form holds two separate export configurations, each an ExportEDI type from
' a different namespace, along with a selected partner and two integer lists that the form's other
' code shares. Every control is a Friend WithEvents field, so Handles clauses in any part of this
' partial class can bind to its events. The form must be disposed through the override below so
' that the designer's component container is released before the base form.
Imports System.Collections.Generic

Imports System.Windows.Forms.GroupBox

Imports nc = Core.NETCore
Imports iExport = Core.NETCore.Accounting.Export
Imports Ixleza.Controls
Imports acConf = Core.NETCore.Accounting.Config
Imports cConf = Core.NETCore.Config
Imports Core.NETCore.Partneri.Export
Imports Core.NETCore.Partneri.Config
Imports Core.NETCore

''' <summary>
'''     Formular exportu dat z programu
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmExport
  Inherits IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes the controls reachable from anywhere in the same assembly, not just this form;
    ''' WithEvents rewires Handles clauses automatically whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents lblCurrentStepText As Ixleza.Controls.ILabel
    Friend WithEvents UPGCurrent As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblTotatlStepsText As Ixleza.Controls.ILabel
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkZamknoutDoklady As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents btnStop As Ixleza.Controls.IFormButton
    Friend WithEvents btnStart As Ixleza.Controls.IFormButton
    Friend WithEvents btnNahled As Ixleza.Controls.IFormButton
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    ''' <summary>
    ''' The tab control owns the two page controls below plus a shared controls page, and each page
    ''' hosts its own panel of editors and buttons.
    ''' </summary>
    Friend WithEvents tbcExportType As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSettings As Ixleza.Controls.IFormButton
    Friend WithEvents btnSelectFile As Ixleza.Controls.IFormButton
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents gbPodleData As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents dtmDo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dtmOd As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cboStrediska As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtFile As Ixleza.Controls.ITextEditor
    Friend WithEvents lblDir As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboExportType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents gpTypDoc As Ixleza.Controls.IGroupBox
    Friend WithEvents cmbZahranicni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbTypDoc1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents gbTypDokumentu As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents optTypDokladu As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmbDocType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnSetExport_PriceList As Ixleza.Controls.IFormButton
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cmbCustomer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnAddCustomer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDeleteCustomer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkArchive As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkEshopOnly As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkStorageOnly As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chkEANOnly As Ixleza.Controls.IStandardCheckBox

  ''' <summary>
  ''' RaiseEvent on this event does nothing when no subscriber has attached, so the form can raise
  ''' it without checking for listeners.
  ''' </summary>
  Public Event InfoAfterProcess As InfoAfterProcessEventHandler

  ''' <summary>
  ''' Dim at class level makes these fields Private; they start as Nothing and must be assigned
  ''' before any member is read from them.
  ''' </summary>
  Dim iExportConfig As acConf.Export.ExportEDI
  Dim iExportConfigPartners As Core.NETCore.Partneri.Config.Export.ExportEDI
  ''' <summary>
  ''' The partner is held in a separate field rather than read from the customer combo each time, so
  ''' it must be kept in step with that combo.
  ''' </summary>
  Dim SelectedPartner As Core.NETCore.Partneri.Config.Export.PartnersStruct

#Region "globalni"
  ''' <summary>
  ''' Dim only declares the list, so it stays Nothing until a New List is assigned; calling Add or
  ''' Count before then throws a NullReferenceException.
  ''' </summary>
  Dim lProductGroups As List(Of Integer)
  Dim lStorages As List(Of Integer)
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that the base Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, where managed objects must
            ' not be touched; components stays Nothing if the designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the form's window handle and disposes its child controls, so
            ' it must run last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
