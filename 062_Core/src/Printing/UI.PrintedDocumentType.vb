Namespace Printing
Partial Module UI
    ''' <summary>Druh tisteneho dokladu, jak ho tisk objednavky odberatele (053) predava.</summary>
    Public Enum PrintedDocumentType
        Order = 1
        Objednavka = Order
        ''' <summary>Prikaz k expedici objednavky (016 BasketFinisher).</summary>
        Obj_Expedice = 290
    End Enum

    ''' <summary>
    ''' Tisk dokladu druhu Typ: zaznam ID z tiskopisu skupiny ID_Skupina, vychozi tiskopis partnera IDPartner ma
    ''' prednost. IDDokladu je doklad, k nemuz tisk patri (u objednavky ji sama).
    ''' </summary>
    Public Function PrintDialog(ByVal ID_Skupina As Integer, ByVal ID As Integer, ByVal Titulek As String, ByVal Owner As Form, ByVal Typ As PrintedDocumentType, ByVal IDDokladu As Integer, ByVal IDPartner As Integer) As Boolean
        Return PrintDialog(ID_Skupina, CStr(ID), Titulek, Owner, IDPartner)
    End Function
End Module
End Namespace
