Partial Public Class frmOveritObjednavky
    Inherits Ixleza.Controls.IForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Ověřování polozek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VerifyItems()
        Dim oEdiSupp As Core.NETCore.EDI.WSExchange = Nothing
        Try
            oEdiSupp = New Core.NETCore.EDI.WSExchange
        Catch ex As Exception
            ' A failure creating the exchange object is reported through the shared handler
            ' instead of reaching the caller.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


End Class
