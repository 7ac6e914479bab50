' Exports one partner's price list as an XML catalog file on a background process, and keeps the
' form's export settings with that partner. The constructor fills the warehouse list and restores
' saved settings. The OK button asks for a target file and starts the process. Its begin and end
' events lock and unlock the form while the worker reads the checkboxes and warehouse choice to
' decide what to export. The save and load routines store each setting as an attribute named after
' its control, so a renamed control breaks the link to settings saved earlier.
Imports Ixleza.Controls.UI


Public Class frmExportEshopCenik
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays -1 until the constructor runs, and is then used for the partner name, the stored
    ''' settings and the export itself.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Set by BtnOK_Click and read by bg_DoWork; an empty value means the save dialog was
    ''' cancelled.
    ''' </summary>
    Private iFile As String = ""
    ''' <summary>
    ''' Serves as the progress bar maximum and the "z" total whenever a non-negative progress value
    ''' is reported.
    ''' </summary>
    Private iCount As Integer = 0
    ''' <summary>
    ''' bg_DoWork writes this before each DoWorkReportProgress call and bg_ReportProgress reads it,
    ''' so it must be set first.
    ''' </summary>
    Private iProgressTitle As String = ""

    Public Sub New(ByVal IDPartner As Integer)
        InitializeComponent()
        iIDPartner = IDPartner
        Me.ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDPartner)
        Dim iCurr As Integer = Core.NETCore.Partneri.Partner.IDCurrency(IDPartner)
        ' Checked by default; Nacist may overwrite it from saved settings.
        Me.chkCiziMena.Checked = True
        ' Restored settings can change chkProdukty, so SetButtonLayout has to run after this call
        ' to match the filter checkboxes to it.
        Nacist()

        SetButtonLayout()

        Me.Loaded = True
    End Sub

    Private Sub Nacist()
        ' Fills the list with the default selection; ConfigurationLoad refills it with the saved
        ' warehouse when settings exist.
        Core.NETCore.Warehouse.UI.SeznamSkladu(Me.cboSklad)
        Me.ConfigurationLoad()
    End Sub

#Region "Text export"
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Dim iDialog As New SaveFileDialog
        ' The timestamp uses underscores in place of the usual separators, giving day_month_year
        ' hour_minute followed by the partner name.
        iDialog.FileName = "XmlFeed - " & Format(Now, "dd_MM_yyyy HH_mm") & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        iDialog.Filter = "Soubory Xml (*.xml)|*.xml"
        iFile = ""
        ' A cancelled dialog leaves iFile empty, so no process is started.
        If iDialog.ShowDialog = DialogResult.OK Then iFile = iDialog.FileName


        If iFile.Length > 0 Then
            ' A new process is created for each export; assigning it to the WithEvents field moves
            ' the handlers below onto the new instance.
            bg = New Core.NETCore.ThreadProcessing.LocalProcess("", 0, Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.ResultDefault, True, True, Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.veryExpensive, "Export ceníku odběratele")
            bg.Start(iIDPartner)
        End If
    End Sub

    Private WithEvents bg As Core.NETCore.ThreadProcessing.LocalProcess
    ''' <summary>
    ''' Locks the controls because bg_DoWork reads the checkboxes and warehouse combo directly while
    ''' it runs.
    ''' </summary>
    Private Sub bg_AsyncOperationBegin() Handles bg.AsyncOperationBegin
        Me.BtnOK.Enabled = False
        Me.BtnSave.Enabled = False
        Me.btnStop.Enabled = True
        Me.BtnStorno.Enabled = False
        Me.pnControls.Enabled = False

        lblProgress.Visible = True
        pgExport.Visible = True
        Me.lblProgress.Text = "Příprava"
        Me.lblProgress.Visible = True
        Me.pgExport.Maximum = 100
        Me.pgExport.Value = 0
        Me.pgExport.Visible = True
    End Sub

    Private Sub bg_AsyncOperationEnd() Handles bg.AsyncOperationEnd
        Me.BtnOK.Enabled = True
        Me.BtnSave.Enabled = True
        Me.btnStop.Enabled = False
        Me.BtnStorno.Enabled = True
        Me.pnControls.Enabled = True
        lblProgress.Visible = False
        pgExport.Visible = False
    End Sub

    ''' <summary>
    ''' The whole document is built in memory and written only at the end, so an error partway
    ''' leaves the target file empty after the Finally closes it.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim sSQL As New SqlClient.SqlCommand
        Dim objStream As System.IO.StreamWriter
        Dim Reader As SqlClient.SqlDataReader = Nothing
        sSQL.Connection = Core.NETCore.Database.Connection
        ' The writer opens before the Try and overwrites any existing file, so the Finally always
        ' has a writer to close.
        objStream = New System.IO.StreamWriter(iFile, False, System.Text.Encoding.UTF8)

        Try
            Me.pgExport.Text = "Export ceníku pro eshop"

            Me.iProgressTitle = "Příprava..."
            ' A negative value makes bg_ReportProgress reset the bar to 0 of 100 and show only the
            ' phase title.
            Me.bg.DoWorkReportProgress(-1)

            '' get structure
            Dim iList As List(Of Integer) = Core.NETCore.Eshop.UniStructure.GetIDs(Me.chkIsInXmlFeed.Checked, Me.chkIsInUniTree.Checked)




            '' Xml file
            Dim xmlInput As Xml.XmlElement
            Dim xmlOutput As Xml.XmlDocument
            Dim XmlDeclaration As Xml.XmlDeclaration
            xmlOutput = New Xml.XmlDocument
            XmlDeclaration = xmlOutput.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlOutput.AppendChild(XmlDeclaration)

            ' The root element stays detached until the export routines have filled it, which is
            ' why they receive both the element and its owning document.
            xmlInput = xmlOutput.CreateElement("catalog")

            '' Products
            If Me.chkProdukty.Checked Then
                Me.iProgressTitle = "Export položek"
                Me.bg.DoWorkReportProgress(-1)
                ' The warehouse is read from the combo's selected item; with nothing selected this
                ' throws, and the error handler below reports it.
                Core.NETCore.Eshop.UniStructure.ExportProducts(Me.iIDPartner, xmlInput, xmlOutput, Me.cboSklad.SelectedItem.DataValue, Me.chkCiziMena.Checked, Me.chkIsInXmlFeed.Checked, Me.chkIsInUniTree.Checked)
            End If
            If Me.chkKategorie.Checked Then
                Me.iProgressTitle = "Export kategorií"
                Me.bg.DoWorkReportProgress(-1)
                Core.NETCore.Eshop.UniStructure.ExportCategories(xmlInput, xmlOutput)
            End If

            ' The root is attached after the declaration, so the output begins with the UTF-8
            ' declaration followed by the catalog element.
            xmlOutput.AppendChild(xmlInput)
            objStream.Write(xmlOutput.InnerXml)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Reader, sSQL)
            objStream.Close()
        End Try
    End Sub



    ''' <summary>
    ''' Runs whether or not the process was cancelled, since Canceled is not checked.
    ''' </summary>
    Private Sub bg_JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean) Handles bg.JustDoWorkCompleted
        MsgboxTranslated("Hotovo.", MsgBoxStyle.Information)
    End Sub

    Private Sub bg_ProcessStateChanged(ByVal p As Core.NETCore.ThreadProcessing.LocalProcess) Handles bg.ProcessStateChanged

    End Sub

    Private Sub bg_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ReportProgress
        Try
            ' A negative value marks a new phase with no count yet.
            If e.ProgressPercentage < 0 Then
                Me.pgExport.Maximum = 100
                Me.pgExport.Value = 0
                Me.lblProgress.Text = Me.iProgressTitle
            Else
                ' Maximum is set before Value so a larger count is accepted; for example, iCount
                ' 200 and progress 50 give a bar at 50 of 200 and the label "title 50 z 200".
                Me.pgExport.Maximum = Me.iCount
                Me.pgExport.Value = e.ProgressPercentage
                Me.lblProgress.Text = Me.iProgressTitle & " " & e.ProgressPercentage & " z " & iCount
            End If
            ' Lets the form repaint between progress reports.
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click
        bg.Cancel()
    End Sub

    Private Sub frmExportCenik_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' bg is Nothing before the first export; the prompt appears only when the user or the
        ' application closes the form during a running export, and answering No keeps the form
        ' open.
        If Not bg Is Nothing AndAlso (e.CloseReason = CloseReason.UserClosing Or e.CloseReason = CloseReason.ApplicationExitCall) AndAlso bg.IsWorking Then
            If MsgboxTranslated("Probíhá asynchroní operace. Opravdu ukončit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                bg.Cancel()
            Else
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub SetButtonLayout()
        ' Both filters only affect product export, so they follow chkProdukty.
        Me.chkIsInXmlFeed.Enabled = Me.chkProdukty.Checked
        Me.chkIsInUniTree.Enabled = Me.chkProdukty.Checked
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim Key As String = e.Tool.Key
        Select Case Key
            Case "SelectAll"
            Case "DeselectAll"
        End Select

    End Sub

    Private Sub ChkProdukty_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkProdukty.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Me.ConfigurationSave()
    End Sub

    ''' <summary>
    ''' Settings are looked up by control name, matching ConfigurationSave, and the text values are
    ''' converted back to Boolean on assignment.
    ''' </summary>
    Private Sub ConfigurationLoad()
        Dim LoadSuccess As Boolean = False
        Try
            Dim xmlCurrent As Xml.XmlElement
            Dim xmlConfig As Xml.XmlDocument
            Dim strConfig As String = Core.NETCore.Partneri.Partner.PriceListXMLExportXMLConfig(iIDPartner)
            ' Exiting here also skips the fallback below, so the warehouse list keeps what Nacist
            ' loaded.
            If strConfig.Length = 0 Then Exit Sub

            xmlConfig = New Xml.XmlDocument
            ' With no resolver, external references in the stored text are not fetched while
            ' parsing.
            xmlConfig.XmlResolver = Nothing
            xmlConfig.InnerXml = strConfig
            xmlCurrent = xmlConfig.CreateElement("Configuration")

            '' Sklad
            Core.NETCore.Warehouse.UI.SeznamSkladu(Me.cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = xmlConfig.SelectSingleNode("Configuration").Attributes(Me.cboSklad.Name.ToString).Value})
            ' Set once the warehouse is restored; a missing checkbox attribute after this throws,
            ' keeps the values assigned so far and skips the fallback.
            LoadSuccess = True
            Me.chkProdukty.Checked = xmlConfig.SelectSingleNode("Configuration").Attributes(Me.chkProdukty.Name.ToString).Value
            Me.chkIsInXmlFeed.Checked = xmlConfig.SelectSingleNode("Configuration").Attributes(Me.chkIsInXmlFeed.Name.ToString).Value
            Me.chkIsInUniTree.Checked = xmlConfig.SelectSingleNode("Configuration").Attributes(Me.chkIsInUniTree.Name.ToString).Value
            Me.chkKategorie.Checked = xmlConfig.SelectSingleNode("Configuration").Attributes(Me.chkKategorie.Name.ToString).Value
            Me.chkCiziMena.Checked = xmlConfig.SelectSingleNode("Configuration").Attributes(Me.chkCiziMena.Name.ToString).Value
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

        ' Reached after an error in the parse or warehouse step, and then restores the default
        ' warehouse list.
        If LoadSuccess = False Then
            Core.NETCore.Warehouse.UI.SeznamSkladu(Me.cboSklad)
        End If

    End Sub

    ''' <summary>
    ''' Builds one Configuration element with an attribute per control, named after that control,
    ''' and stores the whole text, declaration included, with the partner.
    ''' </summary>
    Private Sub ConfigurationSave()
        Try
            Dim xmlAttribute As Xml.XmlAttribute

            Dim xmlCurrent As Xml.XmlElement
            Dim xmlConfig As New Xml.XmlDocument
            Dim XmlDeclaration As Xml.XmlDeclaration
            Dim strName As String = ""
            XmlDeclaration = xmlConfig.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            xmlConfig.AppendChild(XmlDeclaration)
            xmlCurrent = xmlConfig.CreateElement("Configuration")

            ' combo sklad
            strName = Me.cboSklad.Name.ToString
            xmlAttribute = xmlConfig.CreateAttribute(strName)
            ' With no warehouse selected this throws, the error is reported, and nothing is
            ' saved.
            xmlAttribute.Value = Me.cboSklad.SelectedItem.DataValue
            xmlCurrent.Attributes.Append(xmlAttribute)

            '' Produkty
            strName = Me.chkProdukty.Name.ToString
            xmlAttribute = xmlConfig.CreateAttribute(strName)
            ' The Boolean is stored as "True" or "False", which ConfigurationLoad converts back.
            xmlAttribute.Value = Me.chkProdukty.Checked
            xmlCurrent.Attributes.Append(xmlAttribute)

            '' IsInXmlFeed
            strName = Me.chkIsInXmlFeed.Name.ToString
            xmlAttribute = xmlConfig.CreateAttribute(strName)
            xmlAttribute.Value = Me.chkIsInXmlFeed.Checked
            xmlCurrent.Attributes.Append(xmlAttribute)

            '' IsIN Uni tree
            strName = Me.chkIsInUniTree.Name.ToString
            xmlAttribute = xmlConfig.CreateAttribute(strName)
            xmlAttribute.Value = Me.chkIsInUniTree.Checked
            xmlCurrent.Attributes.Append(xmlAttribute)

            '' Kategorie
            strName = Me.chkKategorie.Name.ToString
            xmlAttribute = xmlConfig.CreateAttribute(strName)
            xmlAttribute.Value = Me.chkKategorie.Checked
            xmlCurrent.Attributes.Append(xmlAttribute)

            '' Cizí měna
            strName = Me.chkCiziMena.Name.ToString
            xmlAttribute = xmlConfig.CreateAttribute(strName)
            xmlAttribute.Value = Me.chkCiziMena.Checked
            xmlCurrent.Attributes.Append(xmlAttribute)

            '' Global
            xmlConfig.AppendChild(xmlCurrent)
            ' The stored text begins with a WINDOWS-1250 declaration, and ConfigurationLoad parses
            ' it back through InnerXml.
            Core.NETCore.Partneri.Partner.PriceListXMLExportXMLConfig(iIDPartner) = xmlConfig.InnerXml

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
End Class
