Imports System.Globalization

Namespace NETCore.Localization
''' <summary>
''' Jazyky obsahu (stranky a menu e-shopu): cislo jazyka je hodnota Ixleza.Controls.TSaver.Languages,
''' nazev je nazev jazyka v nem samem (cs = čeština).
''' </summary>
Public Class UI

    Private Shared Function Jazyky() As List(Of KeyValuePair(Of Integer, String))
        Dim l As New List(Of KeyValuePair(Of Integer, String))
        For Each j As Ixleza.Controls.TSaver.Languages In [Enum].GetValues(GetType(Ixleza.Controls.TSaver.Languages))
            If j = Ixleza.Controls.TSaver.Languages._NA Then Continue For
            l.Add(New KeyValuePair(Of Integer, String)(j, CultureInfo.GetCultureInfo(j.ToString).NativeName))
        Next
        Return l
    End Function

    ''' <summary>Naplni seznam jazyky (DataValue = cislo jazyka) a vybere jazyk Selected.</summary>
    Public Shared Sub LoadList_Languages(ByVal Combo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Combo.Items.Clear()
        For Each j In Jazyky()
            Combo.Items.Add(j.Key, j.Value)
        Next
        Combo.Value = Selected
    End Sub

    ''' <summary>Vyraz T-SQL s nazvem jazyka podle cisla jazyka ve sloupci Column, pojmenovany Alias.</summary>
    Public Shared Function SQLLanguageField(ByVal Column As String, ByVal [Alias] As String) As String
        Dim s As String = "CASE " & Column
        For Each j In Jazyky()
            s &= " WHEN " & j.Key & " THEN N'" & j.Value.Replace("'", "''") & "'"
        Next
        Return s & " ELSE N'' END as " & [Alias]
    End Function

End Class
End Namespace
