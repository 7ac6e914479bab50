Namespace IxlezaSMSGate
''' <summary>
''' Odpoved SMS brany na odeslani zpravy (SendSMS).
''' Zpravu plni WCF (klient 020 IxlezaSMSGate.SMSGateInterfaceClient); program jeji cleny necte.
''' </summary>
Public Class ResponsesSendSMSResponse
End Class
End Namespace
