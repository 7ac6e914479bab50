Namespace Printing
Partial Module UI
    ''' <summary>
    ''' Modalni tisk dokladu druhu Typ (053 realizace: prikaz k expedici), jako PrintDialog s druhem
    ''' dokladu.
    ''' </summary>
    Public Function PrintDialogModal(ByVal ID_Skupina As Integer, ByVal ID As Integer, ByVal Titulek As String, ByVal Owner As Form, ByVal Typ As PrintedDocumentType, ByVal IDDokladu As Integer, ByVal IDPartner As Integer) As Boolean
        Return PrintDialogModal(ID_Skupina, CStr(ID), Titulek, Owner, IDPartner)
    End Function
End Module
End Namespace
