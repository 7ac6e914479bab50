<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCRMPreview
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance27 = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCRMPreview))
        Appearance1 = New Infragistics.Win.Appearance()
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance6 = New Infragistics.Win.Appearance()
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance9 = New Infragistics.Win.Appearance()
        Appearance28 = New Infragistics.Win.Appearance()
        Me.pnContent = New System.Windows.Forms.Panel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.IPanel1 = New Ixleza.Controls.IPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblType = New Ixleza.Controls.ILabel()
        Me.ILabel13 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblPartner = New Ixleza.Controls.ILabel()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.lblContent = New Ixleza.Controls.ILabel()
        Me.lblSubject = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDatum = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.lblSupervisor = New Ixleza.Controls.ILabel()
        Me.lblID = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.lblNoInfo = New Ixleza.Controls.ILabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.CtlCustomerTurnoverTrend1 = New Core.ctlCustomerTurnoverTrend()
        Me.pnContent.SuspendLayout()
        Me.IPanel1.ClientArea.SuspendLayout()
        Me.IPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnContent
        '
        Me.pnContent.AutoScroll = True
        Me.pnContent.Controls.Add(Me.CtlCustomerTurnoverTrend1)
        Me.pnContent.Controls.Add(Me.ILabel2)
        Me.pnContent.Controls.Add(Me.IPanel1)
        Me.pnContent.Controls.Add(Me.lblContent)
        Me.pnContent.Controls.Add(Me.WebBrowser1)
        Me.pnContent.Controls.Add(Me.lblSubject)
        Me.pnContent.Controls.Add(Me.Panel1)
        Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent.Location = New System.Drawing.Point(0, 38)
        Me.pnContent.Name = "pnContent"
        Me.pnContent.Padding = New System.Windows.Forms.Padding(15)
        Me.pnContent.Size = New System.Drawing.Size(521, 444)
        Me.pnContent.TabIndex = 17
        '
        'ILabel2
        '
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.Name = "Calibri"
        Appearance14.FontData.SizeInPoints = 11.0!
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance14
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = False
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel2.Location = New System.Drawing.Point(15, 389)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(5, 5)
        Me.ILabel2.Size = New System.Drawing.Size(474, 30)
        Me.ILabel2.TabIndex = 6
        Me.ILabel2.Text = "Trend obratu"
        '
        'IPanel1
        '
        Appearance17.BorderColor = System.Drawing.Color.Gainsboro
        Me.IPanel1.Appearance = Appearance17
        Me.IPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'IPanel1.ClientArea
        '
        Me.IPanel1.ClientArea.Controls.Add(Me.TableLayoutPanel1)
        Me.IPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IPanel1.Location = New System.Drawing.Point(15, 310)
        Me.IPanel1.Name = "IPanel1"
        Me.IPanel1.Size = New System.Drawing.Size(474, 79)
        Me.IPanel1.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(472, 77)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblType)
        Me.Panel4.Controls.Add(Me.ILabel13)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(239, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(230, 71)
        Me.Panel4.TabIndex = 2
        '
        'lblType
        '
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Calibri"
        Appearance24.FontData.SizeInPoints = 11.0!
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance24.TextVAlignAsString = "Top"
        Me.lblType.Appearance = Appearance24
        Me.lblType.AutoTranslate = True
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblType.Location = New System.Drawing.Point(0, 30)
        Me.lblType.Name = "lblType"
        Me.lblType.Padding = New System.Drawing.Size(5, 0)
        Me.lblType.Size = New System.Drawing.Size(230, 41)
        Me.lblType.TabIndex = 5
        Me.lblType.Text = "0000000000"
        '
        'ILabel13
        '
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.FontData.Name = "Calibri"
        Appearance18.FontData.SizeInPoints = 11.0!
        Appearance18.TextVAlignAsString = "Middle"
        Me.ILabel13.Appearance = Appearance18
        Me.ILabel13.AutoSize = True
        Me.ILabel13.AutoTranslate = False
        Me.ILabel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel13.Location = New System.Drawing.Point(0, 0)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Padding = New System.Drawing.Size(5, 5)
        Me.ILabel13.Size = New System.Drawing.Size(230, 30)
        Me.ILabel13.TabIndex = 4
        Me.ILabel13.Text = "Typ:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblPartner)
        Me.Panel2.Controls.Add(Me.ILabel10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(230, 71)
        Me.Panel2.TabIndex = 0
        '
        'lblPartner
        '
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Calibri"
        Appearance25.FontData.SizeInPoints = 11.0!
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance25.TextVAlignAsString = "Top"
        Me.lblPartner.Appearance = Appearance25
        Me.lblPartner.AutoTranslate = True
        Me.lblPartner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPartner.Location = New System.Drawing.Point(0, 30)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Padding = New System.Drawing.Size(5, 0)
        Me.lblPartner.Size = New System.Drawing.Size(230, 41)
        Me.lblPartner.TabIndex = 3
        Me.lblPartner.Text = "0000000000 0000000000 0000000000 0000000000 "
        '
        'ILabel10
        '
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 11.0!
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance2
        Me.ILabel10.AutoSize = True
        Me.ILabel10.AutoTranslate = False
        Me.ILabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel10.Location = New System.Drawing.Point(0, 0)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Padding = New System.Drawing.Size(5, 5)
        Me.ILabel10.Size = New System.Drawing.Size(230, 30)
        Me.ILabel10.TabIndex = 2
        Me.ILabel10.Text = "Partner:"
        '
        'lblContent
        '
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.FontData.Name = "Calibri"
        Appearance27.FontData.SizeInPoints = 11.0!
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblContent.Appearance = Appearance27
        Me.lblContent.AutoSize = True
        Me.lblContent.AutoTranslate = False
        Me.lblContent.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblContent.Location = New System.Drawing.Point(15, 226)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.Padding = New System.Drawing.Size(0, 5)
        Me.lblContent.Size = New System.Drawing.Size(474, 84)
        Me.lblContent.TabIndex = 3
        Me.lblContent.Text = resources.GetString("lblContent.Text")
        '
        'lblSubject
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Calibri"
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.ForeColor = System.Drawing.Color.SteelBlue
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSubject.Appearance = Appearance1
        Me.lblSubject.AutoSize = True
        Me.lblSubject.AutoTranslate = False
        Me.lblSubject.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSubject.Location = New System.Drawing.Point(15, 51)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Padding = New System.Drawing.Size(0, 5)
        Me.lblSubject.Size = New System.Drawing.Size(474, 58)
        Me.lblSubject.TabIndex = 2
        Me.lblSubject.Text = "Chyba pri vyhledavani nejakeho dilu, neodstrnuji se lomitka"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblDatum)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Controls.Add(Me.ILabel6)
        Me.Panel1.Controls.Add(Me.lblSupervisor)
        Me.Panel1.Controls.Add(Me.lblID)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(15, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(474, 36)
        Me.Panel1.TabIndex = 0
        '
        'lblDatum
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Calibri"
        Appearance4.FontData.SizeInPoints = 11.0!
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance4
        Me.lblDatum.AutoSize = True
        Me.lblDatum.AutoTranslate = True
        Me.lblDatum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDatum.Location = New System.Drawing.Point(181, 5)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(82, 26)
        Me.lblDatum.TabIndex = 7
        Me.lblDatum.Text = "0000000000"
        '
        'ILabel3
        '
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.Name = "Calibri"
        Appearance5.FontData.SizeInPoints = 11.0!
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance5
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = False
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel3.Location = New System.Drawing.Point(120, 5)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel3.Size = New System.Drawing.Size(61, 26)
        Me.ILabel3.TabIndex = 6
        Me.ILabel3.Text = "Datum:"
        '
        'ILabel6
        '
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.Name = "Calibri"
        Appearance6.FontData.SizeInPoints = 11.0!
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance6
        Me.ILabel6.AutoSize = True
        Me.ILabel6.AutoTranslate = False
        Me.ILabel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel6.Location = New System.Drawing.Point(315, 5)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel6.Size = New System.Drawing.Size(54, 26)
        Me.ILabel6.TabIndex = 5
        Me.ILabel6.Text = "Osoba"
        '
        'lblSupervisor
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Calibri"
        Appearance7.FontData.SizeInPoints = 11.0!
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblSupervisor.Appearance = Appearance7
        Me.lblSupervisor.AutoSize = True
        Me.lblSupervisor.AutoTranslate = True
        Me.lblSupervisor.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSupervisor.Location = New System.Drawing.Point(369, 5)
        Me.lblSupervisor.Name = "lblSupervisor"
        Me.lblSupervisor.Size = New System.Drawing.Size(100, 26)
        Me.lblSupervisor.TabIndex = 4
        Me.lblSupervisor.Text = "Jan Novák"
        '
        'lblID
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Calibri"
        Appearance8.FontData.SizeInPoints = 11.0!
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblID.Appearance = Appearance8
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
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 11.0!
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance9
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
        'lblNoInfo
        '
        Appearance28.FontData.BoldAsString = "False"
        Appearance28.FontData.Name = "Calibri"
        Appearance28.FontData.SizeInPoints = 11.0!
        Appearance28.TextHAlignAsString = "Center"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblNoInfo.Appearance = Appearance28
        Me.lblNoInfo.AutoTranslate = False
        Me.lblNoInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNoInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblNoInfo.Name = "lblNoInfo"
        Me.lblNoInfo.Padding = New System.Drawing.Size(5, 0)
        Me.lblNoInfo.Size = New System.Drawing.Size(521, 38)
        Me.lblNoInfo.TabIndex = 16
        Me.lblNoInfo.Text = "Není označena žádná položka."
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(15, 109)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(474, 117)
        Me.WebBrowser1.TabIndex = 7
        '
        'CtlCustomerTurnoverTrend1
        '
        Me.CtlCustomerTurnoverTrend1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlCustomerTurnoverTrend1.Location = New System.Drawing.Point(15, 419)
        Me.CtlCustomerTurnoverTrend1.Name = "CtlCustomerTurnoverTrend1"
        Me.CtlCustomerTurnoverTrend1.Size = New System.Drawing.Size(474, 435)
        Me.CtlCustomerTurnoverTrend1.TabIndex = 5
        '
        'ctlCRMPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnContent)
        Me.Controls.Add(Me.lblNoInfo)
        Me.Name = "ctlCRMPreview"
        Me.Size = New System.Drawing.Size(521, 482)
        Me.pnContent.ResumeLayout(False)
        Me.pnContent.PerformLayout()
        Me.IPanel1.ClientArea.ResumeLayout(False)
        Me.IPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnContent As System.Windows.Forms.Panel
    Friend WithEvents IPanel1 As Ixleza.Controls.IPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblType As Ixleza.Controls.ILabel
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblPartner As Ixleza.Controls.ILabel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblContent As Ixleza.Controls.ILabel
    Friend WithEvents lblSubject As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblSupervisor As Ixleza.Controls.ILabel
    Friend WithEvents lblID As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblNoInfo As Ixleza.Controls.ILabel
    Friend WithEvents lblDatum As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents CtlCustomerTurnoverTrend1 As Core.ctlCustomerTurnoverTrend
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
