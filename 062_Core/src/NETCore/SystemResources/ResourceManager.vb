' Keeps a shared list of registered forms. RegisterForm adds each form once and removes it when
' the form closes, and both properties hand out copies, so callers can iterate over them while
' forms close.
Namespace NETCore.SystemResources
''' <summary>
''' Formulare, ktere si zaregistrovaly sve prostredky; po zavreni formulare z evidence vypadne.
''' </summary>
Public Class ResourceManager
    Private Shared ReadOnly Registered As New List(Of Form)

    Public Shared Sub RegisterForm(ByVal Frm As Form)
        ' Null and repeated registrations are ignored, so the FormClosed handler is attached only
        ' once per form.
        If Frm Is Nothing OrElse Registered.Contains(Frm) Then Return
        Registered.Add(Frm)
        AddHandler Frm.FormClosed, Sub(s, e) Registered.Remove(Frm)
    End Sub

    Public Shared ReadOnly Property Forms As List(Of Form)
        Get
            Return New List(Of Form)(Registered)
        End Get
    End Property

    Public Shared ReadOnly Property OpenForms As List(Of Form)
        Get
            SyncLock Forms
                Return New List(Of Form)(Forms)
            End SyncLock
        End Get
    End Property
End Class
End Namespace
