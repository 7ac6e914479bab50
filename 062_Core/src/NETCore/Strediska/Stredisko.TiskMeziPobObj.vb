' Reads a branch's settings for printing orders between branches, one column per call, through
' Hodnota, which the other Stredisko part also uses for its expedition settings.
Imports System.Data.SqlClient

Namespace NETCore.Strediska
''' <summary>
''' Tisk objednavky mezi pobockami (PROVOZOVNY_CIS_Strediska.TiskMeziPobObj*): zda stredisko
''' dodavajiciho skladu objednavku tiskne, kterym tiskopisem, na kterou tiskarnu, nebo pres
''' virtualni tiskarnu se jmenem.
''' </summary>
Partial Public Class Stredisko
    Public Shared Function TiskMeziPobObj(ByVal IDStredisko As Integer) As Boolean
        ' A flag is on only for the value 1; a missing branch or an empty column gives 0.
        Return Val(Hodnota("TiskMeziPobObj", IDStredisko)) = 1
    End Function

    Public Shared Function TiskMeziPobObj_IDReport(ByVal IDStredisko As Integer) As Integer
        Return CInt(Val(Hodnota("TiskMeziPobObj_IDReport", IDStredisko)))
    End Function

    Public Shared Function TiskMeziPobObj_TiskPresVS(ByVal IDStredisko As Integer) As Boolean
        Return Val(Hodnota("TiskMeziPobObj_TiskPresVS", IDStredisko)) = 1
    End Function

    Public Shared Function TiskMeziPobObj_VSName(ByVal IDStredisko As Integer) As String
        Return Hodnota("TiskMeziPobObj_VSName", IDStredisko)
    End Function

    Public Shared Function TiskMeziPobObj_PrinterName(ByVal IDStredisko As Integer) As String
        Return Hodnota("TiskMeziPobObj_PrinterName", IDStredisko)
    End Function

    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal IDStredisko As Integer) As String
        ' The column name is concatenated into the SQL, so Sloupec must be one of the fixed names
        ' this class passes; appending an empty string and then Trim turn a null result into empty
        ' text.
        Return Trim(Database.Scalar("SELECT " & Sloupec & " FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "@ID", IDStredisko) & "")
    End Function
End Class
End Namespace
