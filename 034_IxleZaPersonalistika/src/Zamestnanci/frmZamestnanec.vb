' Declares the state and control fields of a partial form class that inherits
' Ixleza.Controls.IForm; it contains no methods, so every field here starts at its Visual Basic
' default until assigned.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Ixleza.Controls

Namespace Zamestnanci
Partial Public Class frmZamestnanec
    Inherits Ixleza.Controls.IForm

    'tato promenna urcuje o jakeho zamestnance se jedna
    'promenna se plni pri vytvareni formu
    Private iID As Integer
    ''' <summary>
    ''' Like iID, this Integer starts at 0 until it is assigned.
    ''' </summary>
    Private iIDPracovniPomer As Integer
    ''' <summary>
    ''' All three Boolean flags start as False, because Visual Basic gives Boolean fields that
    ''' default when they are not initialised.
    ''' </summary>
    Private AddNewMode As Boolean
    Private Loaded As Boolean
    Private iReadOnly As Boolean
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls, and assigning a new
    ''' object to such a field moves those handlers to that object; Friend makes the fields
    ''' reachable from the whole assembly.
    ''' </summary>
    Friend WithEvents UltraGroupBox5 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox6 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox7 As Ixleza.Controls.IGroupBox
    Friend WithEvents btnRodneCislo As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlNapomenutiPochvaly1 As ctlNapomenutiPochvaly
    Friend WithEvents Panel_Cancel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl27 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl28 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl29 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl30 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel

    ''' <summary>
    ''' Starts as Nothing, not as an empty string, so code reading it must allow for Nothing.
    ''' </summary>
    Private iReadOnlyMsg As String
    ''' <summary>
    ''' Typed as the general IContainer interface and Nothing until an instance is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
End Namespace
