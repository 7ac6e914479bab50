Imports System.Windows.Forms
Partial Class FrmDenikUcetnichOperaci
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents DenikUcetnichOperaci1 As IxleZa.Ucto.DenikUcetnichOperaci


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DenikUcetnichOperaci1 = New IxleZa.Ucto.DenikUcetnichOperaci
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DenikUcetnichOperaci1
        '
        Me.DenikUcetnichOperaci1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DenikUcetnichOperaci1.Location = New System.Drawing.Point(0, 0)
        Me.DenikUcetnichOperaci1.Name = "DenikUcetnichOperaci1"
        Me.DenikUcetnichOperaci1.ShowSummary = False
        Me.DenikUcetnichOperaci1.Size = New System.Drawing.Size(888, 486)
        Me.DenikUcetnichOperaci1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.DenikUcetnichOperaci1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(888, 486)
        Me.Panel1.TabIndex = 422
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Účetní deník - podrobný"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 3, 20, 10, 8, 57, 351)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 3, 20, 10, 8, 57, 351)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Zacina
        Me.IxlezaCaption1.Description = "Detailní přehled položek na účtech."
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Book_Dictionary1
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(888, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.BezOmezeni
        Me.IxlezaCaption1.TabIndex = 423
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.TOP5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'FrmDenikUcetnichOperaci
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(888, 534)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "FrmDenikUcetnichOperaci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Účetní deník - podrobný"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
