''' <summary>
''' A dialog base form with Cancel, Print and Preview buttons, shown or hidden through properties
''' and closed from the keyboard. Each visibility setter stores its flag and updates the button at
''' once. For Print and Preview it also updates the matching separator. The Load handler reapplies
''' all flags, so values set before the form is shown take effect. Print and Preview clicks only
''' raise OnPrintClick and OnPreviewClick for the owner to handle. Escape cancels, Ctrl+S confirms,
''' and Enter confirms or moves focus depending on OnKeyPressEnter and LastControl.
''' </summary>
Public Class NFormPrint : Inherits IForm


#Region "Properties"

    Private iCancelButtonText As String = "Cancel"
    Private iCancelButtonVisible As Boolean = True
    Private iPrintButtonVisible As Boolean = False
    Private iPreviewButtonVisible As Boolean = False

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Applies the field defaults after the designer builds the controls: Cancel shown, Print and
    ''' Preview hidden; the separators are left to the Load handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        btnCancel.Visible = CancelButtonVisible
        btnPrint.Visible = PrintButtonVisible
        btnPreview.Visible = PreviewButtonVisible
    End Sub
    Public Property CancelButtonText() As String
        Set(ByVal value As String)
            iCancelButtonText = value
            ' The caption always gets " (Esc)" appended, but the getter returns the bare text,
            ' e.g. setting "Close" shows "Close (Esc)" and reads back "Close".
            btnCancel.Text = iCancelButtonText & " (Esc)"
        End Set
        Get
            Return iCancelButtonText
        End Get
    End Property

    Public Property CancelButtonVisible() As Boolean
        Set(ByVal value As Boolean)
            iCancelButtonVisible = value
            btnCancel.Visible = iCancelButtonVisible

        End Set
        Get
            Return iCancelButtonVisible
        End Get
    End Property
    Public Property PrintButtonVisible() As Boolean
        Set(ByVal value As Boolean)
            iPrintButtonVisible = value
            btnPrint.Visible = iPrintButtonVisible
            btnPrintSeparator.Visible = iPrintButtonVisible
        End Set
        Get
            Return iPrintButtonVisible
        End Get
    End Property

    ''' <summary>
    ''' Not cached in a field; it reads and writes the button directly, so enabling is independent
    ''' of the visibility flag.
    ''' </summary>
    Public Property PrintButtonEnabled() As Boolean
        Set(ByVal value As Boolean)
            btnPrint.Enabled = value

        End Set
        Get
            Return btnPrint.Enabled
        End Get
    End Property


    Public Property PreviewButtonVisible() As Boolean
        Set(ByVal value As Boolean)
            iPreviewButtonVisible = value
            btnPreview.Visible = iPreviewButtonVisible
            btnPreviewSeparator.Visible = iPreviewButtonVisible
        End Set
        Get
            Return iPreviewButtonVisible
        End Get
    End Property

    Public Property PreviewButtonEnabled() As Boolean
        Set(ByVal value As Boolean)
            btnPreview.Enabled = value
        End Set
        Get
            Return btnPreview.Enabled
        End Get
    End Property


#End Region


    Public Event OnPrintClick()
    Public Event OnPreviewClick()

    Public Enum KeyPressActions_Enter
        ''' <summary>
        ''' With _none no Case in the KeyDown handler matches, so Enter does nothing.
        ''' </summary>
        _none
        _NextTabControl
        _ConfirmDialog

    End Enum


    Private Sub NForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim keycode As Keys = e.KeyCode
        Select Case keycode
            Case Windows.Forms.Keys.Enter
                Select Case iOnKeyPressEnter
                    Case KeyPressActions_Enter._ConfirmDialog
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()

                    ' Enter sends a Tab keystroke to advance focus unless LastControl is set and
                    ' currently focused, in which case the dialog closes with OK; when LastControl
                    ' is Nothing, Enter never confirms.
                    Case KeyPressActions_Enter._NextTabControl
                        If iLastControl IsNot Nothing Then
                            If iLastControl.Focused = True Then
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            Else
                                SendKeys.Send("{TAB}")
                            End If
                        Else
                            SendKeys.Send("{TAB}")
                        End If


                End Select

            Case Windows.Forms.Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            Case Windows.Forms.Keys.S

                ' Only Ctrl+S without Alt confirms; Ctrl+Alt+S and a plain S fall through with no
                ' effect.
                If e.Control = True And e.Alt = False Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Enter moves between controls by default rather than confirming.
    ''' </summary>
    Dim iOnKeyPressEnter As KeyPressActions_Enter = KeyPressActions_Enter._NextTabControl
    Public Property OnKeyPressEnter() As KeyPressActions_Enter
        Get
            Return iOnKeyPressEnter
        End Get
        Set(ByVal value As KeyPressActions_Enter)
            iOnKeyPressEnter = value
        End Set
    End Property

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        RaiseEvent OnPrintClick()
    End Sub


    ''' <summary>
    ''' Gives callers the same OK-and-close path that Enter and Ctrl+S take.
    ''' </summary>
    Public Sub ConfirmDialog()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Dim iLastControl As Control = Nothing
    Public Property LastControl() As Control
        Get
            Return iLastControl
        End Get
        Set(ByVal value As Control)
            iLastControl = value
        End Set
    End Property


    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        RaiseEvent OnPreviewClick()
    End Sub

    ''' <summary>
    ''' Reapplies every visibility flag, including the separators the constructor leaves untouched,
    ''' so property values set before showing are reflected.
    ''' </summary>
    Private Sub NForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        btnCancel.Visible = CancelButtonVisible
        btnPrint.Visible = PrintButtonVisible
        btnPrintSeparator.Visible = PrintButtonVisible
        btnPreview.Visible = PreviewButtonVisible
        btnPreviewSeparator.Visible = PreviewButtonVisible
    End Sub
End Class
