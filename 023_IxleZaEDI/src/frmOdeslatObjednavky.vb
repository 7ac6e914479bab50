Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTextEditor
Imports Ixleza.Data
Imports Ixleza.Controls
Imports System.ServiceModel
Imports Ixleza.HighLevel.Wrappers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables"

#Region "Basic"

    Private SupportedOrderTypes As InterfaceDefinition.ClassesWS.wsResponseOrderTypes

    ''' <summary>
    ''' Connection to the supplier's ordering service; this form owns it and closes it in Dispose.
    ''' </summary>
    Private ExClass As IxleZa.EDI.Web2WS.Web2WSClient

    Private EDILogin As Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginData
    Private Login As String
    Private Password As String
    Private DeliveryAdressForOrder As String
    Private DistributorCode As String
    Private CustomerNumber As String
    Private BranchID As Integer
    Private LanguageID As Integer
    Private ShippingAddressCode As String


#End Region
#End Region

#Region "BackgroundWorkers"

#End Region
#Region "Inner functionality"
    Private fiks As String
    Private nr_kontrahenta_motonet As String
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer's component list is released only on an explicit Dispose, not when
            ' called from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' These four appearances are disposed whether disposing is True or False, so they must
            ' already be set by the time the form is disposed.
            Me.iAP_Help.Dispose()
            Me.iAP_Ok.Dispose()
            Me.iAP_Play.Dispose()
            Me.iAP_Warning.Dispose()

            ' The supplier client is only closed when it is open, so a form that never connected
            ' (a supplier without the service's address), or whose connection was already closed,
            ' skips this call.
            If ExClass IsNot Nothing AndAlso ExClass.State = System.ServiceModel.CommunicationState.Opened Then
                ExClass.Close()
            End If

        Finally
            ' Kept in Finally so the base form releases its own resources even when disposing an
            ' appearance or closing the supplier client throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
