' Gives callers a typed WCF proxy for a remote licence service. Each method passes its arguments
' unchanged to the inherited channel and returns the service's response object as it is. The
' constructors only decide how that channel is configured: from the application's endpoint
' configuration, from a named endpoint with an optional address override, or from a binding and
' address built in code. The class keeps no state beyond what ClientBase holds, so one instance
' can make any sequence of calls. Once its channel has faulted, though, the instance has to be
' aborted and replaced.
Imports System.ServiceModel

Namespace Audacon
    
    ''' <summary>
    ''' Because of DebuggerStepThrough, the debugger steps over these members, so to trace a call,
    ''' put the breakpoint in the calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class AudaconClient
        Inherits System.ServiceModel.ClientBase(Of IxleZa._7.Client.Audacon.IAudacon)
        Implements IxleZa._7.Client.Audacon.IAudacon
        
        ''' <summary>
        ''' Reads the single client endpoint declared for this contract in the configuration file;
        ''' with no such endpoint or more than one, ClientBase throws InvalidOperationException.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element whose name attribute matches; a name missing from the
        ''' configuration makes ClientBase throw.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviours of the named endpoint but sends to remoteAddress
        ''' instead of the configured address, so one configuration entry can serve several hosts.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the EndpointAddress object can also carry identity and
        ''' address headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code, so no configuration entry is needed and the
        ''' caller's binding decides timeouts and message size limits.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function GetLicenceInfo(ByVal ShopOwnerLicence As String) As Core.Audacon.LicenceInfoResponse Implements IxleZa._7.Client.Audacon.IAudacon.GetLicenceInfo
            ' Every operation here follows this pattern: MyBase.Channel creates the channel on
            ' first use, the call blocks until the reply arrives, and service faults or transport
            ' errors reach the caller as exceptions instead of as a response object.
            Return MyBase.Channel.GetLicenceInfo(ShopOwnerLicence)
        End Function
        
        Public Function GetLicencesList(ByVal ShopOwnerLicence As String, ByVal ShowOnlyFreeLicence As Boolean) As Core.Audacon.LicenceListResponse Implements IxleZa._7.Client.Audacon.IAudacon.GetLicencesList
            Return MyBase.Channel.GetLicencesList(ShopOwnerLicence, ShowOnlyFreeLicence)
        End Function
        
        Public Function GetLicenceSetting(ByVal ShopOwnerLicence As String, ByVal LicenceID As Integer) As Core.Audacon.GetLicenceSettingResponse Implements IxleZa._7.Client.Audacon.IAudacon.GetLicenceSetting
            Return MyBase.Channel.GetLicenceSetting(ShopOwnerLicence, LicenceID)
        End Function
        
        Public Function UpdateLicenceSetting(ByVal ShopOwnerLicence As String, ByVal LicenceData As Core.Audacon.Licence) As Core.Audacon.LicenceUpdateResponse Implements IxleZa._7.Client.Audacon.IAudacon.UpdateLicenceSetting
            Return MyBase.Channel.UpdateLicenceSetting(ShopOwnerLicence, LicenceData)
        End Function
        
        Public Function ChangeLicenceStatus(ByVal ShopOwnerLicence As String, ByVal LicencesID() As Integer, ByVal Akce As Core.Audacon.LicenceStatus) As Core.Audacon.LicenceAktivateDeaktivateResponse Implements IxleZa._7.Client.Audacon.IAudacon.ChangeLicenceStatus
            ' All IDs in LicencesID travel in one request with the single Akce value, so changing
            ' the status of several licences takes one round trip.
            Return MyBase.Channel.ChangeLicenceStatus(ShopOwnerLicence, LicencesID, Akce)
        End Function
        
        Public Function VerifyCustomerLicence(ByVal ShopOwnerLicence As String, ByVal ShopCustomerID As Integer, ByVal ShopCustomerIP As String) As Core.Audacon.LicenceVerifyResponse Implements IxleZa._7.Client.Audacon.IAudacon.VerifyCustomerLicence
            ' Returns the same LicenceVerifyResponse type as VerifyCustomerLicenceFromAccessCode
            ' below; this route identifies the customer by owner licence plus ShopCustomerID
            ' instead of by an access code.
            Return MyBase.Channel.VerifyCustomerLicence(ShopOwnerLicence, ShopCustomerID, ShopCustomerIP)
        End Function
        
        Public Function VerifyCustomerLicenceFromAccessCode(ByVal AccessCode As String, ByVal ShopCustomerIP As String) As Core.Audacon.LicenceVerifyResponse Implements IxleZa._7.Client.Audacon.IAudacon.VerifyCustomerLicenceFromAccessCode
            Return MyBase.Channel.VerifyCustomerLicenceFromAccessCode(AccessCode, ShopCustomerIP)
        End Function
        
        Public Function GetCustomerAccessIPList(ByVal ShopOwnerLicence As String, ByVal LicenceID As Integer) As Core.Audacon.IPListResponse Implements IxleZa._7.Client.Audacon.IAudacon.GetCustomerAccessIPList
            Return MyBase.Channel.GetCustomerAccessIPList(ShopOwnerLicence, LicenceID)
        End Function
        
        Public Function DeleteCustomerAccessIP(ByVal ShopOwnerLicence As String, ByVal IDs() As Integer) As Core.Audacon.DeleteIPResponse Implements IxleZa._7.Client.Audacon.IAudacon.DeleteCustomerAccessIP
            Return MyBase.Channel.DeleteCustomerAccessIP(ShopOwnerLicence, IDs)
        End Function
        
        Public Function GetAccessCodeForServiceDataWeb(ByVal ShopOwnerLicence As String, ByVal ShopCustomerID As Integer, ByVal ShopCustomerIP As String) As Core.Audacon.AccessCodeForServiceDataWebResponse Implements IxleZa._7.Client.Audacon.IAudacon.GetAccessCodeForServiceDataWeb
            Return MyBase.Channel.GetAccessCodeForServiceDataWeb(ShopOwnerLicence, ShopCustomerID, ShopCustomerIP)
        End Function
        
        Public Function GetAccessCodeForServiceDataWebFromLogin(ByVal ShopOwnerLicence As String, ByVal UserLogin As String, ByVal UserPassword As String, ByVal ShopCustomerIP As String) As Core.Audacon.AccessCodeForServiceDataWebResponse Implements IxleZa._7.Client.Audacon.IAudacon.GetAccessCodeForServiceDataWebFromLogin
            ' UserLogin and UserPassword are sent as given, so how they are protected in transit
            ' depends on the binding's security settings.
            Return MyBase.Channel.GetAccessCodeForServiceDataWebFromLogin(ShopOwnerLicence, UserLogin, UserPassword, ShopCustomerIP)
        End Function
    End Class
End Namespace
