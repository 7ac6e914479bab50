<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPravidelneUkoly
    Inherits Ixleza.Controls.IForm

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
        Me.components = New System.ComponentModel.Container()
        Me.AxCaption1 = New Core.AXCaption()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraButton3 = New Ixleza.Controls.IStandardButton()
        Me.UltraButton4 = New Ixleza.Controls.IStandardButton()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Pravidelné úkoly uživatele"
        Me.AxCaption1.Description = ""
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Nothing
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(628, 75)
        Me.AxCaption1.TabIndex = 0
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(515, 71)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(101, 47)
        Me.UltraButton1.TabIndex = 1
        Me.UltraButton1.Tag = "<LS:6#>"
        Me.UltraButton1.Text = "Uzamknout"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(408, 71)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(101, 47)
        Me.UltraButton2.TabIndex = 2
        Me.UltraButton2.Tag = "<LS:4#>"
        Me.UltraButton2.Text = "Otevřít"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 71)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(390, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Tag = "<LS:2#>"
        Me.UltraLabel1.Text = "Vyplnit docházku"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 124)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(390, 23)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Tag = "<LS:3#>"
        Me.UltraLabel2.Text = "Vytisknout pokladní doklady"
        '
        'UltraButton3
        '
        Me.UltraButton3.Location = New System.Drawing.Point(408, 124)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(101, 49)
        Me.UltraButton3.TabIndex = 5
        Me.UltraButton3.Tag = "<LS:5#>"
        Me.UltraButton3.Text = "Otevřít"
        '
        'UltraButton4
        '
        Me.UltraButton4.Location = New System.Drawing.Point(515, 124)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(101, 49)
        Me.UltraButton4.TabIndex = 4
        Me.UltraButton4.Tag = "<LS:7#>"
        Me.UltraButton4.Text = "Uzamknout"
        '
        'frmPravidelneUkoly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 532)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraButton3)
        Me.Controls.Add(Me.UltraButton4)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraButton2)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Name = "frmPravidelneUkoly"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:1#>"
        Me.Text = "Pravidelné úkoly uživatele"
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraButton3 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton4 As Ixleza.Controls.IStandardButton
End Class
