Namespace NETCore.PohledavkyBaliky
''' <summary>
''' Okno balíku pohledávek (042 IxleZa.Pohledavky.PCLBalikyPohledavek), jak ho volají ostatní části.
''' </summary>
Public Interface IxlezaInterface_BalikPohledavek
    ''' <summary>Založí balík pohledávek vybraného partnera a otevře ho; vrací jeho ID, jinak -1.</summary>
    Function Add() As Integer
    ''' <summary>Otevře balík pohledávek ID.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
