''' <summary>
''' A print dialog form with print, preview and cancel buttons. Its properties push caption and
''' visibility values onto the designer buttons. The print button and Enter (in print mode) only set
''' DialogResult to OK and close, and the FormClosing handler then raises OnPrintClick. The form
''' stays open unless a handler clears that event's Cancel flag. Escape and Shift+N repeat the
''' cancel and preview buttons, and OnKeyPressEnter picks whether Enter tabs, prints or does
''' nothing.
''' </summary>
Public Class NPrintForm
    Inherits IForm

    Public Sub New()

        ' Toto volání je vyžadováno Návrhářem formulářů Windows.
        InitializeComponent()

        ' Runs after InitializeComponent because the panel exists only once the designer code has
        ' built it; this gives a 4-pixel margin around the panel's client area.
        Me.UltraPanel1.ClientArea.Padding = New Padding(4)
        ' Přidá libovolnou funkci Inicializace uvnitř InitializeComponent().

    End Sub
    Private iPrintButtonText As String = "Tisknout"
    Public Property PrintButtonText() As String
        Get
            Return iPrintButtonText
        End Get
        Set(ByVal value As String)
            iPrintButtonText = value
            ' The shortcut hint is appended to the caption, so "Tisknout" becomes "Tisknout
            ' (Ctrl+S)". The field's default value reaches the button only when this setter runs.
            btnOK.Text = iPrintButtonText & " (Ctrl+S)"
        End Set
    End Property

    Private iPrintButtonVisible As Boolean = True
    Public Property PrintButtonVisible() As Boolean
        Get
            Return iPrintButtonVisible
        End Get
        Set(ByVal value As Boolean)
            iPrintButtonVisible = value
            btnOK.Visible = iPrintButtonVisible
        End Set
    End Property

    Private iPreviewButtonText As String = "Náhled"
    Public Property PreviewButtonText() As String
        Get
            Return iPreviewButtonText
        End Get
        Set(ByVal value As String)
            iPreviewButtonText = value
            btnPreview.Text = iPreviewButtonText & " (Shift+N)"
        End Set
    End Property

    Private iPreviewButtonVisible As Boolean = True
    Public Property PreviewButtonVisible() As Boolean
        Get
            Return iPreviewButtonVisible
        End Get
        Set(ByVal value As Boolean)
            iPreviewButtonVisible = value
            btnPreview.Visible = iPreviewButtonVisible
        End Set
    End Property

    Private iCancelButtonVisible As Boolean = True
    Public Property CancelButtonVisible() As Boolean
        Get
            Return iCancelButtonVisible
        End Get
        Set(ByVal value As Boolean)
            iCancelButtonVisible = value
            btnCancel.Visible = iCancelButtonVisible
        End Set
    End Property
    ''' <summary>
    ''' Printing is not done here; closing with OK routes through NForm_FormClosing, which raises
    ''' OnPrintClick.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Listeners get OnCancelClick before the result is set and the form closes.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        RaiseEvent OnCancelClick()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        RaiseEvent OnPreviewClick()
    End Sub

    ''' <summary>
    ''' Cancel is passed ByRef, and a handler must set it to False to let an OK close go through.
    ''' </summary>
    Public Event OnPrintClick(ByRef Cancel As Boolean)
    Public Event OnPreviewClick()
    Public Event OnCancelClick()
    Private Sub NForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Starts as True, so with no handler attached, or one that leaves it alone, every OK
            ' close is blocked.
            Dim _Cancel As Boolean = True
            RaiseEvent OnPrintClick(_Cancel)
            If _Cancel Then
                e.Cancel = True
                ' The form stays open, and the result is cleared so it no longer reads as OK.
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
    End Sub


    ''' <summary>
    ''' The aliases share values: Tab equals _NextTabControl (1), and PrintGroup equals _PrintClick
    ''' (2).
    ''' </summary>
    Public Enum KeyPressActions_Enter
        _none
        _NextTabControl
        _PrintClick
        ' Jmena z designeru jinych verzi formulare.
        Tab = _NextTabControl
        PrintGroup = _PrintClick
    End Enum


    ''' <summary>
    ''' By default Enter moves focus to the next control rather than printing.
    ''' </summary>
    Private iOnKeyPressEnter As KeyPressActions_Enter = KeyPressActions_Enter._NextTabControl
    Private Sub NForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter

                Select Case iOnKeyPressEnter
                    ' This takes the same path as the print button, so OnPrintClick still decides
                    ' whether the form actually closes.
                    Case KeyPressActions_Enter._PrintClick : Me.DialogResult = System.Windows.Forms.DialogResult.OK : Me.Close()
                    ' SendKeys sends a TAB keystroke, which moves focus along the tab order. With
                    ' _none, Enter matches no case and does nothing.
                    Case KeyPressActions_Enter._NextTabControl : SendKeys.Send("{TAB}")
                End Select


            ' Escape repeats the cancel button exactly: it raises the event, sets Cancel and
            ' closes.
            Case Keys.Escape : RaiseEvent OnCancelClick() : Me.DialogResult = System.Windows.Forms.DialogResult.Cancel : Me.Close()
            ' A plain N is ignored, and only Shift+N triggers preview.
            Case Keys.N : If e.Shift Then RaiseEvent OnPreviewClick()

        End Select
    End Sub
    Public Property OnKeyPressEnter() As KeyPressActions_Enter
        Get
            Return iOnKeyPressEnter
        End Get
        Set(ByVal value As KeyPressActions_Enter)
            iOnKeyPressEnter = value
        End Set
    End Property

End Class
