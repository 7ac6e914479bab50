Imports System.Windows.Forms
Partial Class FrmDenikUcetnichOperaci_sumy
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

    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents DenikUcetnichOperaci1 As IxleZa.Ucto.DenikUcetnichOperaci


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DenikUcetnichOperaci1 = New IxleZa.Ucto.DenikUcetnichOperaci
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.SuspendLayout()
        '
        'DenikUcetnichOperaci1
        '
        Me.DenikUcetnichOperaci1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DenikUcetnichOperaci1.Location = New System.Drawing.Point(0, 48)
        Me.DenikUcetnichOperaci1.Name = "DenikUcetnichOperaci1"
        Me.DenikUcetnichOperaci1.ShowSummary = True
        Me.DenikUcetnichOperaci1.Size = New System.Drawing.Size(888, 486)
        Me.DenikUcetnichOperaci1.TabIndex = 0
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Účetní deník - sumární"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 3, 20, 10, 9, 31, 383)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 3, 20, 10, 9, 31, 383)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Zacina
        Me.IxlezaCaption1.Description = "Sumární přehled položek na účtech."
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Book_Dictionary1
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(888, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.BezOmezeni
        Me.IxlezaCaption1.TabIndex = 424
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
        'FrmDenikUcetnichOperaci_sumy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(888, 534)
        Me.Controls.Add(Me.DenikUcetnichOperaci1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "FrmDenikUcetnichOperaci_sumy"
        Me.Tag = "<LS:46#>"
        Me.Text = "Účetní deník - sumární"
        Me.ResumeLayout(False)

    End Sub
End Class
