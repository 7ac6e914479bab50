' A designer-generated form part that declares the controls of a tabbed window and releases its
' designer components on disposal. The text editors, labels, group boxes and OK, cancel and XSLT
' template buttons are grouped by a shared name suffix (PR, DP or none), with one TabControl
' holding the tab pages. Besides the controls, the form keeps a single ExportType value.
Imports Ixleza.Controls
Imports IxleZa.EDI.Export

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class setMoney
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses bind to their events, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ILabel17 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Names ending in FP, PR or DP mark one group of fields, and names with none of these suffixes
    ''' mark another.
    ''' </summary>
    Friend WithEvents btnXsltSablonaFP As Ixleza.Controls.IStandardButton
    Friend WithEvents ILabel18 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStornoPR As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOKPR As Ixleza.Controls.IStandardButton
    Friend WithEvents IGroupBox6 As Ixleza.Controls.IGroupBox
    Friend WithEvents ILabel20 As Ixleza.Controls.ILabel
    Friend WithEvents txtKonstSymPR As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel21 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniZahraniciPR As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel22 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel23 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniTuzemskoPR As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel15 As Ixleza.Controls.ILabel
    Friend WithEvents txtPredkontacePR As Ixleza.Controls.ITextEditor
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents IGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents txtKonstSymDP As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniZahraniciDP As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniTuzemskoDP As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents txtPredkontaceDP As Ixleza.Controls.ITextEditor
    Friend WithEvents IGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents ILabel12 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnXsltSablonaDP As Ixleza.Controls.IStandardButton
    Friend WithEvents ILabel14 As Ixleza.Controls.ILabel
    Friend WithEvents IButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOKDP As Ixleza.Controls.IStandardButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnXsltSablona As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtKonstSym As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniZahranici As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtCleneniTuzemsko As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtPredkontace As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' This is the only TabControl field, and it sits alongside the two TabPage fields declared
    ''' above.
    ''' </summary>
    Friend WithEvents tabDoklady As System.Windows.Forms.TabControl
    Friend WithEvents ILabel57 As Ixleza.Controls.ILabel
    Friend WithEvents txtPocetCRPOK As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label27 As Ixleza.Controls.ILabel

    ''' <summary>
    ''' This is the only field that is not a control or the components container, and its type comes
    ''' from the imported IxleZa.EDI.Export namespace.
    ''' </summary>
    Private iExportType As ExportType

    ''' <summary>
    ''' The debugger steps over this method rather than stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base disposal run even when disposing the components throws.
        Try
            ' Components are only touched on an explicit Dispose call, because disposing is False
            ' on the finalizer path, and the field is Nothing when no components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class disposes the form itself and the controls it contains.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
