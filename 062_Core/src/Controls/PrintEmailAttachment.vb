''' <summary>
''' Volba priloh e-mailu pri tisku dokladu: PDF dokladu, XML dokladu (EDI), soubor APSI a polozky
''' dokladu ve zvolenem formatu.
''' </summary>
Public Class PrintEmailAttachment
    Inherits UserControl

    ''' <summary>
    ''' The four check boxes are stacked at 24-pixel steps. Each Send... property below reads and
    ''' writes its box directly, so the control holds no other copy of the state.
    ''' </summary>
    Private ReadOnly chkPDF As New CheckBox With {.Text = "PDF dokladu", .AutoSize = True, .Location = New Point(6, 6)}
    Private ReadOnly chkEDI As New CheckBox With {.Text = "XML dokladu", .AutoSize = True, .Location = New Point(6, 30)}
    Private ReadOnly chkApsi As New CheckBox With {.Text = "APSI", .AutoSize = True, .Location = New Point(6, 54)}
    Private ReadOnly chkItems As New CheckBox With {.Text = "Položky dokladu", .AutoSize = True, .Location = New Point(6, 78)}
    ''' <summary>
    ''' DropDownList allows only the enum values added in the constructor. No item is selected at
    ''' first, so SendItemsFormat returns its fallback until a value is set.
    ''' </summary>
    Private ReadOnly cboFormat As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(150, 76), .Width = 200}

    Public Sub New()
        Controls.AddRange(New Control() {chkPDF, chkEDI, chkApsi, chkItems, cboFormat})
        ' Enum.GetValues also returns alias members that share a value. The Contains check keeps
        ' each underlying value in the list only once.
        For Each v As NETCore.Exporting.DataExporter.ExportType In [Enum].GetValues(GetType(NETCore.Exporting.DataExporter.ExportType))
            If Not cboFormat.Items.Contains(v) Then cboFormat.Items.Add(v)
        Next
        ' The format list is editable only while item export is checked. It starts disabled to
        ' match the unchecked box.
        AddHandler chkItems.CheckedChanged, Sub() cboFormat.Enabled = chkItems.Checked
        cboFormat.Enabled = False
    End Sub

    Public Property SendPDF As Boolean
        Get
            Return chkPDF.Checked
        End Get
        Set(value As Boolean)
            chkPDF.Checked = value
        End Set
    End Property
    Public Property SendEDI As Boolean
        Get
            Return chkEDI.Checked
        End Get
        Set(value As Boolean)
            chkEDI.Checked = value
        End Set
    End Property
    Public Property SendApsi As Boolean
        Get
            Return chkApsi.Checked
        End Get
        Set(value As Boolean)
            chkApsi.Checked = value
        End Set
    End Property
    Public Property SendItems As Boolean
        Get
            Return chkItems.Checked
        End Get
        Set(value As Boolean)
            chkItems.Checked = value
        End Set
    End Property
    Public Property SendItemsFormat As NETCore.Exporting.DataExporter.ExportType
        Get
            ' With no selection, such as right after construction, the format defaults to
            ' Excel2007.
            If cboFormat.SelectedItem Is Nothing Then Return NETCore.Exporting.DataExporter.ExportType.Excel2007
            Return CType(cboFormat.SelectedItem, NETCore.Exporting.DataExporter.ExportType)
        End Get
        Set(value As NETCore.Exporting.DataExporter.ExportType)
            cboFormat.SelectedItem = value
        End Set
    End Property
End Class
