Namespace NETCore.Banka
''' <summary>
''' Rozhrani bankovnich prikazu, ktere implementuje cast Banka (045, PCLBankovniPrikazy) a ktere
''' BankovniPrikaz.SetNew pri startu prevezme.
''' </summary>
Public Interface IBankovniPrikaz
    ''' <summary>Zalozi novy prikaz a vrati jeho ID.</summary>
    Function Add() As Integer
    ''' <summary>Zalozi prikaz k uhrade dokladu s danymi ID a vrati jeho ID.</summary>
    Function Add(ByVal IDs As List(Of Integer)) As Integer
    Function List() As Integer
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
