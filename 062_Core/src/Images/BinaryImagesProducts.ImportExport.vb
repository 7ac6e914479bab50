Namespace Images
''' <summary>
''' Obrazky produktu a skupin ulozene v databazi (SKLAD_Produkty_Obrazky: obrazek, jeho nazev, popis,
''' soubor, pripona, poradi a velikost), jak je importuje a exportuje 022 (Import_Obrazky, Export_Obrazky).
''' </summary>
Partial Public Class BinaryImagesProducts

    ''' <summary>Obrazek s nazvem (bez pripony), priponou souboru a poradim.</summary>
    Public Class ImageInfo
        Public Nazev As String
        Public Pripona As String
        Public SortIndex As Integer
        Public Image As System.Drawing.Image
    End Class

    ''' <summary>Ulozi obrazek ze souboru Soubor k produktu IDProdukt s nazvem, popisem a poradim; vrati ID obrazku.</summary>
    Public Shared Function Insert(ByVal Soubor As String, ByVal IDProdukt As Integer, ByVal Nazev As String, ByVal Popis As String, ByVal SortIndex As Integer) As Integer
        Dim Data As Byte() = System.IO.File.ReadAllBytes(Soubor)
        Dim cm As New SqlCommand("INSERT INTO SKLAD_Produkty_Obrazky (ID_Produkt, Obrazek, Obrazek_Nazev, Obrazek_Popis, Obrazek_Soubor, Obrazek_Pripona, SortIndex, ImageSize, DateCreated) " &
                                 "VALUES (@ID_Produkt, @Obrazek, @Nazev, @Popis, @Soubor, @Pripona, @SortIndex, @ImageSize, getdate()); SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID_Produkt", IDProdukt)
            cm.Parameters.Add("@Obrazek", SqlDbType.VarBinary, -1).Value = Data
            cm.Parameters.AddWithValue("@Nazev", Nazev & "")
            cm.Parameters.AddWithValue("@Popis", Popis & "")
            cm.Parameters.AddWithValue("@Soubor", System.IO.Path.GetFileName(Soubor))
            cm.Parameters.AddWithValue("@Pripona", System.IO.Path.GetExtension(Soubor).TrimStart("."c))
            cm.Parameters.AddWithValue("@SortIndex", SortIndex)
            cm.Parameters.AddWithValue("@ImageSize", Data.Length)
            Return CInt(cm.ExecuteScalar)
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Obrazek ID; nazev bez pripony souboru, Nothing, kdyz obrazek neni.</summary>
    Public Shared Function Image(ByVal ID As Integer) As ImageInfo
        Dim cm As New SqlCommand("SELECT Obrazek, Obrazek_Nazev, Obrazek_Pripona, isnull(SortIndex,0) FROM SKLAD_Produkty_Obrazky WHERE ID=@ID", NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            If Not rd.Read Then Return Nothing
            Dim i As New ImageInfo With {.Pripona = rd(2) & "", .SortIndex = CInt(rd(3))}
            i.Nazev = rd(1) & ""
            If i.Pripona.Length > 0 AndAlso i.Nazev.EndsWith("." & i.Pripona, StringComparison.OrdinalIgnoreCase) Then i.Nazev = i.Nazev.Substring(0, i.Nazev.Length - i.Pripona.Length - 1)
            i.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(CType(rd(0), Byte())))
            Return i
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
    End Function
End Class
End Namespace
