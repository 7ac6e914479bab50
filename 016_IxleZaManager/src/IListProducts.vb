''' <summary>
''' Defines a dialog contract: NewExternalInit takes IDs, a Double quantity and a foreign currency
''' ID and string; the dialog is shown modally with or without an owner; callers read back the ext*
''' values, of which extPrice is read-only.
''' </summary>
Public Interface IListProducts

    ' ExtPrice
    Sub NewExternalInit(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal IDMenaCizi As Integer, ByVal MenaCizi As String)

    Property extIDPodprodukt() As Integer

    Property extIDSkladKarta() As Integer

    Property extMJSkladem() As Double

    ReadOnly Property extPrice() As InterfaceDefinition.RALMETEC.CatalogItemPrice

    Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window) As Windows.Forms.DialogResult

    Function ShowDialog() As Windows.Forms.DialogResult

End Interface
