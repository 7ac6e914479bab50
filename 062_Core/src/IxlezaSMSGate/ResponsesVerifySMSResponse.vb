Namespace IxlezaSMSGate
''' <summary>
''' Odpoved SMS brany na dotaz na stav zpravy (VerifyMessage).
''' Zpravu plni WCF (klient 020 IxlezaSMSGate.SMSGateInterfaceClient); program jeji cleny necte.
''' </summary>
Public Class ResponsesVerifySMSResponse
End Class
End Namespace
