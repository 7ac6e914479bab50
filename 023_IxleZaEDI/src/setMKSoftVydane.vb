''' <summary>
''' Dialog for editing the settings per centre in a property grid. It opens on the session's centre,
''' reloads the grid whenever another centre is chosen in the combo box, and on OK writes the grid's
''' object back as XML under the selected centre.
''' </summary>
Public Class setMKSoftVydane

    Private IDStrediska As Integer
    Private config As MKSoftConfiguration

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        config = New MKSoftConfiguration
        IDStrediska = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
        ' Fills the combo with the centres, selects the session's centre and adds an entry for all
        ' centres.
        Core.NETCore.Strediska.UI.FillListOfStrediska(Me.CboStredisko, IDStrediska, True, "<všechny střediska>")
        config.ActiveConfig.LoadFromXML(config.XML_Configuration(IDStrediska))
        Nacist()

    End Sub
    Private Sub Nacist()
        Me.pgConfiguration.SelectedObject = config.iActiveConfig
    End Sub
    Private Sub Ulozit()
        ' Saves under whichever centre is selected at the moment OK is pressed.
        config.XML_Configuration(IDStrediska) = config.iActiveConfig.SaveToXML
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CboStredisko_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboStredisko.SelectionChanged
        If CboStredisko.SelectedItem Is Nothing Then Exit Sub
        IDStrediska = Val(CboStredisko.SelectedItem.DataValue)
        ' A fresh instance is needed because LoadFromXML keeps old values for absent attributes or
        ' empty XML, which would otherwise carry over from the previous centre.
        config.iActiveConfig = New Configuration
        config.ActiveConfig.LoadFromXML(config.XML_Configuration(IDStrediska))
        Nacist()
    End Sub


End Class
