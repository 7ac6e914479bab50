Partial Public Class frmAkce
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Stays -1 until the constructor copies the passed ID.
    ''' </summary>
    Private iID As Integer = -1

    Private WithEvents UltraLabel8 As Ixleza.Controls.ILabel

    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' ID and AddNewMode are stored before Nacist is called, so loading always sees the values
    ''' passed in.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Both fields must be set before Nacist runs, otherwise it would see the defaults (-1 and
        ' False) instead of the caller's values.
        iID = ID
        ' The parameter has the same name as the field, so Me is required here; without it the
        ' parameter would be assigned to itself and the field would stay False.
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub 'New

    'Overrides dispose so that user code is properly called upon Dispose.
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' must not be touched, so components are released only on an explicit Dispose.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed in both cases, so its own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub 'Dispose

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer

    Public WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents DT_Do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
#End Region

    Private Loaded As Boolean = False
End Class
