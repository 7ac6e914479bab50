Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace NETCore.Eshop
''' <summary>
''' Sprava e-shopu: okna e-shopu predana programem (SetNew), soubory ke stazeni (SHOP_DOWNLOADS, obsah v FileData) a odkazy (SHOP_CustomLinks).
''' </summary>
Public Class EshopInterface
    Private Shared iInterface As IxlezaInterface_Eshop = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Eshop)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface() As IxlezaInterface_Eshop
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Smaze soubor ke stazeni.</summary>
    Public Shared Sub DownloadsDelete(ByVal ID As Integer)
        Database.DeleteRecord("SHOP_DOWNLOADS", ID)
    End Sub

    ''' <summary>Smaze odkaz.</summary>
    Public Shared Sub CustomLinksDelete(ByVal ID As Integer)
        Database.DeleteRecord("SHOP_CustomLinks", ID)
    End Sub

    ''' <summary>
    ''' Necha vybrat soubor a ulozi ho k zaznamu ID (jmeno a obsah). Vraci jmeno souboru, nebo ""
    ''' kdyz uzivatel nic nevybral.
    ''' </summary>
    Public Shared Function DownloadsImportFile(ByVal ID As Integer) As String
        Using dlg As New OpenFileDialog
            If dlg.ShowDialog() <> DialogResult.OK Then Return ""
            Dim Jmeno As String = System.IO.Path.GetFileName(dlg.FileName)
            Using cmd As New SqlCommand("UPDATE SHOP_DOWNLOADS SET FileName=@FileName, FileData=@FileData WHERE ID=@ID", Database.Connection)
                cmd.Parameters.AddWithValue("@FileName", Jmeno)
                cmd.Parameters.AddWithValue("@FileData", Utils.UtilsIO.FileToByte(dlg.FileName))
                cmd.Parameters.AddWithValue("@ID", ID)
                cmd.ExecuteNonQuery()
            End Using
            Return Jmeno
        End Using
    End Function

    ''' <summary>Ulozi obsah souboru zaznamu ID do souboru, ktery uzivatel vybere.</summary>
    Public Shared Sub DownloadsExportFile(ByVal ID As Integer)
        Dim Jmeno As String = ""
        Dim Data As Byte() = Nothing
        Using cmd As New SqlCommand("SELECT FileName, FileData FROM SHOP_DOWNLOADS WHERE ID=@ID", Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            Using dr = cmd.ExecuteReader
                If Not dr.Read OrElse IsDBNull(dr("FileData")) Then Exit Sub
                Jmeno = dr("FileName") & ""
                Data = DirectCast(dr("FileData"), Byte())
            End Using
        End Using
        Using dlg As New SaveFileDialog
            dlg.FileName = Jmeno
            If dlg.ShowDialog() = DialogResult.OK Then System.IO.File.WriteAllBytes(dlg.FileName, Data)
        End Using
    End Sub

End Class
End Namespace
