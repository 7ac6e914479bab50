Namespace NETCore
Partial Public Class Database

    ''' <summary>
    ''' Prikaz a jeho otevreny reader, ktere nacteni na pozadi (BackgroundWorker.DoWork) preda do
    ''' RunWorkerCompleted; tam se radky prectou a oboje zavre (053 ctlOrderRequests).
    ''' </summary>
    Public Class AsyncDataStructure
        Public ReadOnly cm As SqlCommand
        Public ReadOnly rd As SqlDataReader
        Public Sub New(ByVal cm As SqlCommand, ByVal rd As SqlDataReader)
            Me.cm = cm
            Me.rd = rd
        End Sub
    End Class

End Class
End Namespace
