<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlVzhled
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BtnVzhled = New Ixleza.Controls.IStandardButton()
        Me.MenuVzhled = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuUlozit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuVychozi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuVzhled.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnVzhled
        '
        Me.BtnVzhled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnVzhled.Name = "BtnVzhled"
        Me.BtnVzhled.Text = "Vzhled"
        '
        'MenuVzhled
        '
        Me.MenuVzhled.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuUlozit, Me.MnuVychozi})
        Me.MenuVzhled.Name = "MenuVzhled"
        '
        'MnuUlozit
        '
        Me.MnuUlozit.Name = "MnuUlozit"
        Me.MnuUlozit.Text = "Uložit vzhled"
        '
        'MnuVychozi
        '
        Me.MnuVychozi.Name = "MnuVychozi"
        Me.MnuVychozi.Text = "Výchozí vzhled"
        '
        'ctlVzhled
        '
        Me.Controls.Add(Me.BtnVzhled)
        Me.Name = "ctlVzhled"
        Me.Size = New System.Drawing.Size(75, 22)
        Me.MenuVzhled.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnVzhled As Ixleza.Controls.IStandardButton
    Friend WithEvents MenuVzhled As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuUlozit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuVychozi As System.Windows.Forms.ToolStripMenuItem

End Class
