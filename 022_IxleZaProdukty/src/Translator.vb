' Turns numbered text keys into localized strings, putting a "<nolabel:language>" placeholder in
' place of blank ones, and builds a T-SQL CASE expression that maps catalog-type numbers to their
' enum names.
Imports Ixleza.Controls
Imports System.Runtime.InteropServices
Partial Public Class Translator
  Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
    Get
      ' Strips the key markers and parses what is left with Val, so "<LS:42#>" gives 42 and a key
      ' with no leading number gives 0.
      Dim IDNumber As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
      Return IIf(Trim(LocalizedString(IDNumber) & "").Length > 0, LocalizedString(IDNumber), "<nolabel:" & _
      TSaver.ActiveLanguage.ToString & ">")
    End Get
  End Property
  Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
    Get

      ' IIf evaluates both branches, so LocalizedString2 is called twice; appending "" turns
      ' Nothing into an empty string, and text of only spaces also gets the placeholder.
      Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & _
      TSaver.ActiveLanguage.ToString & ">")
    End Get
  End Property
  ''' <summary>Text modulu c. IDString (jako LocalizedString).</summary>
  Public Shared Function GetString(ByVal IDString As Integer) As String
    Return LocalizedString(IDString)
  End Function
  ''' <summary>Text prelozeny slovnikem programu.</summary>
  Public Shared Function GetString(ByVal Text As String) As String
    Return Global.Core.Translator.LocalizedString(Text)
  End Function
  ''' <summary>SQL vyraz: nazev druhu katalogu (Core.NETCore.Catalogs.Enums.CatalogTypes) hodnoty Sloupec, pojmenovany Alias.</summary>
  Public Shared Function TSQLCatalogType(ByVal Sloupec As String, ByVal [Alias] As String) As String
    Dim s As String = "CASE " & Sloupec
    For Each t As Global.Core.NETCore.Catalogs.Enums.CatalogTypes In [Enum].GetValues(GetType(Global.Core.NETCore.Catalogs.Enums.CatalogTypes))
      ' Each enum value becomes one branch; a member with value 3 yields "WHEN 3 THEN '<member
      ' name>'".
      s &= " WHEN " & CInt(t) & " THEN '" & t.ToString & "'"
    Next
    ' Column values that match no enum value come out as an empty string.
    Return s & " ELSE '' END AS [" & [Alias] & "]"
  End Function
End Class
