' Declares public WithEvents fields on the Doklad_Zaloha form, which inherits
' Ixleza.Controls.IForm. The fields hold nineteen ILabel controls, three ITextEditor controls and
' one calendar combo. Because each field is declared WithEvents, a Handles clause in the partial
' class is attached only once an instance is assigned to that field, and is detached again when
' the field is reassigned or set to Nothing.
Imports IxleZa.Core
Imports IxleZa.Core.Shared
Imports IxleZa.Core.Multimedia
Imports IxleZa.Core.Shared.TSC
Imports System.Data.SqlClient
Imports IxleZa.Core.Ciselniky
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Doklad_Zaloha
    Inherits Ixleza.Controls.IForm

#Region " Windows Form Designer generated code "

    Public WithEvents Label27 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Unlike its neighbours, this field holds an Infragistics UltraCalendarCombo rather than an
    ''' Ixleza control.
    ''' </summary>
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label30 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' TxtCisloDokladu, TxtVarSymbol and TxtSpecSymbol are the only ITextEditor fields in this
    ''' list.
    ''' </summary>
    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Public WithEvents TxtVarSymbol As Ixleza.Controls.ITextEditor
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents TxtSpecSymbol As Ixleza.Controls.ITextEditor
    Public WithEvents Label49 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Public WithEvents Label23 As Ixleza.Controls.ILabel
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
#End Region

End Class
