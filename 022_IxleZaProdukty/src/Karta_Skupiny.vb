' A partial Windows Forms class whose constructor builds the designer controls, records the
' requested ID and add-new flag, and then calls Nacist, so Nacist runs only after the controls and
' both values are in place.
Imports Lang = Core.LanguageManager
Imports IxleZa.Cross
Imports Core.Products.GUI
Imports Core.NETCore.Accounting.GUI

Partial Public Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Starts as False and is overwritten in the constructor; the Me qualifier there is needed
    ''' because the parameter has the same name.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' WithEvents lets these controls' events be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents chkPocitatCenu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkProdatJakoSadu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkUseSystemName As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnCopy As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkIndicCenyExtra As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlSubGroups1 As ctlCopies
    Friend WithEvents btnTecDoc As Ixleza.Controls.NButton
    Friend WithEvents NButton1 As Ixleza.Controls.NButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Vaha As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmQuantityMJ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.AddNewMode = AddNewMode
        Me.ID = ID
        ' Called last so that it sees the ID and AddNewMode values assigned just above.
        Nacist()
    End Sub

End Class
