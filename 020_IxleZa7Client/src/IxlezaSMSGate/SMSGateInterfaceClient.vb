' Gives callers a typed WCF proxy for a text-message gateway. SendSMS passes login, password,
' recipients, text and a default phone prefix straight through the inherited channel.
' VerifyMessage queries one message by its GUID string. The constructors choose the endpoint from
' configuration or from an explicit binding and address, and the class holds no state of its own.
Imports System.ServiceModel

Namespace IxlezaSMSGate
    
    ''' <summary>
    ''' With DebuggerStepThrough, the debugger steps over these forwarding members instead of into
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class SMSGateInterfaceClient
        Inherits System.ServiceModel.ClientBase(Of IxleZa._7.Client.IxlezaSMSGate.SMSGateInterface)
        Implements IxleZa._7.Client.IxlezaSMSGate.SMSGateInterface
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function SendSMS(ByVal Login As String, ByVal Password As String, ByVal RecipientsNumbers As String, ByVal MessageText As String, ByVal DefaultPhonePrefix As String) As Core.IxlezaSMSGate.ResponsesSendSMSResponse Implements IxleZa._7.Client.IxlezaSMSGate.SMSGateInterface.SendSMS
            ' RecipientsNumbers travels as one string; this proxy neither splits it into separate
            ' numbers nor applies DefaultPhonePrefix, and any failure surfaces as an exception
            ' from the channel.
            Return MyBase.Channel.SendSMS(Login, Password, RecipientsNumbers, MessageText, DefaultPhonePrefix)
        End Function
        
        Public Function VerifyMessage(ByVal MessageGUID As String) As Core.IxlezaSMSGate.ResponsesVerifySMSResponse Implements IxleZa._7.Client.IxlezaSMSGate.SMSGateInterface.VerifyMessage
            ' MessageGUID is sent as plain text with no format check on this side.
            Return MyBase.Channel.VerifyMessage(MessageGUID)
        End Function
    End Class
End Namespace
