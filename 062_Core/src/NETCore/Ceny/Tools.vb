Imports System.Data.SqlClient

Namespace NETCore.Ceny
''' <summary>
''' Zalohy cenove politiky: marze (SYSTEM_Kontakty_Ceny_Marze) a slevy (SYSTEM_Kontakty_Ceny) vsech
''' dodavatelu a oblasti se ulozi pod jednu zalohu (SYSTEM_Kontakty_Backup) a lze je z ni obnovit.
''' </summary>
Public Class Tools

    Private Const SloupceMarze As String = "ID_Kontakt, ID_Skupina, ID_Skupina_Typ, ID_Area, Marze_Procenta, Marze_Procenta_Min, Marze_Procenta_Max, EndPriceCharge, TypSlevy"
    Private Const SloupceCeny As String = "ID_Kontakt, ID_Hladina, ID_Skupina, ID_Skupina_Typ, ID_Area, Rabat_Procenta, Rabat_Procenta_Min, Rabat_Eshop, Marze_Procenta, Marze_Procenta_Min, ValidTo"

    Private Shared Function Provest(ByVal Sql As String, ByVal IDBackup As Integer, Optional ByVal Popis As String = "") As Object
        Return Database.Scalar(Sql, "@B", IDBackup, "@U", CurrentConnection.mdCurrent.User.ID, "@P", Popis & "")
    End Function

    ''' <summary>Ulozi celou cenovou politiku do nove zalohy s popisem Popis. Vraci True, kdyz se zaloha ulozila.</summary>
    Public Shared Function SavePolicyBackup(ByVal Popis As String) As Boolean
        Try
            Dim ID As Integer = CInt(Provest("INSERT INTO SYSTEM_Kontakty_Backup (DateCreated, IDUserCreated, Description) VALUES (getdate(), @U, @P); SELECT SCOPE_IDENTITY()", -1, Popis))
            Provest("INSERT INTO SYSTEM_Kontakty_BACKUP_Ceny_Marze (IDBackup, " & SloupceMarze & ") SELECT @B, " & SloupceMarze & " FROM SYSTEM_Kontakty_Ceny_Marze", ID)
            Provest("INSERT INTO SYSTEM_Kontakty_BACKUP_Ceny (IDBackup, " & SloupceCeny & ") SELECT @B, " & SloupceCeny & " FROM SYSTEM_Kontakty_Ceny", ID)
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Po dotazu nahradi celou cenovou politiku zalohou IDBackup a zapise k zaloze datum a uzivatele
    ''' obnoveni. Vraci True, kdyz byla obnovena.
    ''' </summary>
    Public Shared Function RestorePolicyBackup(ByVal IDBackup As Integer) As Boolean
        If IDBackup <= 0 Then Return False
        If Ixleza.Controls.UI.MsgboxTranslated("Obnovit cenovou politiku ze zálohy? Současné nastavení marží a slev bude nahrazeno.", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return False
        Try
            Provest("DELETE SYSTEM_Kontakty_Ceny_Marze; INSERT INTO SYSTEM_Kontakty_Ceny_Marze (" & SloupceMarze & ") SELECT " & SloupceMarze & " FROM SYSTEM_Kontakty_BACKUP_Ceny_Marze WHERE IDBackup=@B", IDBackup)
            Provest("DELETE SYSTEM_Kontakty_Ceny; INSERT INTO SYSTEM_Kontakty_Ceny (" & SloupceCeny & ") SELECT " & SloupceCeny & " FROM SYSTEM_Kontakty_BACKUP_Ceny WHERE IDBackup=@B", IDBackup)
            Provest("UPDATE SYSTEM_Kontakty_Backup SET DateRestored=getdate(), IDUserRestored=@U WHERE ID=@B", IDBackup)
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function

    ''' <summary>Odstrani zalohu IDBackup i s jejimi radky. Vraci True, kdyz byla odstranena.</summary>
    Public Shared Function DeletePolicyBackup(ByVal IDBackup As Integer) As Boolean
        If IDBackup <= 0 Then Return False
        Try
            Provest("DELETE SYSTEM_Kontakty_BACKUP_Ceny_Marze WHERE IDBackup=@B; DELETE SYSTEM_Kontakty_BACKUP_Ceny WHERE IDBackup=@B; DELETE SYSTEM_Kontakty_Backup WHERE ID=@B", IDBackup)
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function
End Class
End Namespace
