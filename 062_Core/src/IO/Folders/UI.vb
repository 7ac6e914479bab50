Namespace IO.Folders
''' <summary>
''' Udaje slozek manazeru souboru pro zobrazeni: nazev, nadrazena slozka, cela cesta a zda je
''' slozka v kosi. Pevne slozky: -1 IxleZa (sdilene), -2 Uzivatel, -3 Kos, -4 vysledek hledani.
''' </summary>
Public Class UI

    Public Shared Function FolderName(ByVal ID As Integer) As String
        Select Case ID
            Case -1 : Return "IxleZa"
            Case -2 : Return "Uživatel"
            Case -3 : Return "Koš"
            Case -4 : Return "Výsledek hledání"
        End Select
        Return Trim(Folder.Execute("SELECT Nazev FROM FILES_Slozky WHERE ID=@ID", ID) & "")
    End Function

    ''' <summary>Nadrazena slozka; pevne slozky a slozka bez nadrazene vraceji -1.</summary>
    Public Shared Function FolderParentID(ByVal ID As Integer) As Integer
        If ID <= 0 Then Return -1
        Dim p As Object = Folder.Execute("SELECT ID_Parent FROM FILES_Slozky WHERE ID=@ID", ID)
        If p Is Nothing OrElse IsDBNull(p) Then Return -1
        Return CInt(p)
    End Function

    ''' <summary>Cesta slozky od pevne slozky, nazvy oddelene "\".</summary>
    Public Shared Function GetFolderFullPath(ByVal ID As Integer) As String
        Dim Path As String = FolderName(ID)
        Dim Seen As New List(Of Integer) From {ID}
        While ID > 0
            ID = FolderParentID(ID)
            If Seen.Contains(ID) Then Exit While
            Seen.Add(ID)
            Path = FolderName(ID) & "\" & Path
        End While
        Return Path
    End Function

    ''' <summary>True, kdyz je slozka nebo nektera z jejich nadrazenych v kosi (Deleted=1).</summary>
    Public Shared Function IsFolderInRecycled(ByVal ID As Integer) As Boolean
        Dim Seen As New List(Of Integer)
        While ID > 0 AndAlso Not Seen.Contains(ID)
            Seen.Add(ID)
            If Val(Folder.Execute("SELECT Deleted FROM FILES_Slozky WHERE ID=@ID", ID) & "") = 1 Then Return True
            ID = FolderParentID(ID)
        End While
        Return ID = -3
    End Function
End Class
End Namespace
