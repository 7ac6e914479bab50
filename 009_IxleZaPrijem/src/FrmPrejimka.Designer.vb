<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrejimka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Get_DruhDokladu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox5 As Ixleza.Controls.IGroupBox
    Friend WithEvents AxCaption1 As Core.AXCaption
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Prijem_Prejimka1 As IxleZa.Prijem.Prijem_Prejimka
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrejimka))
        Me.Prijem_Prejimka1 = New IxleZa.Prijem.Prijem_Prejimka
        Me.Get_DruhDokladu_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox5 = New Ixleza.Controls.IGroupBox
        Me.AxCaption1 = New Core.AXCaption
        Me.Get_DruhDokladu_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Prijem_Prejimka1
        '
        Me.Prijem_Prejimka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Prejimka1.Location = New System.Drawing.Point(3, 3)
        Me.Prijem_Prejimka1.Name = "Prijem_Prejimka1"
        Me.Prijem_Prejimka1.Size = New System.Drawing.Size(824, 418)
        Me.Prijem_Prejimka1.TabIndex = 0
        '
        'Get_DruhDokladu_Fill_Panel
        '
        Me.Get_DruhDokladu_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.Get_DruhDokladu_Fill_Panel.Controls.Add(Me.UltraGroupBox5)
        Me.Get_DruhDokladu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Get_DruhDokladu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Get_DruhDokladu_Fill_Panel.Location = New System.Drawing.Point(0, 60)
        Me.Get_DruhDokladu_Fill_Panel.Name = "Get_DruhDokladu_Fill_Panel"
        Me.Get_DruhDokladu_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Get_DruhDokladu_Fill_Panel.Size = New System.Drawing.Size(860, 454)
        Me.Get_DruhDokladu_Fill_Panel.TabIndex = 366
        '
        'UltraGroupBox5
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.Appearance = Appearance1
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance6
        Me.UltraGroupBox5.ContentPadding.Top = 3
        Me.UltraGroupBox5.Controls.Add(Me.Prijem_Prejimka1)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(15, 15)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(830, 424)
        Me.UltraGroupBox5.TabIndex = 410
        Me.UltraGroupBox5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Nový přijatý doklad"
        Me.AxCaption1.Description = "Tento průvodce Vás provede zavedením nového přijatého dokladu."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Document_Settings_Security_Check1
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(860, 60)
        Me.AxCaption1.TabIndex = 367
        '
        'FrmPrejimka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(860, 514)
        Me.Controls.Add(Me.Get_DruhDokladu_Fill_Panel)
        Me.Controls.Add(Me.AxCaption1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrejimka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1266#>"
        Me.Text = "Přejímací protokol"
        Me.Get_DruhDokladu_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
