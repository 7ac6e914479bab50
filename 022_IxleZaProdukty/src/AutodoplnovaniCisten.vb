Imports Core
Imports Core.Shared.DAO

Partial Public Class AutoCisten

    ''' <summary>
    ''' Naplnění toolbaru, pokud je vyvolán z editací výrobků (v editaci tento název apod.)
    ''' </summary>
    Public Shared Sub NaplnitToolbar()
    End Sub

End Class


Partial Class Cisten

    ''' <summary>
    ''' Signature for Cisten action handlers, taking a sender and ActionEventArgs in the shape
    ''' of an event handler.
    ''' </summary>
    Protected Delegate Sub FCisten(sender As Object, e As ActionEventArgs)


    Shared Sub New()
    End Sub

    Public Sub New()
    End Sub


#Region "Eventhandling"

#Region "Delegate Actions"

#End Region

#End Region


End Class
