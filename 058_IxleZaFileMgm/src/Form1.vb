Imports Ixleza.Controls
Imports Core
Imports Core.Enums
''' <summary>
''' Hlavní formulář manažeru souborů
''' </summary>
Public Class Form1
    Inherits IForm
    Private WithEvents FileSystem As New Core.IO.Files.File

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Loading must follow InitializeComponent, which creates FileSystemCtl1; if the system state
    ''' is not BEZI, the control is left unloaded.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If CoreProperties.CoreInfo.State = Enums.SystemState.BEZI Then
            FileSystemCtl1.Nacist(-1)
        End If

    End Sub

End Class
