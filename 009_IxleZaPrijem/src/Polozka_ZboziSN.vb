' Designer half of a partial form class deriving from IForm. It declares the form's buttons,
' label, panels, text editor and custom controls as WithEvents fields. It also releases the
' designer's component container when the form is disposed.
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Polozka_ZboziSN
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base IForm disposal run even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call with disposing True, and
            ' is skipped while components is Nothing.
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
    ''' WithEvents fields let Handles clauses attach to whichever control instance is currently
    ''' assigned.
    ''' </summary>
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents txtZarukaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Polozka_Zbozi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AX_SerialNum1 As ctlSerialNum

    'Editacni mod

    'Editovana polozka

    'Typ zobrazeni

    'Cenova pravidla

End Class
