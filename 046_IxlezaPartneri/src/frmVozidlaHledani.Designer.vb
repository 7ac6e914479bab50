<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVozidlaHledani
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CtlSearchBar1 = New Core.ctlSearchBar()
        Me.CtlVozidlaHledani1 = New Ixleza.Partneri.ctlVozidlaHledani()
        Me.SuspendLayout()
        '
        'CtlSearchBar1
        '
        Me.CtlSearchBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlSearchBar1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSearchBar1.Name = "CtlSearchBar1"
        Me.CtlSearchBar1.SearchDateFrom = New Date(2013, 8, 25, 0, 0, 0, 0)
        Me.CtlSearchBar1.SearchDateTo = New Date(2013, 8, 25, 0, 0, 0, 0)
        Me.CtlSearchBar1.SearchText = ""
        Me.CtlSearchBar1.Size = New System.Drawing.Size(875, 32)
        Me.CtlSearchBar1.TabIndex = 10003
        Me.CtlSearchBar1.ViewDateSearch = False
        Me.CtlSearchBar1.ViewDateSearchOptions = False
        Me.CtlSearchBar1.ViewGridLayout = False
        Me.CtlSearchBar1.ViewSearchBox = True
        Me.CtlSearchBar1.ViewTextSearch = True
        Me.CtlSearchBar1.ViewTextSearchoptions = True
        '
        'CtlVozidlaHledani1
        '
        Me.CtlVozidlaHledani1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVozidlaHledani1.Location = New System.Drawing.Point(0, 32)
        Me.CtlVozidlaHledani1.Name = "CtlVozidlaHledani1"
        Me.CtlVozidlaHledani1.Size = New System.Drawing.Size(875, 468)
        Me.CtlVozidlaHledani1.TabIndex = 0
        '
        'frmVozidlaHledani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(875, 544)
        Me.Controls.Add(Me.CtlVozidlaHledani1)
        Me.Controls.Add(Me.CtlSearchBar1)
        Me.Name = "frmVozidlaHledani"
        Me.OnKeyPressEnter = Ixleza.Controls.NForm.KeyPressActions_Enter.Close
        Me.Text = "Hledání podle vozidla"
        Me.Controls.SetChildIndex(Me.CtlSearchBar1, 0)
        Me.Controls.SetChildIndex(Me.CtlVozidlaHledani1, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlVozidlaHledani1 As CtlVozidlaHledani
    Friend WithEvents CtlSearchBar1 As Core.ctlSearchBar
End Class
