Imports Ixleza.HTML
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Core.NETCore.Setup
Imports System.ComponentModel
Imports Core.NETCore.Partneri
Imports Core.NETCore.Communication.Email
Imports Core.NETCore.UserInterface

Public Class PCL
    Implements IEmail

#Region " Get Interface "

    ''' <summary>
    ''' Public Get (property). Vrátí novou instanci rozhraní IEmail
    ''' </summary>
    Public Shared ReadOnly Property GetInterface() As PCL
        Get
            ' Each access creates a new instance, so callers never share state through this
            ' property.
            Return New PCL()
        End Get
    End Property

#End Region

#Region " ShowNewMessage "

    ''' <summary>
    ''' Zavolá formulář pro odeslání nového emailu. Lze předvyplnit předmět, obsah a přílohy
    ''' </summary>
    Public Sub ShowNewMessage(msg As EmailMessage) Implements IEmail.ShowNewMessage
        ' The prefilled subject, body and attachments come from msg.
        Dim frm As New frmSendEmail(msg)
        FormManager.Show(frm, Me)
    End Sub

    ''' <summary>
    ''' Zavolá formulář pro odeslání nového emailu více příjemcům. Lze předvyplnit předmět, obsah a přílohy.
    ''' </summary>
    Public Sub ShowNewMessage(msg As EmailMessage, ListOfRecipients As SortedList(Of String, PartnerContactInfo)) Implements IEmail.ShowNewMessage

        ' Recipients are keyed by string, so each key appears once and the form receives them in
        ' key order.
        Dim frm As New frmSendMultiEmail(msg, ListOfRecipients)
        FormManager.Show(frm, Me)

    End Sub

#End Region

End Class
