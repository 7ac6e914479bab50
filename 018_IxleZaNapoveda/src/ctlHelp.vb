' Provides a help control that attaches a titled Infragistics tooltip to its help image and stores
' an integer help ID. The nested EditorR is a design-time property editor that opens frmHelEditor
' as a modal dialog and returns the incoming value unchanged, so editing through it never alters
' the property.
Imports Infragistics.Win
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports System.Drawing.Design
Imports Infragistics.Win.UltraWinToolTip

Public Class ctlHelp
    Public Class EditorR
        Inherits System.Drawing.Design.UITypeEditor
        Private service As IWindowsFormsEditorService
        ''' <summary>
        ''' Shows the dialog only when the context, its instance, the provider and the editor
        ''' service all exist; otherwise nothing opens.
        ''' </summary>
        Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
            If Not (context Is Nothing) AndAlso Not (context.Instance Is Nothing) AndAlso Not (provider Is Nothing) Then
                service = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
                If Not (service Is Nothing) Then
                    Using helpEditorForm As New frmHelEditor
                        helpEditorForm.ShowDialog()
                    End Using
                End If

            End If
            ' The dialog's result is ignored, so the value passed in always comes back.
            Return value
        End Function

        ''' <summary>
        ''' Reports Modal only when there is a context and instance, matching EditValue's checks;
        ''' otherwise the base style applies.
        ''' </summary>
        Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            If Not (context Is Nothing) AndAlso Not (context.Instance Is Nothing) Then
                Return System.Drawing.Design.UITypeEditorEditStyle.Modal
            End If
            Return MyBase.GetEditStyle(context)
        End Function
    End Class
    Dim _HelpID As Integer = -1
    Public Property HelpEditor() As EditorR = New EditorR

    Public Sub New()
        InitializeComponent()
        ' Must run after InitializeComponent, which creates imgHelp and UltraToolTipManager1.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim oTip As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo()

        oTip.ToolTipTitle = "Nápověda"
        oTip.ToolTipText = "sdg dsfgh fdgh gfhj g"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.imgHelp, oTip)

    End Sub

    Public Property HelpID() As Integer
        Get
            Return _HelpID
        End Get
        Set(ByVal value As Integer)
            _HelpID = value

        End Set
    End Property
End Class
