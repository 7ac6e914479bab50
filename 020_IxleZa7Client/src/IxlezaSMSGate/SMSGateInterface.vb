' Defines the client contract for a remote SMS gateway service with two request-reply operations.
' SendSMS passes the gateway login and password on every call, while VerifyMessage looks a message
' up only by its GUID string.
Namespace IxlezaSMSGate
	''' <summary>
	''' Client endpoints in the config file must name this contract exactly as
	''' "IxlezaSMSGate.SMSGateInterface".
	''' </summary>
	<System.ServiceModel.ServiceContract(ConfigurationName:="IxlezaSMSGate.SMSGateInterface")> _
	<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "4.0.0.0")> _
	Public Interface SMSGateInterface

		''' <summary>
		''' All recipients travel as one string. DefaultPhonePrefix is sent alongside them
		''' unchanged.
		''' </summary>
		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/SMSGateInterface/SendSMS", ReplyAction:="http://tempuri.org/SMSGateInterface/SendSMSResponse")> _
		Function SendSMS(ByVal Login As String, ByVal Password As String, ByVal RecipientsNumbers As String, ByVal MessageText As String, ByVal DefaultPhonePrefix As String) As Core.IxlezaSMSGate.ResponsesSendSMSResponse

		<System.ServiceModel.OperationContract(Action:="http://tempuri.org/SMSGateInterface/VerifyMessage", ReplyAction:="http://tempuri.org/SMSGateInterface/VerifyMessageResponse")> _
		Function VerifyMessage(ByVal MessageGUID As String) As Core.IxlezaSMSGate.ResponsesVerifySMSResponse

	End Interface


End Namespace
