Partial Class frmList_NakladoveListy
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox5 As Ixleza.Controls.IGroupBox
    Friend WithEvents AxCaption1 As Core.AXCaption

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.AX_NakladoveListy1 = New IxleZa.Doprava.ctlNakladoveListy
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraGroupBox5 = New Ixleza.Controls.IGroupBox
        Me.AxCaption1 = New Core.AXCaption
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'AX_NakladoveListy1
        '
        Me.AX_NakladoveListy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_NakladoveListy1.IDZakaznik = -1
        Me.AX_NakladoveListy1.Location = New System.Drawing.Point(3, 3)
        Me.AX_NakladoveListy1.Name = "AX_NakladoveListy1"
        Me.AX_NakladoveListy1.Size = New System.Drawing.Size(934, 475)
        Me.AX_NakladoveListy1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraGroupBox5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(970, 511)
        Me.Panel1.TabIndex = 413
        '
        'UltraGroupBox5
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.Appearance = Appearance1
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSharp
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox5.ContentPadding.Top = 3
        Me.UltraGroupBox5.Controls.Add(Me.AX_NakladoveListy1)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(15, 15)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(940, 481)
        Me.UltraGroupBox5.TabIndex = 410
        Me.UltraGroupBox5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Přepravní listy"
        Me.AxCaption1.Description = "Seznam přepravních listů."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Doprava.My.Resources.Resources.Plane_Configuration
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(970, 60)
        Me.AxCaption1.TabIndex = 414
        '
        'frmList_NakladoveListy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(970, 571)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Name = "frmList_NakladoveListy"
        Me.Tag = "<LS:133#>"
        Me.Text = "Přepravní listy"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AX_NakladoveListy1 As ctlNakladoveListy
End Class
