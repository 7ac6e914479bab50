Imports System.Data.SqlClient

Namespace NETCore.Catalogs.Tecdoc
Partial Public Class UI

    ''' <summary>Znacka katalogu (TECDOC_Brands: TecDoc_ID, Name); nevybrana ID -1.</summary>
    Public Class TecDocBrand
        Public Property ID As Integer = -1
        Public Property Name As String = ""
    End Class

    ''' <summary>Vyber znacky v seznamu znacek, nastaveny na znacce IDBrand.</summary>
    Public Shared Function GetBrand(ByVal IDBrand As Integer) As TecDocBrand
        Return VybratZnacku("", Global.Core.Enums.MetodaHledani.Obsahuje, IDBrand)
    End Function

    ''' <summary>Vyber znacky v seznamu znacek, jejichz jmeno odpovida Text.</summary>
    Public Shared Function GetBrand(ByVal Text As String, ByVal Metoda As Global.Core.Enums.MetodaHledani) As TecDocBrand
        Return VybratZnacku(Text, Metoda, -1)
    End Function

    Private Shared Function VybratZnacku(ByVal Text As String, ByVal Metoda As Global.Core.Enums.MetodaHledani, ByVal IDBrand As Integer) As TecDocBrand
        Dim Vzor As String = If(Metoda = Global.Core.Enums.MetodaHledani.Presne, Text, If(Metoda = Global.Core.Enums.MetodaHledani.Zacina, Text & "%", "%" & Text & "%"))
        Dim dt As DataTable = NETCore.Database.Tabulka("SELECT TecDoc_ID AS ID, Name FROM TECDOC_Brands WHERE Name LIKE @Vzor ORDER BY Name", "@Vzor", Vzor)
        Dim f As New Form With {.Text = "TecDoc", .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Drawing.Size(360, 360)}
        Dim Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .DataSource = dt}
        Dim ok As New Button With {.Name = "BtnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        f.Controls.Add(Grd) : f.Controls.Add(ok) : f.AcceptButton = ok
        For Each r In Grd.Rows
            If CInt(Val(r.Cells("ID").Value & "")) = IDBrand Then Grd.ActiveRow = r
        Next
        Dim B As New TecDocBrand
        Try
            If f.ShowDialog = DialogResult.OK AndAlso Grd.ActiveRow IsNot Nothing Then
                B.ID = CInt(Val(Grd.ActiveRow.Cells("ID").Value & "")) : B.Name = Grd.ActiveRow.Cells("Name").Value & ""
            End If
        Finally
            f.Dispose()
        End Try
        Return B
    End Function

End Class

''' <summary>Vyrobci vozidel katalogu do vyberu (hodnota ID vyrobce, text nazev).</summary>
Public Class VehicleManufacturers
    Public Shared Sub LoadVehicleManufacturers(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal CarType As Integer, ByVal IDVybrany As Integer, ByVal PrazdnaPolozka As Boolean)
        Dim ws As New Core.TecDocProxy.TecdocToCatService(Setting.SettingForTecDoc.IxlezaCustomURL)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, " ")
        For Each m In ws.getVehicleManufacturers2(New Core.TecDocProxy.VehicleManufacturers2Request With {.carType = CarType, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country}).data.array
            Dim it = Cbo.Items.Add(CInt(m.manuId.GetValueOrDefault), m.manuName)
            If m.manuId.GetValueOrDefault = IDVybrany Then Cbo.SelectedItem = it
        Next
    End Sub
End Class
End Namespace
