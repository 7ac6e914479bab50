<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_Produkty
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.CtlProdukty1 = New ctlProdukty()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.CtlStruktura1 = New ctlStruktura()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CtlProdukty1
        '
        Me.CtlProdukty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlProdukty1.FrmArchivace = Nothing
        Me.CtlProdukty1.Location = New System.Drawing.Point(241, 0)
        Me.CtlProdukty1.Name = "CtlProdukty1"
        Me.CtlProdukty1.Size = New System.Drawing.Size(701, 482)
        Me.CtlProdukty1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CtlProdukty1)
        Me.Panel1.Controls.Add(Me.UltraSplitter1)
        Me.Panel1.Controls.Add(Me.CtlStruktura1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(942, 482)
        Me.Panel1.TabIndex = 423
        '
        'UltraSplitter1
        '
        Appearance1.BorderColor = System.Drawing.Color.LightGray
        Me.UltraSplitter1.Appearance = Appearance1
        Me.UltraSplitter1.BackColor = System.Drawing.Color.White
        Me.UltraSplitter1.Location = New System.Drawing.Point(233, 0)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 233
        Me.UltraSplitter1.Size = New System.Drawing.Size(8, 482)
        Me.UltraSplitter1.TabIndex = 411
        '
        'CtlStruktura1
        '
        Me.CtlStruktura1.BackColor = System.Drawing.Color.Transparent
        Me.CtlStruktura1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlStruktura1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStruktura1.Name = "CtlStruktura1"
        Me.CtlStruktura1.Size = New System.Drawing.Size(233, 482)
        Me.CtlStruktura1.TabIndex = 0
        Me.CtlStruktura1.ViewOtherCards = False
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "UltraLabel2"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 10, 26, 14, 37, 41, 689)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 10, 26, 14, 37, 41, 689)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Contains
        Me.IxlezaCaption1.Description = "UltraLabel3"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Nothing
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(942, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ThisMonth
        Me.IxlezaCaption1.TabIndex = 425
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.All
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = False
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmList_Produkty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 530)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmList_Produkty"
        Me.Tag = "<LS:796#>"
        Me.Text = "Karty produktů"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlProdukty1 As ctlProdukty
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtlStruktura1 As ctlStruktura
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
End Class
