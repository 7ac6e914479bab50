Partial Class FrmChyby
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Prijem_Chyby1 As Prijem_Chyby
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FrmChyby_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Prijem_Chyby_Seskupeni1 As Prijem_Chyby_Seskupeni


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Prijem_Chyby1 = New Prijem_Chyby
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Prijem_Chyby_Seskupeni1 = New Prijem_Chyby_Seskupeni
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.FrmChyby_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.FrmChyby_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Prijem_Chyby1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(906, 523)
        '
        'Prijem_Chyby1
        '
        Me.Prijem_Chyby1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Chyby1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Chyby1.Name = "Prijem_Chyby1"
        Me.Prijem_Chyby1.Size = New System.Drawing.Size(906, 523)
        Me.Prijem_Chyby1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Prijem_Chyby_Seskupeni1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(906, 523)
        '
        'Prijem_Chyby_Seskupeni1
        '
        Me.Prijem_Chyby_Seskupeni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Chyby_Seskupeni1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Chyby_Seskupeni1.Name = "Prijem_Chyby_Seskupeni1"
        Me.Prijem_Chyby_Seskupeni1.Size = New System.Drawing.Size(906, 523)
        Me.Prijem_Chyby_Seskupeni1.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(6, 4)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(908, 544)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ButtonAreaCoupled
        Me.UltraTabControl1.TabIndex = 1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:649#>"
        UltraTab1.Text = "Přehled chyb v dodávkách (detailní)"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:650#>"
        UltraTab2.Text = "Přehled chyb v dodávkách (Soupis)"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(906, 523)
        '
        'FrmChyby_Fill_Panel
        '
        Me.FrmChyby_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmChyby_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmChyby_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmChyby_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmChyby_Fill_Panel.Name = "FrmChyby_Fill_Panel"
        Me.FrmChyby_Fill_Panel.Size = New System.Drawing.Size(920, 581)
        Me.FrmChyby_Fill_Panel.TabIndex = 0
        '
        'FrmChyby
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(920, 581)
        Me.Controls.Add(Me.FrmChyby_Fill_Panel)
        Me.Name = "FrmChyby"
        Me.Tag = "<LS:648#>"
        Me.Text = "Seznam chyb v dodávkách"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.FrmChyby_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
