Namespace Dodavatele
Partial Class FrmPoptavky
    Inherits Ixleza.Controls.IForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox5 As Ixleza.Controls.IGroupBox
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Poptavky1 As IxleZa.Poptavky.Dodavatele.Poptavky
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Poptavky1 = New IxleZa.Poptavky.Dodavatele.Poptavky
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraGroupBox5 = New Ixleza.Controls.IGroupBox
        Me.AxCaption1 = New Core.AXCaption
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Poptavky1
        '
        Me.Poptavky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Poptavky1.Location = New System.Drawing.Point(3, 3)
        Me.Poptavky1.Name = "Poptavky1"
        Me.Poptavky1.p_DoubleClickAction = IxleZa.Poptavky.Dodavatele.Poptavky.AX_DoubleClickAction.OdDblClickDoubleClick
        Me.Poptavky1.Size = New System.Drawing.Size(788, 446)
        Me.Poptavky1.TabIndex = 0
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
        Me.Panel1.TabIndex = 421
        '
        'UltraGroupBox5
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.Appearance = Appearance17
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance18
        Me.UltraGroupBox5.ContentPadding.Top = 3
        Me.UltraGroupBox5.Controls.Add(Me.Poptavky1)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(15, 15)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(794, 452)
        Me.UltraGroupBox5.TabIndex = 410
        Me.UltraGroupBox5.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Poptávky u dodavatelů"
        Me.AxCaption1.Description = "Seznam poptávek u dodavatelů."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Poptavky.My.Resources.Resources.Edit_Text_Document_Move_Down
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(824, 75)
        Me.AxCaption1.TabIndex = 422
        '
        'FrmPoptavky
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(824, 557)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Name = "FrmPoptavky"
        Me.Tag = "<LS:57#>"
        Me.Text = "Poptávky u dodavatelů"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
