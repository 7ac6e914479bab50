''' <summary>
''' Records a new row in DOKLADY_Pohledavky_Baliky and shows it in frmBalikPohledavek, or shows an
''' existing one by ID. Add takes its partner ID from Partner.GetNew.List, fills the row with that
''' partner and the current user, session, provozovna and currency, then opens the form with True.
''' Open passes False to the same form. The class holds no fields, so calls share no state.
''' </summary>
Public Class PCLBalikyPohledavek
    Implements Core.NETCore.PohledavkyBaliky.IxlezaInterface_BalikPohledavek

    ''' <summary>
    ''' Each access builds a fresh instance, which costs nothing since the class has no fields.
    ''' </summary>
    Public Shared ReadOnly Property GetInterface() As PCLBalikyPohledavek
        Get
            Return New PCLBalikyPohledavek
        End Get
    End Property

    Public Function Add() As Integer Implements Core.NETCore.PohledavkyBaliky.IxlezaInterface_BalikPohledavek.Add
        Dim idPartner As Integer = Core.NETCore.Partneri.Partner.GetNew.List("")
        Dim cmd As SqlClient.SqlCommand
        Dim frm As frmBalikPohledavek
        Dim ID As Integer

        ' A partner ID of zero or less skips everything and makes Add return -1.
        If idPartner > 0 Then
            ID = Core.NETCore.Database.NewID("DOKLADY_Pohledavky_Baliky")
            ' The UPDATE changes only a row whose ID already equals the value from NewID. If no
            ' such row exists, nothing is written, yet Add still opens the form and returns that
            ' ID.
            cmd = New SqlClient.SqlCommand("UPDATE DOKLADY_Pohledavky_Baliky SET" _
                    & "    Cislo='', " & vbTab & vbTab _
                    & "ID_Partner=@ID_Partner" _
                    & ",        ID_Zavedl=@ID_Zavedl" & ",        ID_Resitel=@ID_Resitel" & ",        Datum=getdate()" _
                    & ",        ID_Stredisko=@ID_Stredisko" _
                    & ",        ID_Provozovna=@ID_Provozovna" _
                    & ",        ID_Mena=@ID_Mena" _
                    & " " & "WHERE  ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID_Partner", idPartner)
            ' The current user goes into both ID_Zavedl and ID_Resitel.
            cmd.Parameters.AddWithValue("@ID_Zavedl", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@ID_Resitel", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            cmd.Parameters.AddWithValue("@ID_Provozovna", Core.CurrentConnection.mdCurrent.IDProvozovna)
            cmd.Parameters.AddWithValue("@ID_Mena", Core.NETCore.WorldRegions.Currency.Currency.ID)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)

            ' True marks the form as opened for a record just created, unlike Open's False.
            frm = New frmBalikPohledavek(ID, True)
            Core.NETCore.UserInterface.FormManager.Show(frm, Nothing)
            Return ID
        End If
        Return -1
    End Function

    Public Sub Open(ID As Integer) Implements Core.NETCore.PohledavkyBaliky.IxlezaInterface_BalikPohledavek.Open
        Dim frm As frmBalikPohledavek = New frmBalikPohledavek(ID, False)
        Core.NETCore.UserInterface.FormManager.Show(frm, Nothing)
    End Sub
End Class
