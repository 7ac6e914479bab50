' Shows code-list dialogs and maintains the items stored in the a_Ciselnik table. Picking goes
' through a modal picker form whose Tag carries the list ID in and the result out. Adding or
' editing opens an item form and returns the item ID on OK, or -1 otherwise. Deleting asks the
' user first and then removes the row directly with SQL.
Imports Core.CoreOld
Imports System.Data.SqlClient
Public Class Ciselnik
    ''' <summary>Sloupec polozky ciselniku, jak ho bere GetItem (Val_1 nazev, Val_2 kod).</summary>
    Public Enum KodPolozky
        Nazev = 1
        Kod = 2
    End Enum

    Public Function Lib_GetVersion() As String
        Dim cRet As String = "n/a"
        Return cRet
    End Function

    Public Shared Function GetCiselnik(ByVal cCiselnikID As Integer, _
                        Optional ByVal cSelectedItemID As Integer = 1, _
                        Optional ByVal owForm As Ixleza.Controls.IForm = Nothing, _
                        Optional ByVal cFind As String = "") As structure_CntrResponse
        Dim myf As New Get_Ciselnik(cCiselnikID, cSelectedItemID, cFind)
        ' The Tag carries data both ways: the list ID goes in before the modal dialog, and
        ' afterwards the same property is read back as the response.
        myf.Tag = cCiselnikID
        myf.ShowDialog(owForm)
        Dim cRet As structure_CntrResponse = myf.Tag
        ' Disposal comes only after the Tag has been read, since the result lives on the form.
        myf.Dispose()
        Return cRet
    End Function
    Function cn_Add_Polozka(ByVal cCiselnikID As Integer) As Integer
        ' The new ID is reserved before the dialog opens, so a cancelled dialog returns -1 and the
        ' reserved ID goes unused.
        Dim cRetID As Integer = NETCore.Database.NewID("a_Ciselnik")
        If New Add_Polozka(cRetID, cCiselnikID, True).ShowDialog = DialogResult.OK Then
            Return cRetID
        Else
            Return -1
        End If
    End Function
    Function cn_Edit_Polozka(ByVal cCiselnikID As Integer, ByVal cPolozkaID As Integer) As Integer
        If New Add_Polozka(cPolozkaID, cCiselnikID, False).ShowDialog = DialogResult.OK Then
            Return cPolozkaID
        Else
            Return -1
        End If
    End Function
    Function cn_Delete_Polozka(ByVal cPolozkaID As Integer) As Boolean
        ' Any answer other than Yes returns False without touching the database.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybranou položku?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Return False
        End If
        Dim co As New SqlCommand
        With co
            .Connection = NETCore.Database.Connection
            Try
                .CommandText = "DELETE a_Ciselnik where ID=@ID"
                .Parameters.AddWithValue("@ID", cPolozkaID)
                .ExecuteNonQuery()
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Finally
                ' The Finally block closes the command's connection on both the success and the
                ' error path.
                NETCore.Database.Close(co)
            End Try
        End With
        Return True
    End Function

    ''' <summary>Ciselniky jadra podle tabulky, kterou nahrazuji (cislo ciselniku v a_Ciselnik): 5 staty, jak je bere karta partnera (046).</summary>
    Public Enum CoreTableEnum
        SYSTEM_Statni_Seznam = 5
    End Enum
    ''' <summary>Ciselnik men (a_Ciselnik 19) a jeho zobrazeny sloupec (kod, Val_2), jak je jmenuje import 009 (ImportMotorol).</summary>
    Public Enum IDTyp
        CisMena = 19
    End Enum

    Public Enum TypPolozkyHodnot
        ID = 2
    End Enum
End Class
