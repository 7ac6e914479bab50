Imports Core

Namespace Zamestnanci
''' <summary>
''' Karta zamestnance ze seznamu zamestnancu (ctlZamestnanci): novy zamestnanec pres pruvodce
''' (addZamestnanec_Wizard nad novym radkem UZIVATELE), uprava pres kartu frmZamestnanec.
''' </summary>
Public Class PCL

    ''' <summary>Vraci ID noveho zamestnance, -1 kdyz uzivatel pruvodce zrusil.</summary>
    Public Function Add() As Integer
        Dim ID As Integer = NETCore.Database.NewID("UZIVATELE")
        If ID = -1 Then Return -1
        Using f As New addZamestnanec_Wizard(ID)
            If f.ShowDialog() = DialogResult.OK Then Return ID
        End Using
        Return -1
    End Function

    ''' <summary>Vraci ID zamestnance, kdyz byla karta ulozena, jinak -1.</summary>
    Public Function Edit(ByVal ID As Integer) As Integer
        Using f As New frmZamestnanec(ID, False)
            If f.ShowDialog() = DialogResult.OK Then Return ID
        End Using
        Return -1
    End Function

End Class
End Namespace
