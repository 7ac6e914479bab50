Namespace NETCore.Nabidky.Odberatele
''' <summary>Nabidky odberatelum, jak je program predava casti Nabidky (PCLNabidky).</summary>
Public Interface IxlezaInterface_Nabidky
    ''' <summary>Po vyberu partnera zalozi a otevre novou nabidku; ID nabidky, nebo -1.</summary>
    Function Add() As Integer
    ''' <summary>Zalozi a otevre novou nabidku pro odberatele a prijemce; ID nabidky, nebo -1.</summary>
    Function Add(ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer) As Integer
    ''' <summary>Otevre nabidku ID; True, kdyz ji uzivatel potvrdil.</summary>
    Function Open(ByVal ID As Integer) As Boolean
End Interface
End Namespace
