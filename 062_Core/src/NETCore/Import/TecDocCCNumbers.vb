' Adds catalogue numbers to product groups from an import session in two steps over
' IMPORT_DiffDatabase. First an UPDATE writes the matching group ID, or -1, into IDProdukt of
' every session row. Then the rows that have a group are read and inserted one by one.
' GetImportInfoFromDifferentialDatabase lists the rows left without a group, so it reflects the
' most recent matching pass.
Namespace NETCore.Import
''' <summary>
''' Dalsi katalogova cisla skupin (SKLAD_Produkty_TecDocCCNumbers) plnena z diferencni databaze
''' importu (022 Import_TecDocCCNumbers): radek nese skupinu a znacku, cislo (Kod), ID a znacku
''' v katalogu (IDImport, Znacka) a druh cisla (Rovnocennost).
''' </summary>
Public Class TecDocCCNumbers
    ''' <summary>
    ''' Correlated subquery for the UPDATE: it finds a top-level group (ID_Parent NULL or below 1)
    ''' with the row's code and brand, with NULL and empty brands counting as equal. MIN takes the
    ''' lowest ID when several groups match.
    ''' </summary>
    Private Const Skupina As String = "SELECT MIN(G.ID) FROM SKLAD_Produkty G WHERE G.Kod_Zbozi=IMPORT_DiffDatabase.Skupina AND isnull(G.TecDoc_BrandName,'')=isnull(IMPORT_DiffDatabase.Vyrobce,'') AND isnull(G.ID_Parent,0)<1"

    ''' <summary>
    ''' Dohleda skupinu kazdeho radku relace (bez ni IDProdukt -1) a prida ji cislo, ktere jeste nema;
    ''' jen Overene: jen overene radky.
    ''' </summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal Overene As Boolean) As ImportResult
        ' isnull turns a missing match into -1, which the later queries exclude with IDProdukt>0
        ' and report with IDProdukt<1.
        Dim r = ImportResult.Run("UPDATE IMPORT_DiffDatabase SET IDProdukt=isnull((" & Skupina & "),-1) WHERE IDSession=@S", IDSession, -1)
        If Not r.OK Then Return r
        Dim Radky As New DataTable
        Dim da As New SqlDataAdapter("SELECT IDProdukt, Kod, IDImport, Znacka, Rovnocennost FROM IMPORT_DiffDatabase WHERE IDSession=@S AND IDProdukt>0 AND (@D=0 OR Overeno=1) ORDER BY ID", Database.Connection)
        Try
            da.SelectCommand.Parameters.AddWithValue("@S", IDSession)
            da.SelectCommand.Parameters.AddWithValue("@D", If(Overene, 1, 0))
            da.Fill(Radky)
        Finally
            Database.Close(da)
        End Try
        ' RowsAffected still holds the UPDATE count, so it is reset to count only inserted
        ' numbers. The NOT EXISTS guard makes an already existing number add 0.
        r.RowsAffected = 0
        For Each dr As DataRow In Radky.Rows
            Dim cm As New SqlCommand("INSERT INTO SKLAD_Produkty_TecDocCCNumbers (ID_Skupina, IDType, TecDocNo, TecDocNo_Raw, TecDocBrandID, TecDocBrandName, DateCreated, DateUpdated) " &
                                     "SELECT @ID, @IDType, @TecDocNo, @TecDocNo_Raw, @TecDocBrandID, @TecDocBrandName, getdate(), getdate() " &
                                     "WHERE NOT EXISTS (SELECT 1 FROM SKLAD_Produkty_TecDocCCNumbers WHERE ID_Skupina=@ID AND TecDocNo_Raw=@TecDocNo_Raw AND TecDocBrandID=@TecDocBrandID)", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", dr("IDProdukt"))
                cm.Parameters.AddWithValue("@IDType", Val(dr("Rovnocennost") & ""))
                cm.Parameters.AddWithValue("@TecDocNo", Left(dr("Kod") & "", 40))
                ' The duplicate test compares this normalized code together with the brand ID, so
                ' codes that normalize alike add only one number per group and brand.
                cm.Parameters.AddWithValue("@TecDocNo_Raw", Utils.UtilsString.Normalize(dr("Kod") & "", True, 35))
                cm.Parameters.AddWithValue("@TecDocBrandID", Val(dr("IDImport") & ""))
                cm.Parameters.AddWithValue("@TecDocBrandName", dr("Znacka") & "")
                r.RowsAffected += cm.ExecuteNonQuery()
            Catch ex As Exception
                r.OK = False
                r.ErrText = ex.Message
            Finally
                Database.Close(cm)
            End Try
        Next
        Return r
    End Function

    ''' <summary>Radky relace, ke kterym se skupina nenasla: cislo, ID a znacka v katalogu, radek po radku.</summary>
    Public Shared Function GetImportInfoFromDifferentialDatabase(ByVal IDSession As Integer) As String
        Dim sb As New System.Text.StringBuilder
        ' isnull also catches rows whose IDProdukt was never set.
        Dim cm As New SqlCommand("SELECT Kod, IDImport, Znacka FROM IMPORT_DiffDatabase WHERE IDSession=@S AND isnull(IDProdukt,-1)<1 ORDER BY ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@S", IDSession)
            rd = cm.ExecuteReader
            While rd.Read
                ' Each value is padded to 20 characters to form columns; longer values are not
                ' cut.
                sb.AppendLine(String.Format("{0, -20} {1,-20} {2,-20}", rd("Kod") & "", rd("IDImport") & "", rd("Znacka") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return sb.ToString
    End Function
End Class
End Namespace
