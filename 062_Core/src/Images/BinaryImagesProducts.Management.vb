Imports System.Data.SqlClient

Namespace Images
''' <summary>
''' Obrazky produktu a skupin ulozene v databazi (SKLAD_Produkty_Obrazky.Obrazek, velikost v bajtech
''' v ImageSize), jak je spravuje 022 frmObrazky.
''' </summary>
Partial Public Class BinaryImagesProducts

    ''' <summary>Velikost vsech obrazku v bajtech (soucet ImageSize).</summary>
    Public Shared ReadOnly Property ImageSize() As Long
        Get
            Return Hodnota("SELECT sum(isnull(ImageSize,0)) FROM SKLAD_Produkty_Obrazky", -1)
        End Get
    End Property

    ''' <summary>Velikost obrazku ID v bajtech.</summary>
    Public Shared ReadOnly Property ImageSize(ByVal ID As Integer) As Long
        Get
            Return Hodnota("SELECT isnull(ImageSize,0) FROM SKLAD_Produkty_Obrazky WHERE ID=@ID", ID)
        End Get
    End Property

    Private Shared Function Hodnota(ByVal SQL As String, ByVal ID As Integer) As Long
        Dim cm As New SqlCommand(SQL, Global.Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return CLng(Val(cm.ExecuteScalar & ""))
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Obrazek ID; Nothing, kdyz neni nebo ho nelze precist.</summary>
    Public Shared Function GetImage(ByVal ID As Integer) As System.Drawing.Image
        Dim cm As New SqlCommand("SELECT Obrazek FROM SKLAD_Produkty_Obrazky WHERE ID=@ID", Global.Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Dim Data As Byte() = TryCast(cm.ExecuteScalar, Byte())
            If Data Is Nothing OrElse Data.Length = 0 Then Return Nothing
            Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(Data))
        Catch ex As ArgumentException
            Return Nothing
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Odstrani obrazek ID.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Dim cm As New SqlCommand("DELETE FROM SKLAD_Produkty_Obrazky WHERE ID=@ID", Global.Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Zapise vsem obrazkum jejich skutecnou velikost v bajtech (ImageSize).</summary>
    Public Shared Sub UpdateSize()
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty_Obrazky SET ImageSize=isnull(datalength(Obrazek),0)", Global.Core.NETCore.Database.Connection)
        Try
            cm.ExecuteNonQuery()
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
