' Routes project change notifications through one shared event object: callers fire task, event or
' partner changes with an ID, and subscribers react. Only task changes are handled here, by
' sending a task info email against MDIForm.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Ixleza.Controls.UI

Module ProjectCoreModule
    ''' <summary>
    ''' Because the field is WithEvents, the Handles clause below attaches automatically, and
    ''' assigning a new instance moves the handler to it.
    ''' </summary>
    Public WithEvents ProjectEvents As New ProjectEventHandlerClass

    Private Sub ProjectEvents_OnTaskChange(ByVal TaskID As Integer) Handles ProjectEvents.OnTaskChange
        ProjectCore.SendTaskInfoEmail(MDIForm, TaskID)
    End Sub
End Module

Public Class ProjectEventHandlerClass : Implements IDisposable
    Public Delegate Sub OnTaskChangeEventHandler(ByVal TaskID As Integer)
    Public Event OnTaskChange As OnTaskChangeEventHandler

    Public Delegate Sub OnEventChangeEventHandler(ByVal EventID As Integer)
    Public Event OnEventChange As OnEventChangeEventHandler

    Public Delegate Sub OnPartnerChangeEventHandler(ByVal PartnerID As Integer)
    Public Event OnPartnerChange As OnPartnerChangeEventHandler

    Public Sub Raise_OnTaskChange(ByVal TaskID As Integer)
        ' RaiseEvent does nothing when no handler is attached, so raising is harmless before any
        ' subscription.
        RaiseEvent OnTaskChange(TaskID)
    End Sub

    Public Sub Raise_OnEventChange(ByVal EventID As Integer)
        RaiseEvent OnEventChange(EventID)
    End Sub

    ''' <summary>
    ''' The parameter named EventID carries the partner ID to OnPartnerChange handlers.
    ''' </summary>
    Public Sub Raise_OnPartnerChange(ByVal EventID As Integer)
        RaiseEvent OnPartnerChange(EventID)
    End Sub

#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Setting the flag even on repeat calls makes later Dispose calls skip the cleanup branch.
        Me.disposedValue = True
    End Sub

    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
