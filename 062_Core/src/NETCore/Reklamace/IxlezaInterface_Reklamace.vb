Namespace NETCore.Reklamace
''' <summary>
''' Reklamace, jak ji otevira modul reklamaci (027 PCLReklamace): nova reklamace pro vybraneho
''' partnera (Add) a otevreni existujici (Open).
''' </summary>
Public Interface IxlezaInterface_Reklamace
    Function Add() As Integer
    Sub Open(ID As Integer)
End Interface
End Namespace
