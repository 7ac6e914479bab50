Imports System.Globalization
Imports System.Threading

''' <summary>
''' Preklady pro Core.
''' </summary>
Public Class Translator

    ''' <summary>
    ''' Prepne texty ovladacich prvku (dialogy, vestavene popisky) na jazyk aplikace: nastavi
    ''' jazyk uzivatelskeho rozhrani vlakna (CurrentUICulture) podle jazyka TSaver.
    ''' </summary>
    Public Shared Sub LocalizeIGComponents(ByVal LangID As Ixleza.Controls.TSaver.Languages)
        If LangID = Ixleza.Controls.TSaver.Languages._NA Then Exit Sub
        Try
            Dim Culture As CultureInfo = CultureInfo.GetCultureInfo(LangID.ToString)
            Thread.CurrentThread.CurrentUICulture = Culture
            CultureInfo.DefaultThreadCurrentUICulture = Culture
        Catch ex As CultureNotFoundException
            ' Jazyk bez kultury nechava texty v puvodnim jazyce.
        End Try
    End Sub

    ''' <summary>
    ''' Vyraz T-SQL s nazvem posledni akce ukolu (NETCore.Project.Enums.TasktStates) podle hodnoty
    ''' vyrazu Column, pojmenovany Alias.
    ''' </summary>
    Public Shared Function TSQLYesNo(ByVal Column As String, ByVal [Alias] As String) As String
        Return "CASE WHEN isnull(" & Column & ",0)<>0 THEN N'Ano' ELSE N'Ne' END as " & [Alias]
    End Function

    ''' <summary>
    ''' Vyraz T-SQL s textem Ano/Ne podle priznaku Column, pojmenovany Alias (viz TSQLYesNo).
    ''' </summary>
    Public Shared Function TSQLProjectItemStates(ByVal Column As String, ByVal [Alias] As String) As String
        Return "CASE " & Column & " WHEN 1 THEN N'Nový' WHEN 2 THEN N'Požadavek' WHEN 3 THEN N'Platba potvrzena' " &
               "WHEN 4 THEN N'Přislíbena podpora' WHEN 5 THEN N'Čeká na podporu' WHEN 6 THEN N'Schváleno' WHEN 7 THEN N'Změněno' ELSE N'' END as " & [Alias]
    End Function

    ''' <summary>Vyraz T-SQL s prekladem textoveho sloupce do jazyka aplikace; texty se drzi v jednom jazyce, takze je to sloupec sam.</summary>
    Public Shared Function TSQLDynamic(ByVal Column As String) As String
        Return Column
    End Function

End Class
