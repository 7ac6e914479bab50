Imports System.Data.SqlClient

Namespace NETCore.Doklady.Prijate
''' <summary>Prijate doklady (DOKLADY s ID_TypDokladu 1).</summary>
Public Class Doklad
    ''' <summary>Dodavatel (partner) prijateho dokladu; -1 bez partnera.</summary>
    Public Shared Function IDDodavatel(ByVal IDDoklad As Integer) As Integer
        Return UniversalController.IDPartner(IDDoklad)
    End Function
End Class
End Namespace
