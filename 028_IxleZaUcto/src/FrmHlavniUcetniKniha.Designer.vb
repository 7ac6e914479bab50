<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHlavniUcetniKniha
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents HlavniUcetniKniha1 As IxleZa.Ucto.HlavniUcetniKniha


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHlavniUcetniKniha))
        Me.HlavniUcetniKniha1 = New IxleZa.Ucto.HlavniUcetniKniha()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.SuspendLayout()
        '
        'HlavniUcetniKniha1
        '
        Me.HlavniUcetniKniha1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HlavniUcetniKniha1.Location = New System.Drawing.Point(0, 35)
        Me.HlavniUcetniKniha1.Name = "HlavniUcetniKniha1"
        Me.HlavniUcetniKniha1.Size = New System.Drawing.Size(1043, 518)
        Me.HlavniUcetniKniha1.TabIndex = 0
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.CustomMenus = CType(resources.GetObject("IFormMainBar1.CustomMenus"), System.Collections.Generic.List(Of Ixleza.Controls.IFormMainBarCustomMenu))
        Me.IFormMainBar1.DateFrom = New Date(2015, 3, 15, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2015, 3, 15, 0, 0, 0, 0)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1043, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonthStart
        Me.IFormMainBar1.TabIndex = 422
        Me.IFormMainBar1.Text = "Hlavní účetní kniha"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'FrmHlavniUcetniKniha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1043, 553)
        Me.Controls.Add(Me.HlavniUcetniKniha1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.Name = "FrmHlavniUcetniKniha"
        Me.Tag = "<LS:259#>"
        Me.Text = "Hlavní účetní kniha"
        Me.ResumeLayout(False)

    End Sub
End Class
