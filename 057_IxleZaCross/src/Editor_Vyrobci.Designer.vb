Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Editor_Vyrobci
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AX_Cross_Vyrobci1 As AX_Cross_Vyrobci
    Friend WithEvents AX_Cross_Vyrobci2 As AX_Cross_Vyrobci
    Friend WithEvents ChkSystemNames As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents UltraButton3 As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkRightNames As Ixleza.Controls.IStandardCheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ChkSystemNames = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkRightNames = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraButton3 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.AX_Cross_Vyrobci2 = New IxleZa.Cross.AX_Cross_Vyrobci()
        Me.AX_Cross_Vyrobci1 = New IxleZa.Cross.AX_Cross_Vyrobci()
        CType(Me.ChkSystemNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkRightNames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChkSystemNames
        '
        Me.ChkSystemNames.Location = New System.Drawing.Point(303, 21)
        Me.ChkSystemNames.Name = "ChkSystemNames"
        Me.ChkSystemNames.Size = New System.Drawing.Size(272, 16)
        Me.ChkSystemNames.TabIndex = 278
        Me.ChkSystemNames.Text = "Hledat i ve výrobcích 1"
        '
        'ChkRightNames
        '
        Me.ChkRightNames.Location = New System.Drawing.Point(303, 5)
        Me.ChkRightNames.Name = "ChkRightNames"
        Me.ChkRightNames.Size = New System.Drawing.Size(210, 16)
        Me.ChkRightNames.TabIndex = 277
        Me.ChkRightNames.Text = "Hledat i ve výrobcích 2"
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.Location = New System.Drawing.Point(430, 332)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(74, 28)
        Me.UltraButton1.TabIndex = 279
        Me.UltraButton1.Text = "<<<"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.AX_Cross_Vyrobci2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraButton1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.AX_Cross_Vyrobci1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(935, 363)
        Me.TableLayoutPanel1.TabIndex = 280
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraButton3)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.UltraButton2)
        Me.Panel6.Controls.Add(Me.ChkSystemNames)
        Me.Panel6.Controls.Add(Me.ChkRightNames)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 411)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(935, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraButton3
        '
        Me.UltraButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraButton3.Location = New System.Drawing.Point(8, 10)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(158, 25)
        Me.UltraButton3.TabIndex = 280
        Me.UltraButton3.Text = "Sloučení karet bez výrobce"
        '
        'UltraLabel7
        '
        Appearance59.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance59.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance59.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance59
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(935, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton2
        '
        Me.UltraButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UltraButton2.Location = New System.Drawing.Point(853, 10)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.ShowOutline = False
        Me.UltraButton2.Size = New System.Drawing.Size(72, 25)
        Me.UltraButton2.TabIndex = 273
        Me.UltraButton2.Text = "Zavřít"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Ixleza.CROSS - Editor výrobců"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 10, 26, 14, 25, 32, 753)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 10, 26, 14, 25, 32, 753)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Contains
        Me.IxlezaCaption1.Description = "Nástroj správu výrobců v systému cross"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Cross.My.Resources.Resources.Search_Document_Folder
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(935, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Rok
        Me.IxlezaCaption1.TabIndex = 429
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Hodnota_5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'AX_Cross_Vyrobci2
        '
        Me.AX_Cross_Vyrobci2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Cross_Vyrobci2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_Cross_Vyrobci2.Location = New System.Drawing.Point(510, 3)
        Me.AX_Cross_Vyrobci2.Name = "AX_Cross_Vyrobci2"
        Me.AX_Cross_Vyrobci2.Size = New System.Drawing.Size(422, 357)
        Me.AX_Cross_Vyrobci2.TabIndex = 34
        '
        'AX_Cross_Vyrobci1
        '
        Me.AX_Cross_Vyrobci1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Cross_Vyrobci1.Location = New System.Drawing.Point(3, 3)
        Me.AX_Cross_Vyrobci1.Name = "AX_Cross_Vyrobci1"
        Me.AX_Cross_Vyrobci1.Size = New System.Drawing.Size(421, 357)
        Me.AX_Cross_Vyrobci1.TabIndex = 33
        '
        'Editor_Vyrobci
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(935, 455)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Editor_Vyrobci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor výrobců"
        CType(Me.ChkSystemNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkRightNames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
