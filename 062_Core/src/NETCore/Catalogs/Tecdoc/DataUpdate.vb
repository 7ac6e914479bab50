' Rebuilds the local passenger-car table from the TecDoc catalogue service. UpdateCarTable walks
' the service three levels deep: manufacturers, then each manufacturer's models, then each model's
' vehicles. It collects one row per vehicle in an in-memory DataTable shaped like TECDOC_Cars. A
' transaction that empties the table and inserts the collected rows opens only after every service
' call has succeeded, so a service failure leaves the stored data as it was.
Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Prevzeti dat z katalogu TecDoc do mistnich tabulek: TECDOC_Cars (osobni vozidla pro
''' rychle hledani vozidla) se plni znovu ze sluzby katalogu (vyrobci, modely, motorizace).
''' </summary>
Public Class DataUpdate
    Public Shared Sub UpdateCarTable()
        Dim url As String = Setting.SettingForTecDoc.IxlezaCustomURL
        Dim ws As New Core.TecDocProxy.TecdocToCatService(url)
        Dim Cars As New DataTable
        ' The always-false condition loads the table's columns without any rows, so Cars.NewRow
        ' has every column the insert below reads.
        Dim Da As New SqlDataAdapter("SELECT * FROM TECDOC_Cars WHERE 1 = 0", NETCore.Database.Connection)
        Da.Fill(Cars)
        Dim Manus = ws.getVehicleManufacturers2(New Core.TecDocProxy.VehicleManufacturers2Request With {.carType = 1, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country})
        For Each Manu In Manus.data.array
            Dim Models = ws.getVehicleModels2(New Core.TecDocProxy.VehicleModels2Request With {.carType = 1, .manuId = Manu.manuId.Value, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country})
            For Each Model In Models.data.array
                Dim Vehicles = ws.getVehicleSimplifiedSelection4(New Core.TecDocProxy.VehicleSimplifiedSelectionRequest With {.carType = "P", .manuId = Manu.manuId.Value, .modId = Model.modelId.Value, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country})
                For Each V In Vehicles.data.array
                    Dim D = V.carDetails
                    Dim R = Cars.NewRow
                    R("ManuID") = Manu.manuId.Value : R("Manu") = Manu.manuName
                    R("ModelID") = Model.modelId.Value : R("Model") = Model.modelname
                    R("EngID") = D.carId.Value : R("Eng") = D.carName
                    ' Missing years and powers become 0 through GetValueOrDefault. The EngLit
                    ' integer division below truncates, so a capacity of 1598 gives EngLit 159.
                    R("ModelFrom") = D.yearOfConstrFrom.GetValueOrDefault : R("ModelTo") = D.yearOfConstrTo.GetValueOrDefault
                    ' Objem v setinach litru (EngLit / 100 jsou litry).
                    R("EngLit") = D.cylinderCapacity.GetValueOrDefault \ 10
                    R("EngKw") = D.powerKwFrom.GetValueOrDefault : R("EngPS") = D.powerHpFrom.GetValueOrDefault
                    ' Engine codes are joined with a comma and a space; when the service sends no
                    ' code list, the column gets an empty string.
                    R("EngMCode") = If(V.motorCodes Is Nothing OrElse V.motorCodes.array Is Nothing, "", String.Join(", ", V.motorCodes.array.Select(Function(m) m.motorCode)))
                    R("EngFuel") = "" : R("EngFuelX") = ""
                    Cars.Rows.Add(R)
                Next
            Next
        Next
        Dim Cn = NETCore.Database.Connection
        ' The delete and the inserts share one transaction, so a failing insert also undoes the
        ' delete and the error is rethrown; the connection is closed either way.
        Dim Tran = Cn.BeginTransaction
        Try
            Dim Del As New SqlCommand("DELETE FROM TECDOC_Cars", Cn, Tran)
            Del.ExecuteNonQuery()
            Dim Ins As New SqlCommand("INSERT INTO TECDOC_Cars (ManuID, ModelID, EngID, EngFuel, EngFuelX, ModelFrom, ModelTo, Manu, Model, EngLit, Eng, EngKw, EngPS, EngMCode) VALUES (@ManuID, @ModelID, @EngID, @EngFuel, @EngFuelX, @ModelFrom, @ModelTo, @Manu, @Model, @EngLit, @Eng, @EngKw, @EngPS, @EngMCode)", Cn, Tran)
            For Each R As DataRow In Cars.Rows
                ' Parameters are rebuilt for each row in the fixed column order, so the command
                ' never carries two parameters with the same name.
                Ins.Parameters.Clear()
                For Each C As String In {"ManuID", "ModelID", "EngID", "EngFuel", "EngFuelX", "ModelFrom", "ModelTo", "Manu", "Model", "EngLit", "Eng", "EngKw", "EngPS", "EngMCode"}
                    Ins.Parameters.AddWithValue("@" & C, R(C))
                Next
                Ins.ExecuteNonQuery()
            Next
            Tran.Commit()
        Catch
            Tran.Rollback()
            Throw
        Finally
            Cn.Close()
        End Try
    End Sub
End Class
End Namespace
