<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTaskPreview
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlTaskPreview))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.lblSupervisor = New Ixleza.Controls.ILabel()
        Me.lblID = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.lblPriorita = New Ixleza.Controls.ILabel()
        Me.lblSubject = New Ixleza.Controls.ILabel()
        Me.lblContent = New Ixleza.Controls.ILabel()
        Me.IPanel1 = New Ixleza.Controls.IPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblGroup = New Ixleza.Controls.ILabel()
        Me.ILabel11 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblPartner = New Ixleza.Controls.ILabel()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblType = New Ixleza.Controls.ILabel()
        Me.ILabel13 = New Ixleza.Controls.ILabel()
        Me.lblNoInfo = New Ixleza.Controls.ILabel()
        Me.pnContent = New System.Windows.Forms.Panel()
        Me.CtlTaskPreviewFiles1 = New Ixleza._7.Project.ctlTaskPreviewFiles()
        Me.CtlTaskPreviewComments1 = New Ixleza._7.Project.ctlTaskPreviewComments()
        Me.CtlTaskPreviewTeam1 = New Ixleza._7.Project.ctlTaskPreviewTeam()
        Me.CtlTaskPreviewMyInfo1 = New Ixleza._7.Project.ctlTaskPreviewMyInfo()
        Me.CtlTaskPreviewState1 = New Ixleza._7.Project.ctlTaskPreviewState()
        Me.CtlTaskPreviewMyInfoSupervisor1 = New Ixleza._7.Project.ctlTaskPreviewMyInfoSupervisor()
        Me.pnControls = New System.Windows.Forms.Panel()
        Me.btnSend = New Ixleza.Controls.IFormButton()
        Me.IFormButtonSilver2 = New Ixleza.Controls.IFormButton()
        Me.IFormButtonSilver1 = New Ixleza.Controls.IFormButton()
        Me.Panel1.SuspendLayout()
        Me.IPanel1.ClientArea.SuspendLayout()
        Me.IPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnContent.SuspendLayout()
        Me.pnControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ILabel6)
        Me.Panel1.Controls.Add(Me.lblSupervisor)
        Me.Panel1.Controls.Add(Me.lblID)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.lblPriorita)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(15, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(462, 36)
        Me.Panel1.TabIndex = 0
        '
        'ILabel6
        '
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 11.0!
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance9
        Me.ILabel6.AutoSize = True
        Me.ILabel6.AutoTranslate = False
        Me.ILabel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel6.Location = New System.Drawing.Point(256, 5)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel6.Size = New System.Drawing.Size(61, 26)
        Me.ILabel6.TabIndex = 5
        Me.ILabel6.Text = "Dohlíží:"
        '
        'lblSupervisor
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Calibri"
        Appearance14.FontData.SizeInPoints = 11.0!
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblSupervisor.Appearance = Appearance14
        Me.lblSupervisor.AutoSize = True
        Me.lblSupervisor.AutoTranslate = True
        Me.lblSupervisor.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSupervisor.Location = New System.Drawing.Point(317, 5)
        Me.lblSupervisor.Name = "lblSupervisor"
        Me.lblSupervisor.Size = New System.Drawing.Size(100, 26)
        Me.lblSupervisor.TabIndex = 4
        Me.lblSupervisor.Text = "Petr Svoboda"
        '
        'lblID
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Calibri"
        Appearance15.FontData.SizeInPoints = 11.0!
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblID.Appearance = Appearance15
        Me.lblID.AutoSize = True
        Me.lblID.AutoTranslate = True
        Me.lblID.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblID.Location = New System.Drawing.Point(38, 5)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(82, 26)
        Me.lblID.TabIndex = 1
        Me.lblID.Text = "0000000000"
        '
        'ILabel1
        '
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.Name = "Calibri"
        Appearance10.FontData.SizeInPoints = 11.0!
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance10
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = False
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(5, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(33, 26)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "ID:"
        '
        'lblPriorita
        '
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.Name = "Calibri"
        Appearance13.FontData.SizeInPoints = 11.0!
        Appearance13.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblPriorita.Appearance = Appearance13
        Me.lblPriorita.AutoTranslate = False
        Me.lblPriorita.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPriorita.Location = New System.Drawing.Point(417, 5)
        Me.lblPriorita.Name = "lblPriorita"
        Me.lblPriorita.Size = New System.Drawing.Size(40, 26)
        Me.lblPriorita.TabIndex = 3
        '
        'lblSubject
        '
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Calibri"
        Appearance24.FontData.SizeInPoints = 14.0!
        Appearance24.ForeColor = System.Drawing.Color.SteelBlue
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblSubject.Appearance = Appearance24
        Me.lblSubject.AutoSize = True
        Me.lblSubject.AutoTranslate = False
        Me.lblSubject.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSubject.Location = New System.Drawing.Point(15, 130)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Padding = New System.Drawing.Size(0, 5)
        Me.lblSubject.Size = New System.Drawing.Size(462, 56)
        Me.lblSubject.TabIndex = 2
        Me.lblSubject.Text = "Chyba pri vyhledavani nejakeho dilu, neodstrnuji se lomitka"
        Me.lblSubject.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'lblContent
        '
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.Name = "Calibri"
        Appearance11.FontData.SizeInPoints = 11.0!
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblContent.Appearance = Appearance11
        Me.lblContent.AutoSize = True
        Me.lblContent.AutoTranslate = False
        Me.lblContent.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblContent.Location = New System.Drawing.Point(15, 186)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.Padding = New System.Drawing.Size(0, 5)
        Me.lblContent.Size = New System.Drawing.Size(462, 100)
        Me.lblContent.TabIndex = 3
        Me.lblContent.Text = resources.GetString("lblContent.Text")
        Me.lblContent.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'IPanel1
        '
        Appearance5.BorderColor = System.Drawing.Color.Gainsboro
        Me.IPanel1.Appearance = Appearance5
        Me.IPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'IPanel1.ClientArea
        '
        Me.IPanel1.ClientArea.Controls.Add(Me.TableLayoutPanel1)
        Me.IPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IPanel1.Location = New System.Drawing.Point(15, 51)
        Me.IPanel1.Name = "IPanel1"
        Me.IPanel1.Size = New System.Drawing.Size(462, 79)
        Me.IPanel1.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(462, 79)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblGroup)
        Me.Panel3.Controls.Add(Me.ILabel11)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(157, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(148, 73)
        Me.Panel3.TabIndex = 1
        '
        'lblGroup
        '
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Calibri"
        Appearance6.FontData.SizeInPoints = 11.0!
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance6.TextVAlignAsString = "Top"
        Me.lblGroup.Appearance = Appearance6
        Me.lblGroup.AutoTranslate = True
        Me.lblGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGroup.Location = New System.Drawing.Point(0, 28)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Padding = New System.Drawing.Size(5, 0)
        Me.lblGroup.Size = New System.Drawing.Size(148, 45)
        Me.lblGroup.TabIndex = 5
        Me.lblGroup.Text = "0000000000"
        Me.lblGroup.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'ILabel11
        '
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.FontData.Name = "Calibri"
        Appearance12.FontData.SizeInPoints = 11.0!
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel11.Appearance = Appearance12
        Me.ILabel11.AutoSize = True
        Me.ILabel11.AutoTranslate = False
        Me.ILabel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel11.Location = New System.Drawing.Point(0, 0)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Padding = New System.Drawing.Size(5, 5)
        Me.ILabel11.Size = New System.Drawing.Size(148, 28)
        Me.ILabel11.TabIndex = 4
        Me.ILabel11.Text = "Skupina:"
        Me.ILabel11.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblPartner)
        Me.Panel2.Controls.Add(Me.ILabel10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(148, 73)
        Me.Panel2.TabIndex = 0
        '
        'lblPartner
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Calibri"
        Appearance16.FontData.SizeInPoints = 11.0!
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance16.TextVAlignAsString = "Top"
        Me.lblPartner.Appearance = Appearance16
        Me.lblPartner.AutoTranslate = True
        Me.lblPartner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPartner.Location = New System.Drawing.Point(0, 28)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Padding = New System.Drawing.Size(5, 0)
        Me.lblPartner.Size = New System.Drawing.Size(148, 45)
        Me.lblPartner.TabIndex = 3
        Me.lblPartner.Text = "0000000000 0000000000 0000000000 0000000000 "
        Me.lblPartner.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'ILabel10
        '
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.FontData.Name = "Calibri"
        Appearance17.FontData.SizeInPoints = 11.0!
        Appearance17.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance17
        Me.ILabel10.AutoSize = True
        Me.ILabel10.AutoTranslate = False
        Me.ILabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel10.Location = New System.Drawing.Point(0, 0)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Padding = New System.Drawing.Size(5, 5)
        Me.ILabel10.Size = New System.Drawing.Size(148, 28)
        Me.ILabel10.TabIndex = 2
        Me.ILabel10.Text = "Partner:"
        Me.ILabel10.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblType)
        Me.Panel4.Controls.Add(Me.ILabel13)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(311, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(148, 73)
        Me.Panel4.TabIndex = 2
        '
        'lblType
        '
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Calibri"
        Appearance18.FontData.SizeInPoints = 11.0!
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance18.TextVAlignAsString = "Top"
        Me.lblType.Appearance = Appearance18
        Me.lblType.AutoTranslate = True
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblType.Location = New System.Drawing.Point(0, 28)
        Me.lblType.Name = "lblType"
        Me.lblType.Padding = New System.Drawing.Size(5, 0)
        Me.lblType.Size = New System.Drawing.Size(148, 45)
        Me.lblType.TabIndex = 5
        Me.lblType.Text = "0000000000"
        Me.lblType.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'ILabel13
        '
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.FontData.Name = "Calibri"
        Appearance19.FontData.SizeInPoints = 11.0!
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel13.Appearance = Appearance19
        Me.ILabel13.AutoSize = True
        Me.ILabel13.AutoTranslate = False
        Me.ILabel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel13.Location = New System.Drawing.Point(0, 0)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Padding = New System.Drawing.Size(5, 5)
        Me.ILabel13.Size = New System.Drawing.Size(148, 28)
        Me.ILabel13.TabIndex = 4
        Me.ILabel13.Text = "Typ:"
        Me.ILabel13.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        '
        'lblNoInfo
        '
        Appearance25.FontData.BoldAsString = "False"
        Appearance25.FontData.Name = "Calibri"
        Appearance25.FontData.SizeInPoints = 11.0!
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblNoInfo.Appearance = Appearance25
        Me.lblNoInfo.AutoTranslate = False
        Me.lblNoInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNoInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblNoInfo.Name = "lblNoInfo"
        Me.lblNoInfo.Padding = New System.Drawing.Size(5, 0)
        Me.lblNoInfo.Size = New System.Drawing.Size(509, 38)
        Me.lblNoInfo.TabIndex = 14
        Me.lblNoInfo.Text = "Není označena žádná položka."
        '
        'pnContent
        '
        Me.pnContent.AutoScroll = True
        Me.pnContent.Controls.Add(Me.CtlTaskPreviewFiles1)
        Me.pnContent.Controls.Add(Me.CtlTaskPreviewComments1)
        Me.pnContent.Controls.Add(Me.CtlTaskPreviewTeam1)
        Me.pnContent.Controls.Add(Me.CtlTaskPreviewMyInfo1)
        Me.pnContent.Controls.Add(Me.CtlTaskPreviewState1)
        Me.pnContent.Controls.Add(Me.CtlTaskPreviewMyInfoSupervisor1)
        Me.pnContent.Controls.Add(Me.lblContent)
        Me.pnContent.Controls.Add(Me.lblSubject)
        Me.pnContent.Controls.Add(Me.IPanel1)
        Me.pnContent.Controls.Add(Me.Panel1)
        Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent.Location = New System.Drawing.Point(0, 38)
        Me.pnContent.Name = "pnContent"
        Me.pnContent.Padding = New System.Windows.Forms.Padding(15)
        Me.pnContent.Size = New System.Drawing.Size(509, 503)
        Me.pnContent.TabIndex = 15
        '
        'CtlTaskPreviewFiles1
        '
        Me.CtlTaskPreviewFiles1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlTaskPreviewFiles1.Location = New System.Drawing.Point(15, 622)
        Me.CtlTaskPreviewFiles1.Name = "CtlTaskPreviewFiles1"
        Me.CtlTaskPreviewFiles1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.CtlTaskPreviewFiles1.Size = New System.Drawing.Size(462, 65)
        Me.CtlTaskPreviewFiles1.TabIndex = 13
        '
        'CtlTaskPreviewComments1
        '
        Me.CtlTaskPreviewComments1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlTaskPreviewComments1.Location = New System.Drawing.Point(15, 552)
        Me.CtlTaskPreviewComments1.Name = "CtlTaskPreviewComments1"
        Me.CtlTaskPreviewComments1.Size = New System.Drawing.Size(462, 70)
        Me.CtlTaskPreviewComments1.TabIndex = 15
        '
        'CtlTaskPreviewTeam1
        '
        Me.CtlTaskPreviewTeam1.BackColor = System.Drawing.Color.White
        Me.CtlTaskPreviewTeam1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlTaskPreviewTeam1.Location = New System.Drawing.Point(15, 482)
        Me.CtlTaskPreviewTeam1.Name = "CtlTaskPreviewTeam1"
        Me.CtlTaskPreviewTeam1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.CtlTaskPreviewTeam1.Size = New System.Drawing.Size(462, 70)
        Me.CtlTaskPreviewTeam1.TabIndex = 10
        '
        'CtlTaskPreviewMyInfo1
        '
        Me.CtlTaskPreviewMyInfo1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlTaskPreviewMyInfo1.Location = New System.Drawing.Point(15, 414)
        Me.CtlTaskPreviewMyInfo1.MaximumSize = New System.Drawing.Size(50000, 68)
        Me.CtlTaskPreviewMyInfo1.MinimumSize = New System.Drawing.Size(120, 68)
        Me.CtlTaskPreviewMyInfo1.Name = "CtlTaskPreviewMyInfo1"
        Me.CtlTaskPreviewMyInfo1.Padding = New System.Windows.Forms.Padding(0, 20, 0, 20)
        Me.CtlTaskPreviewMyInfo1.Size = New System.Drawing.Size(462, 68)
        Me.CtlTaskPreviewMyInfo1.TabIndex = 17
        Me.CtlTaskPreviewMyInfo1.TextLabel = "Moje účast"
        '
        'CtlTaskPreviewState1
        '
        Me.CtlTaskPreviewState1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlTaskPreviewState1.Location = New System.Drawing.Point(15, 354)
        Me.CtlTaskPreviewState1.Name = "CtlTaskPreviewState1"
        Me.CtlTaskPreviewState1.Size = New System.Drawing.Size(462, 60)
        Me.CtlTaskPreviewState1.TabIndex = 14
        '
        'CtlTaskPreviewMyInfoSupervisor1
        '
        Me.CtlTaskPreviewMyInfoSupervisor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlTaskPreviewMyInfoSupervisor1.Location = New System.Drawing.Point(15, 286)
        Me.CtlTaskPreviewMyInfoSupervisor1.MaximumSize = New System.Drawing.Size(5000, 68)
        Me.CtlTaskPreviewMyInfoSupervisor1.MinimumSize = New System.Drawing.Size(0, 68)
        Me.CtlTaskPreviewMyInfoSupervisor1.Name = "CtlTaskPreviewMyInfoSupervisor1"
        Me.CtlTaskPreviewMyInfoSupervisor1.Size = New System.Drawing.Size(462, 68)
        Me.CtlTaskPreviewMyInfoSupervisor1.TabIndex = 18
        Me.CtlTaskPreviewMyInfoSupervisor1.TextLabel = "Správa úkolu"
        '
        'pnControls
        '
        Me.pnControls.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnControls.Controls.Add(Me.btnSend)
        Me.pnControls.Controls.Add(Me.IFormButtonSilver2)
        Me.pnControls.Controls.Add(Me.IFormButtonSilver1)
        Me.pnControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnControls.Location = New System.Drawing.Point(0, 541)
        Me.pnControls.Name = "pnControls"
        Me.pnControls.Size = New System.Drawing.Size(509, 42)
        Me.pnControls.TabIndex = 16
        '
        'btnSend
        '
        Me.btnSend.AutoTranslate = True
        Me.btnSend.BackColor = System.Drawing.Color.Transparent
        Me.btnSend.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnSend.Image = Nothing
        Me.btnSend.Location = New System.Drawing.Point(10, 7)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(88, 28)
        Me.btnSend.TabIndex = 15
        Me.btnSend.Text = "Odeslat"
        '
        'IFormButtonSilver2
        '
        Me.IFormButtonSilver2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IFormButtonSilver2.AutoTranslate = True
        Me.IFormButtonSilver2.BackColor = System.Drawing.Color.Transparent
        Me.IFormButtonSilver2.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.IFormButtonSilver2.Location = New System.Drawing.Point(295, 7)
        Me.IFormButtonSilver2.Name = "IFormButtonSilver2"
        Me.IFormButtonSilver2.Size = New System.Drawing.Size(99, 28)
        Me.IFormButtonSilver2.TabIndex = 3
        Me.IFormButtonSilver2.Text = "Upravit"
        '
        'IFormButtonSilver1
        '
        Me.IFormButtonSilver1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IFormButtonSilver1.AutoTranslate = True
        Me.IFormButtonSilver1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButtonSilver1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.IFormButtonSilver1.Location = New System.Drawing.Point(400, 7)
        Me.IFormButtonSilver1.Name = "IFormButtonSilver1"
        Me.IFormButtonSilver1.Size = New System.Drawing.Size(99, 28)
        Me.IFormButtonSilver1.TabIndex = 0
        Me.IFormButtonSilver1.Text = "Odstranit"
        '
        'ctlTaskPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnContent)
        Me.Controls.Add(Me.lblNoInfo)
        Me.Controls.Add(Me.pnControls)
        Me.MinimumSize = New System.Drawing.Size(460, 0)
        Me.Name = "ctlTaskPreview"
        Me.Size = New System.Drawing.Size(509, 583)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.IPanel1.ClientArea.ResumeLayout(False)
        Me.IPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnContent.ResumeLayout(False)
        Me.pnContent.PerformLayout()
        Me.pnControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblSupervisor As Ixleza.Controls.ILabel
    Friend WithEvents lblPriorita As Ixleza.Controls.ILabel
    Friend WithEvents lblID As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblSubject As Ixleza.Controls.ILabel
    Friend WithEvents lblContent As Ixleza.Controls.ILabel
    Friend WithEvents IPanel1 As Ixleza.Controls.IPanel
    Friend WithEvents lblPartner As Ixleza.Controls.ILabel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblType As Ixleza.Controls.ILabel
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblGroup As Ixleza.Controls.ILabel
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CtlTaskPreviewTeam1 As Ixleza._7.Project.ctlTaskPreviewTeam
    Friend WithEvents lblNoInfo As Ixleza.Controls.ILabel
    Friend WithEvents pnContent As System.Windows.Forms.Panel
    Friend WithEvents pnControls As System.Windows.Forms.Panel
    Friend WithEvents IFormButtonSilver1 As Ixleza.Controls.IFormButton
    Friend WithEvents IFormButtonSilver2 As Ixleza.Controls.IFormButton
    Friend WithEvents CtlTaskPreviewFiles1 As Ixleza._7.Project.ctlTaskPreviewFiles
    Friend WithEvents CtlTaskPreviewState1 As Ixleza._7.Project.ctlTaskPreviewState
    Friend WithEvents CtlTaskPreviewComments1 As Ixleza._7.Project.ctlTaskPreviewComments
    Friend WithEvents CtlTaskPreviewMyInfo1 As Ixleza._7.Project.ctlTaskPreviewMyInfo
    Friend WithEvents CtlTaskPreviewMyInfoSupervisor1 As Ixleza._7.Project.ctlTaskPreviewMyInfoSupervisor
    Friend WithEvents btnSend As Ixleza.Controls.IFormButton
End Class
