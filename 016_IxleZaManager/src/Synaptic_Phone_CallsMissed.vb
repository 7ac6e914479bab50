''' <summary>
''' The contact centre's missed-calls list (tab LineMissedCalls): incoming calls that nobody answered.
''' </summary>
Public Class Synaptic_Phone_CallsMissed
    Inherits Synaptic_Phone_Calls

    Protected Overrides ReadOnly Property Podminka As String
        Get
            Return "NETCOM_PhoneLines_Log.ID_Smer=1 AND ISNULL(NETCOM_PhoneLines_Log.CallTimeSeconds,0)=0"
        End Get
    End Property

End Class
