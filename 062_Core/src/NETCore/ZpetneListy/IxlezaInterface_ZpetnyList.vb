Namespace NETCore.ZpetneListy
''' <summary>
''' Zpetny list (vracenka), jak ho otevira modul reklamaci (027 PCLZpetneListy): novy zpetny list pro
''' vybraneho partnera (Add) a otevreni existujiciho (Open).
''' </summary>
Public Interface IxlezaInterface_ZpetnyList
    Function Add() As Integer
    Sub Open(ID As Integer)
End Interface
End Namespace
