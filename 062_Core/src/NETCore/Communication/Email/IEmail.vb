Imports Core.NETCore.Partneri

Namespace NETCore.Communication.Email
''' <summary>
''' Okno pro psani emailu (031 IxleZa.Email.PCL), ktere program preda pri startu (MapClasses).
''' </summary>
Public Interface IEmail
    ''' <summary>Nova zprava s predvyplnenym prijemcem, predmetem, obsahem a prilohami.</summary>
    Sub ShowNewMessage(ByVal msg As EmailMessage)
    ''' <summary>Nova zprava vice prijemcum (kontakty partneru).</summary>
    Sub ShowNewMessage(ByVal msg As EmailMessage, ByVal ListOfRecipients As SortedList(Of String, PartnerContactInfo))
End Interface
End Namespace
