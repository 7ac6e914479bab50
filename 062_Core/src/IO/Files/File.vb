' Stores files as binary rows in the FILES table and moves them between disk, memory and the
' database, with optional symmetric encryption of the stored content. Both public Insert overloads
' pass into the private Insert. That method writes the row unencrypted, logs it, and may then
' encrypt it in place through EncryptFile. LoadData is the single read path: Export, Run,
' LoadStream, EncryptFile and DecryptFile all go through it, so each raises the read events and
' logs a read. Encryption state lives only in the Encrypted and Encrypted_IDAlg columns, which
' SaveCrypted rewrites together with the data.
Namespace IO.Files
''' <summary>
''' Soubory ulozene v databazi a jejich zapis na disk.
''' </summary>
Public Class File
    ''' <summary>
    ''' Zapise data do souboru FileName ve slozce Folder (existujici soubor prepise) a vrati jeho
    ''' plnou cestu; bez dat se nic nezapise a vraci se "".
    ''' </summary>
    Public Function ExportToDisc(ByVal Data As Byte(), ByVal Folder As String, ByVal FileName As String) As String
        ' Only a Nothing array is refused; an empty array still creates an empty file.
        ' Path.Combine lets a rooted FileName replace Folder.
        If Data Is Nothing Then Return ""
        Dim FullPath As String = Global.System.IO.Path.Combine(Folder, FileName)
        Global.System.IO.File.WriteAllBytes(FullPath, Data)
        Return FullPath
    End Function

    ''' <summary>
    ''' Raised only by LoadData, in the order start, progress, end. Progress fires once, with
    ''' maximum and value both equal to the final byte count.
    ''' </summary>
    Public Event FileReadStart()
    Public Event FileReadProgress(ByVal Max As Long, ByVal Val As Long)
    Public Event FileReadEnd()

    ''' <summary>Klic a algoritmus zadane pro zasifrovani souboru.</summary>
    Public Structure stCryptoKey
        ''' <summary>
        ''' An empty Key means the prompt was cancelled; Insert then skips encryption.
        ''' </summary>
        Public Key As String
        Public Algorithm As Enums.CryptoAlgorithm
    End Structure

    ''' <summary>Udaje souboru ze zaznamu FILES (bez obsahu); bez zaznamu zustavaji prazdne.</summary>
    Public Class sFileInfo
        ''' <summary>
        ''' These defaults remain when no row has the given ID, so ID = -1 is the not-found test
        ''' that ShowFileProperty uses.
        ''' </summary>
        Public ID As Integer = -1
        Public F_Nazev As String = ""
        Public F_Pripona As String = ""
        Public F_Adresar As String = ""
        Public F_Velikost As Long
        Public Encrypted As Boolean
        Public Encrypted_Alg As Enums.CryptoAlgorithm
        Public IDFolder As Integer = -1
        Public IDUzivatel As Integer = -1
        Public Datum_Insert As Object
        Public Zalohovani As Boolean
        Public Zalohovani_PocetVerzi As Integer

        Public Sub New(ByVal ID As Integer)
            Dim cm As New SqlCommand("SELECT F_Nazev, F_Pripona, F_Adresar, F_Velikost, Encrypted, Encrypted_IDAlg, ID_Folder, ID_Uzivatel, Datum_Insert, Zalohy, Zalohy_Pocet FROM FILES WHERE ID=@ID", Core.NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", ID)
            Dim rd As SqlDataReader = cm.ExecuteReader()
            Try
                If rd.Read() Then
                    Me.ID = ID
                    ' Appending "" turns DBNull into an empty string before Trim or Val, so NULL
                    ' columns read as "" or 0 instead of throwing.
                    F_Nazev = Trim(rd("F_Nazev") & "")
                    F_Pripona = Trim(rd("F_Pripona") & "")
                    F_Adresar = Trim(rd("F_Adresar") & "")
                    F_Velikost = Val(rd("F_Velikost") & "")
                    ' Only a stored value of exactly 1 gives True, here and for Zalohovani; NULL
                    ' gives False.
                    Encrypted = Val(rd("Encrypted") & "") = 1
                    ' A NULL Encrypted_IDAlg becomes 0, which matches no CryptoAlgorithm member.
                    Encrypted_Alg = CInt(Val(rd("Encrypted_IDAlg") & ""))
                    IDFolder = CInt(Val(rd("ID_Folder") & ""))
                    IDUzivatel = CInt(Val(rd("ID_Uzivatel") & ""))
                    Datum_Insert = rd("Datum_Insert")
                    Zalohovani = Val(rd("Zalohy") & "") = 1
                    Zalohovani_PocetVerzi = CInt(Val(rd("Zalohy_Pocet") & ""))
                End If
            Finally
                Core.NETCore.Database.Close(rd, cm)
            End Try
        End Sub
    End Class

#Region "Vlozeni"
    ''' <summary>Vlozi soubor z disku do slozky; vraci ID noveho zaznamu.</summary>
    Public Function Insert(ByVal Path As String, ByVal IDFolder As Integer, ByVal Encrypt As Boolean) As Integer
        ' For C:\Docs\report.pdf this gives Nazev "report", Pripona ".pdf" with its dot, and
        ' Adresar "C:\Docs". Run later rebuilds the name as F_Nazev & F_Pripona. The whole file is
        ' read into memory first.
        Dim fi As New Global.System.IO.FileInfo(Path)
        Return Insert(Global.System.IO.File.ReadAllBytes(fi.FullName), Global.System.IO.Path.GetFileNameWithoutExtension(fi.Name), fi.Extension, fi.DirectoryName, IDFolder, Encrypt)
    End Function

    ''' <summary>Vlozi obsah proudu jako soubor Nazev+Pripona do slozky; vraci ID noveho zaznamu.</summary>
    Public Function Insert(ByVal Data As Global.System.IO.MemoryStream, ByVal Nazev As String, ByVal Pripona As String, ByVal IDFolder As Integer, ByVal Encrypt As Boolean) As Integer
        ' Stream content is stored with an empty Adresar. ToArray copies the whole buffer whatever
        ' the stream position is.
        Return Insert(Data.ToArray(), Nazev, Pripona, "", IDFolder, Encrypt)
    End Function

    Private Function Insert(ByVal Data As Byte(), ByVal Nazev As String, ByVal Pripona As String, ByVal Adresar As String, ByVal IDFolder As Integer, ByVal Encrypt As Boolean) As Integer
        ' New rows start as a standalone file (AttachDocType -1) that is not deleted and not
        ' encrypted. SCOPE_IDENTITY in the same batch returns the new ID to ExecuteScalar.
        Dim cm As New SqlCommand("INSERT INTO FILES (F_Nazev, F_Pripona, F_Adresar, F_Velikost, F_Data, ID_Folder, ID_Uzivatel, AttachDocType, Deleted, Encrypted, Datum_Insert) VALUES (@Nazev, @Pripona, @Adresar, @Velikost, @Data, @Folder, @Uzivatel, -1, 0, 0, getdate()); SELECT SCOPE_IDENTITY()", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@Nazev", Nazev)
        cm.Parameters.AddWithValue("@Pripona", Pripona)
        cm.Parameters.AddWithValue("@Adresar", Adresar)
        cm.Parameters.AddWithValue("@Velikost", Data.LongLength)
        cm.Parameters.Add("@Data", SqlDbType.VarBinary, -1).Value = Data
        cm.Parameters.AddWithValue("@Folder", IDFolder)
        cm.Parameters.AddWithValue("@Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        Dim ID As Integer
        Try
            ID = CInt(cm.ExecuteScalar())
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
        Protokol(ID, Akce.Vlozeni)
        ' Encryption is a second step on the stored row. EncryptFile reloads the data, which logs
        ' a read, and then overwrites it. A cancelled key prompt leaves the file stored
        ' unencrypted.
        If Encrypt Then
            Dim k As stCryptoKey = GetEncryptKey()
            If k.Key <> "" Then EncryptFile(ID, k.Key, k.Algorithm)
        End If
        Return ID
    End Function
#End Region

#Region "Cteni a export"
    ''' <summary>Obsah souboru, rozsifrovany klicem Key, je-li soubor sifrovany.</summary>
    Public Function LoadData(ByVal ID As Integer, ByVal Key As String) As Byte()
        RaiseEvent FileReadStart()
        Dim cm As New SqlCommand("SELECT F_Data, Encrypted, Encrypted_IDAlg FROM FILES WHERE ID=@ID", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Dim Data As Byte() = Nothing
        Try
            If rd.Read() Then
                ' A NULL F_Data leaves Data as Nothing, which skips decryption and becomes an
                ' empty array below.
                If Not IsDBNull(rd("F_Data")) Then Data = CType(rd("F_Data"), Byte())
                ' Decrypts with the algorithm stored on the row. If decryption throws, neither the
                ' read log entry nor FileReadEnd follows.
                If Data IsNot Nothing AndAlso Val(rd("Encrypted") & "") = 1 Then Data = Crypt(Data, Key, CInt(Val(rd("Encrypted_IDAlg") & "")), False)
            End If
        Finally
            Core.NETCore.Database.Close(rd, cm)
        End Try
        If Data Is Nothing Then Data = New Byte() {}
        RaiseEvent FileReadProgress(Data.LongLength, Data.LongLength)
        Protokol(ID, Akce.Cteni)
        RaiseEvent FileReadEnd()
        Return Data
    End Function

    ''' <summary>Obsah nesifrovaneho souboru jako proud.</summary>
    Public Function LoadStream(ByVal ID As Integer) As Global.System.IO.MemoryStream
        Return New Global.System.IO.MemoryStream(LoadData(ID, ""))
    End Function

    ''' <summary>Zapise soubor na disk do souboru Path (existujici prepise).</summary>
    Public Sub Export(ByVal ID As Integer, ByVal Path As String, ByVal Key As String)
        Global.System.IO.File.WriteAllBytes(Path, LoadData(ID, Key))
    End Sub

    ''' <summary>
    ''' Zapise soubor do docasne slozky (IxleZa ve slozce TEMP) a otevre ho programem systemu;
    ''' vraci cestu k zapsanemu souboru.
    ''' </summary>
    Public Function Run(ByVal ID As Integer, ByVal Key As String) As String
        Dim fi As New sFileInfo(ID)
        ' Every opened file goes to the same IxleZa folder under the temp path. CreateDirectory
        ' does nothing if the folder exists, and a same-named file from an earlier Run is
        ' overwritten.
        Dim Folder As String = Global.System.IO.Path.Combine(Global.System.IO.Path.GetTempPath(), "IxleZa")
        Global.System.IO.Directory.CreateDirectory(Folder)
        ' GetFileName keeps only the part after the last separator, so the file lands directly in
        ' the IxleZa folder.
        Dim Path As String = Global.System.IO.Path.Combine(Folder, Global.System.IO.Path.GetFileName(fi.F_Nazev & fi.F_Pripona))
        Export(ID, Path, Key)
        Try
            Process.Start(New ProcessStartInfo(Path) With {.UseShellExecute = True})
        Catch ex As ComponentModel.Win32Exception
            ' Zadny program pro tento druh souboru: soubor zustava zapsany v docasne slozce.
        End Try
        Return Path
    End Function

#End Region

#Region "Odstraneni a obnova"
    ''' <summary>
    ''' Presune soubor do kose (Deleted=1); soubor, ktery uz v kosi je, odstrani uplne.
    ''' </summary>
    Public Sub Delete(ByVal ID As Integer)
        ' The log entry is written before the row changes, so removal from the recycle bin is
        ' logged too.
        Protokol(ID, Akce.Odstraneni)
        ' Deletion has two stages. The first call only marks the row, and a NULL Deleted counts as
        ' not deleted. A second call on a file already in the bin deletes the row.
        Core.NETCore.Database.Execute("IF EXISTS (SELECT ID FROM FILES WHERE ID=@ID AND isnull(Deleted,0)=1) DELETE FROM FILES WHERE ID=@ID ELSE UPDATE FILES SET Deleted=1 WHERE ID=@ID", "@ID", ID)
    End Sub

    ''' <summary>Vrati do souboru obsah ze zalohy (FILES_BackUp.ID).</summary>
    Public Shared Sub RestoreFile(ByVal IDBackUp As Integer)
        ' All three subqueries read the same backup row, and datalength keeps F_Velikost equal to
        ' the restored bytes. An unknown backup ID makes the outer WHERE compare with NULL, so no
        ' file row changes.
        Core.NETCore.Database.Execute("UPDATE FILES SET F_Data=(SELECT F_Data FROM FILES_BackUp WHERE ID=@ID), F_Velikost=(SELECT datalength(F_Data) FROM FILES_BackUp WHERE ID=@ID), Datum_Update=getdate() WHERE ID=(SELECT ID_File FROM FILES_BackUp WHERE ID=@ID)", "@ID", IDBackUp)
    End Sub
#End Region

#Region "Sifrovani"
    ''' <summary>Zasifruje obsah souboru klicem Key algoritmem Algorithm.</summary>
    Public Sub EncryptFile(ByVal ID As Integer, ByVal Key As String, ByVal Algorithm As Enums.CryptoAlgorithm)
        ' LoadData runs with an empty key. The encrypted bytes and the algorithm are then written
        ' together, with Encrypted=1.
        SaveCrypted(ID, Crypt(LoadData(ID, ""), Key, Algorithm, True), 1, Algorithm)
    End Sub

    ''' <summary>Rozsifruje obsah souboru klicem Key; spatny klic vyvola vyjimku a soubor zustava.</summary>
    Public Sub DecryptFile(ByVal ID As Integer, ByVal Key As String)
        ' Decryption finishes before anything is written, so if it throws, the row stays
        ' encrypted. On success the flag is cleared and the algorithm is set to NULL.
        SaveCrypted(ID, LoadData(ID, Key), 0, Nothing)
    End Sub

    ''' <summary>
    ''' Algorithm is Object so that Nothing can become DBNull in the If below.
    ''' </summary>
    Private Sub SaveCrypted(ByVal ID As Integer, ByVal Data As Byte(), ByVal Encrypted As Integer, ByVal Algorithm As Object)
        Dim cm As New SqlCommand("UPDATE FILES SET F_Data=@Data, Encrypted=@Encrypted, Encrypted_IDAlg=@Alg, Datum_Update=getdate() WHERE ID=@ID", Core.NETCore.Database.Connection)
        cm.Parameters.Add("@Data", SqlDbType.VarBinary, -1).Value = Data
        cm.Parameters.AddWithValue("@Encrypted", Encrypted)
        cm.Parameters.AddWithValue("@Alg", If(Algorithm, DBNull.Value))
        cm.Parameters.AddWithValue("@ID", ID)
        Try
            cm.ExecuteNonQuery()
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Sub

    Private Shared Function Crypt(ByVal Data As Byte(), ByVal Key As String, ByVal Algorithm As Enums.CryptoAlgorithm, ByVal Encrypt As Boolean) As Byte()
        Dim alg As Global.System.Security.Cryptography.SymmetricAlgorithm
        ' Sapphire, Serpent and Twofish reach Case Else and throw NotSupportedException.
        Select Case Algorithm
            Case Enums.CryptoAlgorithm.AES : alg = Global.System.Security.Cryptography.Aes.Create()
            Case Enums.CryptoAlgorithm.Rijndael : alg = New Global.System.Security.Cryptography.RijndaelManaged
            Case Enums.CryptoAlgorithm.TripleDES : alg = Global.System.Security.Cryptography.TripleDES.Create()
            Case Enums.CryptoAlgorithm.DES : alg = Global.System.Security.Cryptography.DES.Create()
            Case Enums.CryptoAlgorithm.RC2 : alg = Global.System.Security.Cryptography.RC2.Create()
            Case Else : Throw New NotSupportedException(Algorithm.ToString())
        End Select
        Using alg
            ' PBKDF2 with 1000 iterations and a fixed salt turns the same text key into the same
            ' key and IV every time. That is how decryption rebuilds them without storing either.
            Dim kd As New Global.System.Security.Cryptography.Rfc2898DeriveBytes(Key, Text.Encoding.UTF8.GetBytes("IxleZa.FILES"), 1000)
            ' Key and IV come from one derivation stream, in this order. Swapping these lines or
            ' changing KeySize or BlockSize would change both values, and existing files would no
            ' longer decrypt. For AES with a 256-bit key and a 128-bit block, this is 32 key bytes
            ' followed by 16 IV bytes.
            alg.Key = kd.GetBytes(alg.KeySize \ 8)
            alg.IV = kd.GetBytes(alg.BlockSize \ 8)
            Dim t = If(Encrypt, alg.CreateEncryptor(), alg.CreateDecryptor())
            ' The whole array is transformed in one call using the algorithm's default mode and
            ' padding, which encryption and decryption must share.
            Return t.TransformFinalBlock(Data, 0, Data.Length)
        End Using
    End Function

    ''' <summary>Zepta se na klic pro rozsifrovani; zruseni vraci "".</summary>
    Public Shared Function GetDecryptKey() As String
        Return InputBox("Zadejte klíč pro dešifrování souboru:", "Šifrování")
    End Function

    ''' <summary>Zepta se na klic pro zasifrovani (algoritmus AES); zruseni vraci prazdny klic.</summary>
    Public Shared Function GetEncryptKey() As stCryptoKey
        ' The algorithm is always AES here; other members can only reach EncryptFile by direct
        ' calls.
        Dim k As stCryptoKey
        k.Key = InputBox("Zadejte klíč pro šifrování souboru:", "Šifrování")
        k.Algorithm = Enums.CryptoAlgorithm.AES
        Return k
    End Function
#End Region

#Region "Protokol"
    ''' <summary>Akce zapisovane do protokolu souboru (FILES_CIS_Akce).</summary>
    Private Enum Akce
        Vlozeni = 1
        Cteni = 2
        Odstraneni = 3
    End Enum

    Private Shared Sub Protokol(ByVal ID As Integer, ByVal IDAkce As Akce)
        Core.NETCore.Database.Execute("INSERT INTO FILES_Protokol (ID_File, ID_Akce, ID_Uzivatel, Datum) VALUES (@ID, @Akce, @Uzivatel, getdate())", "@ID", ID, "@Akce", CInt(IDAkce), "@Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
    End Sub
#End Region
End Class
End Namespace
