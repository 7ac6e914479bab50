' Declares the client-side service contract for a remote licence service, which a channel or proxy
' built on it uses to send SOAP requests and receive replies. The request and reply types come
' from the imported Core.Audacon namespace. Every operation except
' VerifyCustomerLicenceFromAccessCode takes the shop owner's licence string as its first argument,
' so callers must supply it on each call. The interface keeps no state between calls.
Imports Core.Audacon


Namespace Audacon
	''' <summary>
	''' ConfigurationName must equal the contract name given on the client endpoint in the config
	''' file, or the endpoint cannot be resolved for this interface.
	''' </summary>
	<System.ServiceModel.ServiceContract(ConfigurationName:="Audacon.IAudacon")> _
	<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "4.0.0.0")> _
	Public Interface IAudacon

		''' <summary>
		''' The Action and ReplyAction strings set the wire names and must match the service
		''' exactly. Renaming a method does not change them, but renaming a parameter changes the
		''' XML element the service expects.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/GetLicenceInfo", ReplyAction:="http://tempuri.org/IAudacon/GetLicenceInfoResponse")> _
		Function GetLicenceInfo(ByVal ShopOwnerLicence As String) As LicenceInfoResponse

		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/GetLicencesList", ReplyAction:="http://tempuri.org/IAudacon/GetLicencesListResponse")> _
		Function GetLicencesList(ByVal ShopOwnerLicence As String, ByVal ShowOnlyFreeLicence As Boolean) As LicenceListResponse


		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/GetLicenceSetting", ReplyAction:="http://tempuri.org/IAudacon/GetLicenceSettingResponse")> _
		Function GetLicenceSetting(ByVal ShopOwnerLicence As String, ByVal LicenceID As Integer) As GetLicenceSettingResponse

		''' <summary>
		''' The whole Licence object is sent in one call. GetLicenceSetting reads a single licence
		''' by its integer LicenceID.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/UpdateLicenceSetting", ReplyAction:="http://tempuri.org/IAudacon/UpdateLicenceSettingResponse")> _
		Function UpdateLicenceSetting(ByVal ShopOwnerLicence As String, ByVal LicenceData As Licence) As LicenceUpdateResponse

		''' <summary>
		''' One Akce value is applied to every ID in the array in a single request.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/ChangeLicenceStatus", ReplyAction:="http://tempuri.org/IAudacon/ChangeLicenceStatusResponse")> _
		Function ChangeLicenceStatus(ByVal ShopOwnerLicence As String, ByVal LicencesID() As Integer, ByVal Akce As LicenceStatus) As LicenceAktivateDeaktivateResponse

		''' <summary>
		''' The customer is identified here by a shop customer ID under the owner licence. The next
		''' operation instead needs only an access code, and both return the same
		''' LicenceVerifyResponse type.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/VerifyCustomerLicence", ReplyAction:="http://tempuri.org/IAudacon/VerifyCustomerLicenceResponse")> _
		Function VerifyCustomerLicence(ByVal ShopOwnerLicence As String, ByVal ShopCustomerID As Integer, ByVal ShopCustomerIP As String) As LicenceVerifyResponse

		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/VerifyCustomerLicenceFromAccessCode", ReplyAction:="http://tempuri.org/IAudacon/VerifyCustomerLicenceFromAccessCodeResponse")> _
		Function VerifyCustomerLicenceFromAccessCode(ByVal AccessCode As String, ByVal ShopCustomerIP As String) As LicenceVerifyResponse


		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/GetCustomerAccessIPList", ReplyAction:="http://tempuri.org/IAudacon/GetCustomerAccessIPListResponse")> _
		Function GetCustomerAccessIPList(ByVal ShopOwnerLicence As String, ByVal LicenceID As Integer) As IPListResponse

		''' <summary>
		''' Deletion takes an array of IP record IDs, not a LicenceID, so callers need the IDs
		''' first.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/DeleteCustomerAccessIP", ReplyAction:="http://tempuri.org/IAudacon/DeleteCustomerAccessIPResponse")> _
		Function DeleteCustomerAccessIP(ByVal ShopOwnerLicence As String, ByVal IDs() As Integer) As DeleteIPResponse

		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/GetAccessCodeForServiceDataWeb", ReplyAction:="http://tempuri.org/IAudacon/GetAccessCodeForServiceDataWebResponse")> _
		Function GetAccessCodeForServiceDataWeb(ByVal ShopOwnerLicence As String, ByVal ShopCustomerID As Integer, ByVal ShopCustomerIP As String) As AccessCodeForServiceDataWebResponse

		''' <summary>
		''' This overload identifies the customer by login and password rather than by ID. It
		''' returns the same reply type as GetAccessCodeForServiceDataWeb.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/IAudacon/GetAccessCodeForServiceDataWebFromLogin", ReplyAction:="http://tempuri.org/IAudacon/GetAccessCodeForServiceDataWebFromLoginResponse")> _
		Function GetAccessCodeForServiceDataWebFromLogin(ByVal ShopOwnerLicence As String, ByVal UserLogin As String, ByVal UserPassword As String, ByVal ShopCustomerIP As String) As AccessCodeForServiceDataWebResponse

	End Interface


End Namespace
