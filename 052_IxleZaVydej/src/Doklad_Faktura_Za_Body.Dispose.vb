' Declares part of a form deriving from Ixleza.Controls.IForm, with event-capable label, combo and
' text box fields, and a Dispose override that releases the components container before base
' cleanup.
Imports System.Drawing
Imports System.Windows.Forms
Imports Core.Shared.Drawing
Imports Core.Shared.CommonData
Partial Public Class Doklad_Faktura_Za_Body
    Inherits Ixleza.Controls.IForm

    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents TxtPoznamky1 As System.Windows.Forms.TextBox
    Public WithEvents TxtPoznamky2 As System.Windows.Forms.TextBox
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents TextBox3 As System.Windows.Forms.TextBox

#Region "Form Events"

    ''' <summary>
    ''' Disposes components only when disposing is True and the container exists; the base call runs
    ''' in either case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Public WithEvents Label36 As Ixleza.Controls.ILabel
End Class
