Namespace NETCore.Warehouse
''' <summary>
''' Rozhrani prevodu mezi sklady, ktere implementuje cast Prevod (032, PCLPrevody) a ktere
''' Transfer.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Transfer
    ''' <summary>Zalozi novy prevod (volitelne se zdrojovym a cilovym skladem) a vrati jeho ID.</summary>
    Function Add() As Integer
    Function Add(ByVal IDSkladZdroj As Integer) As Integer
    Function Add(ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer) As Integer
    ''' <summary>Odstrani prevod; False, kdyz odstranit nejde.</summary>
    Function Delete(ByVal ID As Integer) As Boolean
    ''' <summary>Otevre prevod s danym ID.</summary>
    Function Open(ByVal ID As Integer) As Boolean
End Interface
End Namespace
