Imports System.Data.SqlClient

''' <summary>
''' Opens, creates and deletes rows of SYSTEM_Kontakty_CRM_Session linked to a contact, case and
''' document.
''' </summary>
Public Class PCLInterface_CRM

#Region "Create"
    Public Shared Function GetNew() As PCLInterface_CRM
        Return New PCLInterface_CRM()
    End Function
#End Region

#Region "CRM"
    ''' <summary>
    ''' Metoda zajisti vygenerovani noveho CRM
    ''' </summary>
    ''' <param name="IDSidlo">[int] Hodnota ID Partnera pro založení CRM</param>
    ''' <returns></returns>
    ''' <remarks>Vstupem mohou být jak Partneri (pouze vytvořit nové CRM pod kontaktem) tak i z jiných modulu, kde může dojit k současné editaci Dokladu</remarks>
    Public Function Add_CRM(IDSidlo As Integer, IDPripad As Integer, IDDoklad As Integer) As Integer
        Try
            '-- Posudím zda NULL pro Partnera -> pokud ano, zobrazím Seznam kontaktů pro volbu, ale nebudu plnit závislé údaje, nebot se jedná z pohledu Partnere o nevratnout podmínku (nelze poté měnit Kontakt (Partnera) u CRM)
            If IDSidlo < 1 Then
                ' With no contact given, the user picks one from the list; picking none
                ' returns -1 before any record is created.
                IDSidlo = Core.NETCore.Partneri.Partner.GetNew.List()
                If IDSidlo < 1 Then Return -1
            End If
            '-- CRM budu konfigurovat tehdy, pokud jsem již zvolil kontakt pro který mohu začít C ustomer R elationship M anagement
            Dim IDReturn As Integer = Core.NETCore.Database.NewID("SYSTEM_Kontakty_CRM_Session")
            '-- Provedení opravy o přiřazení Dokladu a Případu
            Dim cmd0 As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_CRM_Session SET IDKontakt=@IDKontakt, IDUzivatel=@IDUzivatel, ID_Doklad=@ID_Doklad, ID_Pripad=@ID_Pripad, Datum=GetDate(), IDTypCRMKontakt='', Popis='', Duvod='', CRM_Done=0 WHERE ID = @ID", Core.NETCore.Database.Connection)
            ' Fills the new record: descriptive fields are emptied, CRM_Done is 0 and Datum is
            ' the server time.
            cmd0.Parameters.AddWithValue("@IDKontakt", IDSidlo)
            cmd0.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            cmd0.Parameters.AddWithValue("@ID_Doklad", IDDoklad)
            cmd0.Parameters.AddWithValue("@ID_Pripad", IDPripad)
            cmd0.Parameters.AddWithValue("@ID", IDReturn)
            cmd0.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd0)

            '-- Vytvořím Instanci CRM s ID polem
            Dim frmKarta As Karta_CRM = New Karta_CRM(IDReturn, IDSidlo, True)
            ' Only OK returns the new ID; Cancel or an exception leaves the result at 0, which
            ' callers must tell apart from -1.
            If frmKarta.ShowDialog() = DialogResult.OK Then
                Add_CRM = IDReturn
                frmKarta.Dispose()
            Else
                frmKarta.Dispose()
                frmKarta = Nothing
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the card closes with OK; after an exception the message is shown
    ''' and the result is False.
    ''' </summary>
    Public Function OpenCRM(ID As Integer) As Boolean
        Try
            Using frmkarta As New Karta_CRM(ID)
                If frmkarta.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Function

    Public Function DeleteCRM(ID As Integer) As Boolean
        Try
            ' Returns True even when no row matched; any exception is swallowed and the result
            ' stays False.
            Dim cmd As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_CRM_Session where ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)

            DeleteCRM = True

        Catch ex As Exception

        End Try
    End Function

#End Region

End Class

Namespace IO
    Public Class Folders
#Region "Slozky"
        ''' Metoda zajisti hromadne smazani vybraneho ID a jeho Podslozek
        ''' <param name="ID">Hodnota ID Slozky kterou chci zrusit</param>
        Public Shared Function DeleteFolder(ByVal ID As Integer) As Boolean
            ' The parent row goes first; subfolders are still found because the lookup uses
            ' ID_Parent, not the parent row. With no Try here, database errors reach the caller.
            Dim cmd As New SqlClient.SqlCommand("DELETE SYSTEM_KONTAKTY_Slozky WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
            '-- Vymazani i Podslozek po rad delete Nadrazene slozy
            DeleteSubFolders(ID)
            Return True
        End Function

        ''' Metoda vykona Delete na Podslozky ktere nadrazne ID mají
        ''' <param name="IDParent">Hodnota ID podle ktere zjišťuji Podslozky a nasledne je vymazavam</param>
        Private Shared Sub DeleteSubFolders(ByVal IDParent As Integer)
            ' Depth first: each child's subtree is removed before the children themselves. A loop
            ' in ID_Parent values would make this recursion never end.
            Dim cmdS As New SqlClient.SqlCommand("SELECT ID FROM SYSTEM_KONTAKTY_Slozky WHERE ID_Parent=@IDParent", Core.NETCore.Database.Connection)
            cmdS.Parameters.AddWithValue("@IDParent", IDParent)
            Dim dtrS As SqlDataReader = cmdS.ExecuteReader
            Do While dtrS.Read()
                '-- Rekurze pretoze Podslozky mohou mit podslozky :)
                DeleteSubFolders(CInt(dtrS("ID")))
            Loop
            Core.NETCore.Database.Close(dtrS, cmdS)

            '-- Po Vymazani vsech Podsozek pomoci rekurze zde provedu samotný DELETE pro Slozky na základě Nadrazeného ID
            cmdS = New SqlClient.SqlCommand("DELETE SYSTEM_KONTAKTY_Slozky WHERE ID_Parent=@IDParent", Core.NETCore.Database.Connection)
            cmdS.Parameters.AddWithValue("@IDParent", IDParent)
            cmdS.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmdS)
        End Sub

#End Region
    End Class
End Namespace
