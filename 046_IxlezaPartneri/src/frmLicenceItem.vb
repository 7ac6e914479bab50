' Loads, edits and saves one licence row of GLOBAL_Tasks_Licences, picked by ID, together with its
' price. The constructor stores the partner, licence and currency IDs and the open mode, then
' calls Nacist to fill the controls. The save handler writes the price control first and then
' updates the row from the form's controls. If a newly inserted item is cancelled, the delete
' handler removes its row.
Imports Ixleza.Controls

Public Class frmLicenceItem
    ''' <summary>
    ''' These stay -1 until the constructor sets them. They feed the price loading and the UPDATE
    ''' statement.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    Dim iIDLicence As Integer = -1
    Dim iIDMena As Integer = -1
    Dim iIDMenaCizi As Integer = -1


    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDLicence As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Mode As Enums.OpenModeList)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        Me.iIDPartner = IDPartner
        Me.iIDLicence = IDLicence
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi
        ' OpenMode must be set before Nacist runs, because loading checks it to reset the start
        ' dates.
        MyBase.OpenMode = Mode

        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim objRes As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' The price control gets the rate of the currency iIDMenaCizi for product prices of
            ' this partner. The True flag is passed only in Vkladani_dokladu mode.
            CtlLicencePrice1.Nacist(ID, False, iIDMena, iIDMenaCizi, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.ProductPrice, iIDMenaCizi, iIDPartner).exRate, IIf(MyBase.OpenMode = Enums.OpenModeList.Vkladani_dokladu, True, False), Core.Setting.SettingForMenaKurz.RateDivide, iIDPartner)
            ' Sluzba
            cmd.CommandText = "SELECT * FROM GLOBAL_Tasks_Licences WHERE ID=" & ID
            objRes = cmd.ExecuteReader
            If objRes.Read() Then
                ' Appending "" turns a DBNull into an empty string, so Val gives 0 instead of
                ' throwing.
                Synaptic_Vydej_Sluzba1.IDSluzba = Val(objRes("ID_Skupina") & "")
                DTFrom.Value = objRes("ValidFrom")
                DTTo.Value = objRes("ValidTo")
                DTInvoiceFrom.Value = objRes("InvoiceFrom")
                DTInvoiceTo.Value = objRes("InvoiceTo")
                ' When inserting, both start dates become the current time, while both end dates
                ' keep the stored values.
                If MyBase.OpenMode = Enums.OpenModeList.Vkladani_dokladu Then
                    DTFrom.Value = Now
                    DTInvoiceFrom.Value = Now
                End If

                txtLicence.Text = Trim(objRes("LicenceGUID") & "")
                ' A row with no GUID gets a new uppercase one, which is written on the next save.
                If txtLicence.Text = "" Then
                    txtLicence.Text = System.Guid.NewGuid().ToString().ToUpper()
                End If
                TxtPoznamka.Text = Trim(objRes("Poznamka") & "")

            End If
            objRes.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and the command are closed whether loading succeeds or fails.
            Core.NETCore.Database.Close(objRes, cmd)
        End Try

    End Sub


    Private Sub frmLicenceItem_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Removes the row when a new item is abandoned, so no empty licence is left behind.
            cmd.CommandText = "DELETE  GLOBAL_Tasks_Licences WHERE ID=" & ID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub frmLicenceItem_OnSaveForm() Handles MyBase.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' The price is saved before the row. Both steps share one Try block, so an exception
            ' in Ulozit skips the UPDATE.
            CtlLicencePrice1.Ulozit(ID, False, 0)
            cmd.CommandText = "UPDATE		GLOBAL_Tasks_Licences SET				ID_Licence=" & iIDLicence & ", 					ID_Partner=" & iIDPartner & ", 					ID_Skupina=" & Synaptic_Vydej_Sluzba1.IDSluzba & _
            ", 					Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 100) & "' , 					LicenceGUID=@LicenceGUID, 					ValidFrom=" & Core.NETCore.Database.cSQLDat(DTFrom.Value) & ",  " & _
              "					ValidTo=" & Core.NETCore.Database.cSQLDat(DTTo.Value) & ",  " & _
                          "					InvoiceFrom=" & Core.NETCore.Database.cSQLDat(DTInvoiceFrom.Value) & ",  " & _
              "					InvoiceTo=" & Core.NETCore.Database.cSQLDat(DTInvoiceTo.Value) & "  " & _
              "WHERE		ID=" & ID
            ' Only the GUID is sent as a parameter. The other values are built into the SQL text
            ' above.
            cmd.Parameters.AddWithValue("@LicenceGUID", txtLicence.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
End Class
