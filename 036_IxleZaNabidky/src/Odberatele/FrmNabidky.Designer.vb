Namespace Odberatele
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNabidky
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox5 As Ixleza.Controls.IGroupBox
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents NABIDKY1 As IxleZa.Nabidky.Odberatele.Nabidky

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.NABIDKY1 = New IxleZa.Nabidky.Odberatele.Nabidky()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox5 = New Ixleza.Controls.IGroupBox()
        Me.AxCaption1 = New Core.AXCaption()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'NABIDKY1
        '
        Me.NABIDKY1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NABIDKY1.IDKontakt = -1
        Me.NABIDKY1.Location = New System.Drawing.Point(3, 3)
        Me.NABIDKY1.Name = "NABIDKY1"
        Me.NABIDKY1.p_DoubleClickAction = IxleZa.Nabidky.Odberatele.Nabidky.AX_DoubleClickAction.OdDblClickDoubleClick
        Me.NABIDKY1.Size = New System.Drawing.Size(788, 446)
        Me.NABIDKY1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraGroupBox5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(824, 482)
        Me.Panel1.TabIndex = 417
        '
        'UltraGroupBox5
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.Appearance = Appearance1
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox5.ContentPadding.Top = 3
        Me.UltraGroupBox5.Controls.Add(Me.NABIDKY1)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(15, 15)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(794, 452)
        Me.UltraGroupBox5.TabIndex = 410
        Me.UltraGroupBox5.TextRenderingMode = Infragistics.Win.TextRenderingMode.SystemDefault
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Nabídky odběratelům"
        Me.AxCaption1.Description = "Seznam nabídek odběratelům."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Nabidky.My.Resources.Resources.Attach_Document_Move_Up
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(824, 75)
        Me.AxCaption1.TabIndex = 418
        '
        'FrmNabidky
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(824, 557)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Name = "FrmNabidky"
        Me.Tag = "<LS:36#>"
        Me.Text = "Nabídky odběratelům"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
