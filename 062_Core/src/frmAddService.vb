''' <summary>
''' Dialog pridani sluzby k dokladu: druhy dokladu, ke kterym se sluzby (a automaticke polozky
''' AutomatedItems) pridavaji.
''' </summary>
Public Class frmAddService
    Public Enum DocumentType
        Faktura = 1
        Invoice = 1
        Issued_Document = 1
        Vydej = 1
        Vydejka = 2
    End Enum
End Class
