Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Imports Core

Public Class frmCommCenter

 ''' <summary>
 ''' The message list is initialised only at runtime, never in the designer.
 ''' </summary>
 Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not DesignMode AndAlso CoreProperties.CoreInfo.State = Enums.SystemState.Runtime Then CtlMessagesList1.Ixleza_InitComponent()

    End Sub


Private Sub CtlMessagesList1_Load(sender As Object, e As System.EventArgs) Handles CtlMessagesList1.Load

End Sub


    Private Sub CtlMessagesList1_OnSelect(ID As Integer) Handles CtlMessagesList1.OnSelect
        ' Each list selection reloads the preview pane with that message ID.
        CtlMessagePreview1.Nacist(ID)
    End Sub
End Class
