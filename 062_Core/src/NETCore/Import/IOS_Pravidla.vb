Imports System.Data.SqlClient
Namespace NETCore.Import
''' <summary>
''' Davkovy import pravidel vyrobcu IOS (008 FIPravidloVyrobceDavka): AddRow sbira radky souboru,
''' CommitAndClear je zapise do diferencni databaze pravidel (IMPORT_IOS_Pravidla),
''' CreateByImportDifferentialDatabasePV z ni zalozi pravidla vyrobcu dodavatele (IOS_PravidlaVyrobcu).
''' </summary>
Public Class IOS_Pravidla
    Private ReadOnly Velikost As Integer
    Private ReadOnly Radky As New List(Of Object())

    Public Sub New(ByVal Velikost As Integer)
        Me.Velikost = Math.Max(1, Velikost)
    End Sub

    ''' <summary>Radek pravidla: objednaci kod, dodavatel, znacka (vyrobce), prefix, typ pravidla, orezani pred a za, ID vyrobce, poznamka a preklad.</summary>
    Public Sub AddRow(ByVal Overeno As Boolean, ByVal Cizi_Kod As String, ByVal IDKontakt As Integer, ByVal Znacka As String, ByVal Prefix As String, ByVal Typ As String, ByVal Odrezat As Integer, ByVal OdrezatZa As Integer, ByVal IDVyrobce As Integer, ByVal Poznamka As String, ByVal Preklad As String)
        Radky.Add({IDKontakt, Typ, Prefix, Znacka, Cizi_Kod, Odrezat, OdrezatZa, IDVyrobce, Poznamka, If(Overeno, 1, 0)})
        If Radky.Count >= Velikost Then CommitAndClear()
    End Sub

    Public Sub CommitAndClear()
        Dim Nazvy() As String = {"@ID", "@Typ", "@Prefix", "@Znacka", "@Kod", "@Odrezat", "@OdrezatZa", "@Vyrobce", "@Poznamka", "@Overeno"}
        For Each r In Radky
            Dim cm As New SqlCommand("INSERT INTO IMPORT_IOS_Pravidla (ID_Kontakt, Typ, Prefix, Znacka, Cizi_Kod, Odrezat, OdrezatZa, ID_Vyrobce, Poznamka, Overeno) VALUES (@ID, @Typ, @Prefix, @Znacka, @Kod, @Odrezat, @OdrezatZa, @Vyrobce, @Poznamka, @Overeno)", Database.Connection)
            Try
                For i As Integer = 0 To Nazvy.Length - 1
                    cm.Parameters.AddWithValue(Nazvy(i), r(i))
                Next
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        Next
        Radky.Clear()
    End Sub

    ''' <summary>
    ''' Zalozi pravidla vyrobcu dodavatele z diferencni databaze; pravidlo, ktere dodavatel uz ma
    ''' (stejny typ, prefix, znacka, kod a orezani), se nezalozi znovu.
    ''' </summary>
    Public Shared Function CreateByImportDifferentialDatabasePV(ByVal IDDodavatel As Integer) As ImportResult
        Return ImportResult.Run("INSERT INTO IOS_PravidlaVyrobcu (ID_Kontakt, Typ, Prefix, Znacka, Cizi_Kod, Odrezat, OdrezatZa, ID_Vyrobce, Poznamka) " &
                                "SELECT I.ID_Kontakt, I.Typ, I.Prefix, I.Znacka, I.Cizi_Kod, I.Odrezat, I.OdrezatZa, I.ID_Vyrobce, I.Poznamka FROM IMPORT_IOS_Pravidla I " &
                                "WHERE I.ID_Kontakt=@D AND NOT EXISTS (SELECT P.ID FROM IOS_PravidlaVyrobcu P WHERE P.ID_Kontakt=I.ID_Kontakt AND P.Typ=I.Typ AND isnull(P.Prefix,'')=isnull(I.Prefix,'') " &
                                "AND isnull(P.Znacka,'')=isnull(I.Znacka,'') AND isnull(P.Cizi_Kod,'')=isnull(I.Cizi_Kod,'') AND isnull(P.Odrezat,'')=isnull(I.Odrezat,'') AND isnull(P.OdrezatZa,'')=isnull(I.OdrezatZa,''))", -1, IDDodavatel)
    End Function

    ''' <summary>Vyprazdni diferencni databazi pravidel.</summary>
    Public Shared Sub ClearDifferentialDatabase()
        ImportResult.Run("DELETE FROM IMPORT_IOS_Pravidla", -1, -1)
    End Sub
End Class
End Namespace
