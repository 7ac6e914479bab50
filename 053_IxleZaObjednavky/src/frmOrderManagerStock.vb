Imports Ixleza.Controls
Imports Infragistics.Win.Misc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrderManagerStock
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base class dispose run even if disposing the component
        ' container throws; without it the inherited form's resources would stay held.
        Try
            ' components is only created when the designer adds non-visual components, so it can
            ' be Nothing here. disposing is False on the finalizer path, where other managed
            ' objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes last so this form's own components are released before the
            ' inherited form tears down.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Promenne"
    Private UIProgress As UIReplacingCalculate
#End Region

End Class
