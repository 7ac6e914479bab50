' Loads the order types the supplier's EDI web service supports, and starts background
' verification or sending of orders. NacistTypyObjednavek builds a Web2WS client from the stored
' login for the supplier and the selected centre, asks the service for its order types, and falls
' back to the single unknown type with SupportOrderType False when the reply is unusable. Both
' button handlers set the shared flags Finished, VerifyOnly and SendCustomInfo before starting
' AsyncTester, so the worker runs with those values.
Imports System.ServiceModel
Imports Infragistics.Win.UltraWinEditors
Imports InterfaceDefinition.Enums
Imports InterfaceDefinition.ClassesWS
Imports IxleZa.EDI.Web2WS
Imports Core.NETCore
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.Dokumenty
Imports Infragistics.Shared
Imports System.Web.Services
Imports Core.NETCore.PluginsService


Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Načtení typů objednávek
    ''' </summary>
    Private Sub NacistTypyObjednavek()

        Try

            ' Login data depends on the selected centre, so with no centre selected this line
            ' throws and the catch block applies the fallback.
            EDILogin = Dodavatel.EDIGetLoginData(iIDSupplier, CInt(CboStredisko.SelectedItem.DataValue))
            ExClass = New IxleZa.EDI.Web2WS.Web2WSClient
            ' The scheme check ignores case, and only https addresses switch the binding to
            ' transport security.
            If EDILogin.URL.ToString.ToLower.StartsWith("https") Then
                Dim tmpHttp As BasicHttpBinding
                tmpHttp = ExClass.Endpoint.Binding
                tmpHttp.Security.Mode = BasicHttpSecurityMode.Transport
                ExClass.Endpoint.Binding = tmpHttp
            End If
            ' The service address is the stored base URL with "/web2ws.svc" appended.
            ExClass.Endpoint.Address = New EndpointAddress(EDILogin.URL & "/web2ws.svc")

            ' Both timeouts are 300 seconds (five minutes) and are set before Open so the opened
            ' channel uses them.
            ExClass.Endpoint.Binding.SendTimeout = System.TimeSpan.FromSeconds(300)
            ExClass.Endpoint.Binding.ReceiveTimeout = System.TimeSpan.FromSeconds(300)
            ExClass.Open()

            SupportedOrderTypes = ExClass.GetOrderTypes(EDILogin.Login, EDILogin.Pass)
            ' This is set to True first and cleared by each fallback branch below.
            SupportOrderType = True
            ExClass.Close()
            ExClass = Nothing

            ' Status 1 counts as success, but an empty list is still replaced with the unknown
            ' type.
            If SupportedOrderTypes.Status.Status = 1 Then
                If SupportedOrderTypes.Value.Count = 0 Then
                    Dim tmp As New List(Of DruhObjednavky)
                    tmp.Add(DruhObjednavky.Neznámá)
                    SupportedOrderTypes.Value = tmp
                    SupportOrderType = False
                    Exit Sub
                End If
            Else
                Dim tmp As New List(Of DruhObjednavky)
                tmp.Add(DruhObjednavky.Neznámá)
                SupportedOrderTypes.Value = tmp
                SupportOrderType = False
            End If

        Catch ex As Exception
            Dim tmp As New List(Of DruhObjednavky)
            tmp.Add(DruhObjednavky.Neznámá)
            ' The fallback response carries status -1, so later code reading Status sees a
            ' failure.
            SupportedOrderTypes = New wsResponseOrderTypes(tmp, New wsResponse(-1, ""))
            SupportOrderType = False
            ' A client that never got its channel (no service address) has nothing to abort.
            If ExClass IsNot Nothing AndAlso ExClass.State <> CommunicationState.Created Then ExClass.Abort()
            ExClass = Nothing
            ' The order-type combo is disabled only on this exception path, not when the service
            ' replies with a non-success status.
            cboTypObjednavky.Enabled = False
        End Try


    End Sub

    ''' <summary>
    ''' Verifikace exportu v EDI
    ''' </summary>
    Private Sub btnVerifyOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerifyOnline.Click
        Try
            Finished = False
            VerifyOnly = True
            SendCustomInfo = chkOdeslaPodrobneInfo.Checked
            txtResult.Text = ""
            ' Controls are disabled before the worker starts, so the flags cannot be changed while
            ' it runs.
            DisableControls(True, False)
            AsyncTester.WorkerReportsProgress = True
            AsyncTester.RunWorkerAsync()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Odeslání objednávky na WS EDI
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        Try
            Finished = False
            VerifyOnly = False
            SendCustomInfo = chkOdeslaPodrobneInfo.Checked
            txtResult.Text = ""
            DisableControls(True, False)
            AsyncTester.WorkerReportsProgress = True
            AsyncTester.RunWorkerAsync()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' AsyncTester runs the verify or send work started by both buttons.
    ''' </summary>
    Private WithEvents AsyncTester As New System.ComponentModel.BackgroundWorker
    Private WithEvents AsyncSender As New System.ComponentModel.BackgroundWorker

End Class
