' Verifies the user against a central database and copies product codes, brands and weights of
' chosen suppliers from the central SKLAD_Produkty into the local one. The central side uses
' Configuration.ConnectionSetting.Connection and the local side uses NETCore.Database.Connection.
' Synchronize reports through AppendProtocol and SetProgress. It can be stopped between rows
' through the CancelPending flag of the given process.
Imports System.Data.SqlClient
''' <summary>
''' Centralni synchronizace: overeni uzivatele na centralnim serveru a prevzeti produktu
''' vybranych dodavatelu z centralni databaze do lokalni podle profilu (Configuration).
''' </summary>
Public Class IxlezaSyncManager

    Public Event AppendProtocol(ByVal Text As String)
    Public Event SetProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)

    Public Property Configuration As IxlezaSyncManagerConfiguration

    Public Sub New(ByVal Configuration As IxlezaSyncManagerConfiguration)
        Me.Configuration = Configuration
    End Sub

    ''' <summary>
    ''' ID zakaznika na centralnim serveru, nebo -3 (chybi jmeno), -4 (chybi heslo), -1 (uzivatel
    ''' neni registrovan), -2 (nema povolenu centralni synchronizaci).
    ''' </summary>
    Public Function VerifyUser() As Integer
        With Configuration.ConnectionSetting
            ' Login and password are checked before any query, and whitespace alone counts as
            ' missing.
            If Trim(.SyncServerLogin & "").Length = 0 Then Return -3
            If Trim(.SyncServerPwd & "").Length = 0 Then Return -4
            Dim cm As New SqlCommand("SELECT ID_Customer, SyncAllowed FROM SYNC_Users WHERE Login=@Login AND Pwd=@Pwd", .Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@Login", .SyncServerLogin)
                cm.Parameters.AddWithValue("@Pwd", .SyncServerPwd)
                rd = cm.ExecuteReader
                If Not rd.Read Then Return -1
                ' A registered user whose SyncAllowed is NULL or anything other than 1 gets -2.
                If Val(rd("SyncAllowed") & "") <> 1 Then Return -2
                Return CInt(rd("ID_Customer"))
            Finally
                NETCore.Database.Close(rd, cm)
            End Try
        End With
    End Function

    ''' <summary>
    ''' Prevezme produkty vybranych a prirazenych dodavatelu (Suppliers: Selected, IDOnLocal > 0,
    ''' pri FilterSuppliersEnabled jen ty z FilterSuppliers) z centralni databaze: chybejici zalozi
    ''' k lokalnimu dodavateli, u existujicich aktualizuje vahu. Pri FilterBrandsEnabled jen znacky
    ''' z FilterBrands, pri RemoveSpaces bez mezer v kodu. Vraci pocet zalozenych a aktualizovanych.
    ''' </summary>
    Public Function Synchronize(ByVal Process As NETCore.ThreadProcessing.LocalProcess) As Integer
        Dim Done As Integer = 0
        If Not Configuration.chkSynchronizovatDodavatele Then
            RaiseEvent AppendProtocol("Synchronizace dodavatelů není zapnuta.")
            Return 0
        End If
        ' A supplier is taken only when it is marked and mapped to a local supplier. With the
        ' supplier filter on, its central ID must also be listed in FilterSuppliers.
        Dim Selected As List(Of IxlezaSyncManagerConfiguration.SupplierConfig) = Configuration.Suppliers.Where(Function(s) s.Selected AndAlso s.IDOnLocal > 0 AndAlso (Not Configuration.FilterSuppliersEnabled OrElse Configuration.FilterSuppliers.Contains(s.IDOnCentral))).ToList
        ' The outer Finally closes this central connection, also on cancel or error.
        Dim central As SqlConnection = Configuration.ConnectionSetting.Connection
        Try
            For i As Integer = 0 To Selected.Count - 1
                Dim sc As IxlezaSyncManagerConfiguration.SupplierConfig = Selected(i)
                Dim rows As New DataTable
                ' All products of the supplier are loaded into memory before any local write.
                Using da As New SqlDataAdapter("SELECT Kod_Zbozi, TecDoc_BrandName, DINFO_Vaha FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID", central)
                    da.SelectCommand.Parameters.AddWithValue("@ID", sc.IDOnCentral)
                    da.Fill(rows)
                End Using
                RaiseEvent AppendProtocol("Dodavatel " & sc.IDOnCentral & ": " & rows.Rows.Count & " produktů na centrálním serveru.")
                Dim Created As Integer = 0, Updated As Integer = 0
                Dim cm As New SqlCommand("", NETCore.Database.Connection)
                Try
                    For r As Integer = 0 To rows.Rows.Count - 1
                        If Process IsNot Nothing AndAlso Process.CancelPending Then
                            RaiseEvent AppendProtocol("Synchronizace zastavena.")
                            ' Done grows only after a supplier finishes, so the returned count
                            ' excludes rows already written for the supplier in progress.
                            Return Done
                        End If
                        Dim Brand As String = Trim(rows.Rows(r)("TecDoc_BrandName") & "")
                        If Configuration.FilterBrandsEnabled AndAlso Not Configuration.FilterBrands.Contains(Brand) Then Continue For
                        Dim Kod As String = Trim(rows.Rows(r)("Kod_Zbozi") & "")
                        ' Only the local match key changes: "AB 12" becomes "AB12" for both the
                        ' update and the insert.
                        If Configuration.RemoveSpaces Then Kod = Kod.Replace(" ", "")
                        ' One local command is reused for every row, so its parameters are cleared
                        ' each time.
                        cm.Parameters.Clear()
                        cm.Parameters.AddWithValue("@Kod", Kod)
                        cm.Parameters.AddWithValue("@Brand", Brand)
                        cm.Parameters.AddWithValue("@IDDodavatel", sc.IDOnLocal)
                        cm.Parameters.AddWithValue("@Vaha", rows.Rows(r)("DINFO_Vaha"))
                        ' Updates first. A product matching code, brand and local supplier gets
                        ' the central weight and counts once as updated, even if several local
                        ' rows match. Otherwise a new row is inserted.
                        cm.CommandText = "UPDATE SKLAD_Produkty SET DINFO_Vaha=@Vaha WHERE Kod_Zbozi=@Kod AND TecDoc_BrandName=@Brand AND ID_Dodavatel=@IDDodavatel"
                        If cm.ExecuteNonQuery() > 0 Then
                            Updated += 1
                        Else
                            cm.CommandText = "INSERT INTO SKLAD_Produkty (Kod_Zbozi, TecDoc_BrandName, DINFO_Vaha, ID_Dodavatel) VALUES (@Kod, @Brand, @Vaha, @IDDodavatel)"
                            cm.ExecuteNonQuery()
                            Created += 1
                        End If
                        ' Rows skipped by the brand filter raise no progress event.
                        RaiseEvent SetProgress(Selected.Count, i + 1, "Dodavatel " & sc.IDOnCentral, rows.Rows.Count, r + 1, Kod)
                    Next
                Finally
                    NETCore.Database.Close(cm)
                End Try
                RaiseEvent AppendProtocol("Dodavatel " & sc.IDOnCentral & ": založeno " & Created & ", aktualizováno " & Updated & ".")
                Done += Created + Updated
            Next
        Finally
            central.Close()
        End Try
        Return Done
    End Function

End Class
