Namespace Enums
''' <summary>
''' Rezim formulare (novy zaznam, uprava), ktery casti predavaji i ExecuteNonQuery (jako pocet opakovani).
''' </summary>
Public Enum FormType
    [New] = 0
    Edit = 0
End Enum
End Namespace
