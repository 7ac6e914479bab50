' Manages supplier shipments stored in ZASILKY_DODAVATEL, their item rows in
' ZASILKY_DODAVATEL_Polozky, and the links to them from receipt and complaint rows. Add and Open
' both show the Add_Zasilka_Dodavatel dialog, for a freshly reserved ID and for an existing one.
' Delete walks a shipment's item rows through DeleteItem, then removes the items and the header
' itself. Every statement runs on the shared Core.NETCore.Database.Connection, and each command is
' released through Core.NETCore.Database.Close once it has run.
Namespace Dodavatele
Public Class SupplierShipmentManager

    Public Shared Function Add() As Integer
        ' The ID is reserved before the dialog opens so the form can use it; if the user does not
        ' confirm with OK, -1 is returned instead.
        Dim ID As Integer = Core.NETCore.Database.NewID("ZASILKY_DODAVATEL")
        ' The True flag here, against False in Open, is the only difference between creating and
        ' editing with the same dialog.
        Dim INI As New Add_Zasilka_Dodavatel(ID, True)
        If INI.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return ID
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the dialog closes with OK; any other result, such as Cancel, gives
    ''' False.
    ''' </summary>
    Public Shared Function Open(ByVal ID As Integer) As Boolean
        Dim INI As New Add_Zasilka_Dodavatel(ID, False)
        If INI.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>Smaže zásilku</summary>
    ''' <param name="ID">ID zásilky</param>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Try
            Dim cmd As New SqlClient.SqlCommand("SELECT ID from ZASILKY_DODAVATEL_Polozky where ID_Zasilka=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' The Finally closes the reader and command even if DeleteItem throws; that exception
            ' then reaches the outer Catch, which returns False.
            Try
                Do While dr.Read
                    ' DeleteItem gets True, so it does not delete the row; all item rows are
                    ' removed together by the next DELETE.
                    DeleteItem(CInt(dr("ID")), True)
                Loop
            Finally
                Core.NETCore.Database.Close(dr, cmd)
            End Try

            cmd = New SqlClient.SqlCommand("DELETE ZASILKY_DODAVATEL_Polozky where ID_Zasilka=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)

            cmd = New SqlClient.SqlCommand("DELETE ZASILKY_DODAVATEL where ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)

            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With the default False the item row is deleted by ID; with True nothing is deleted here.
    ''' </summary>
    Public Shared Sub DeleteItem(ByVal ID As Integer, Optional ByVal PouzeZrusitVazby As Boolean = False)
        Dim cmd As New SqlClient.SqlCommand("SELECT * from ZASILKY_DODAVATEL_Polozky where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", ID)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        dr.Read()
        Core.NETCore.Database.Close(dr, cmd)

        If PouzeZrusitVazby = False Then
            cmd = New SqlClient.SqlCommand("DELETE ZASILKY_DODAVATEL_Polozky where ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End If
    End Sub

    Public Shared Sub UpdatePolozku(ByVal IDPolozkaPrejimky As Integer, ByVal IDZasilka As Integer)
        ' Errors are shown in a message box with localized text plus Err.Description and are not
        ' rethrown, so callers cannot detect a failed update.
        Try
            Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY_Prejimka SET ID_Zasilka=@IDZasilka WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@IDZasilka", IDZasilka)
            cmd.Parameters.AddWithValue("@ID", IDPolozkaPrejimky)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Catch
            ' This message uses localized string 94, while UpdateReklamaci uses 95.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(94) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

    Public Shared Sub UpdateReklamaci(ByVal IDRekl As Integer, ByVal IDZasilka As Integer)
        Try
            ' This is the same pattern as UpdatePolozku, but it points a REKLAMACE row at the
            ' shipment.
            Dim cmd As New SqlClient.SqlCommand("UPDATE REKLAMACE SET ID_Zasilka=@IDZasilka WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@IDZasilka", IDZasilka)
            cmd.Parameters.AddWithValue("@ID", IDRekl)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(95) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

End Class
End Namespace
