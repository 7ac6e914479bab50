''' <summary>
''' Extends IForm into an edit dialog with a button strip: Accept and Cancel, plus seven optional
''' buttons (Print, Export, Approve, Archiv, Uhrady, Uctovani, Soubory). Button visibility is kept
''' in private fields, while the enabled state lives on the buttons themselves. Every confirming
''' path (the Accept button, Enter, Ctrl+S or ConfirmDialog) sets DialogResult to OK and calls
''' Close. Validation and saving therefore happen once, in the FormClosing handler, through the
''' OnValidateForm and OnSaveForm events. A close without OK on a form opened in new mode raises
''' OnDeleteNewCanceled, and the optional buttons only forward their clicks as events.
''' </summary>
Public Class NForm
    Inherits IForm

    ''' <summary>
    ''' Chooses what KeyDown does with Enter. There are only three distinct values and every other
    ''' member is an alias: SendClick and Accept equal 2 and act exactly like _ConfirmDialog, while
    ''' Disabled and HandleControl equal 0 and make the form ignore Enter.
    ''' </summary>
    Public Enum KeyPressActions_Enter
        _none = 0
        _NextTabControl = 1
        _ConfirmDialog = 2
        ' Jmena z designeru jinych verzi formulare.
        Accept = _ConfirmDialog
        Valid = _ConfirmDialog
        ''' <summary>
        ''' Written as the literal 2 rather than a member reference, but it is the same value as
        ''' _ConfirmDialog. If _ConfirmDialog were renumbered, this alias would not follow it.
        ''' </summary>
        Close = 2
        Disabled = _none
        ' Hledani v OE ceniku (016, GetOEItem): Enter obslouzi ovladaci prvek sam.
        HandleControl = _none
        ' Rezervace dodavatele (008): Enter prejde na dalsi prvek.
        MoveNext = _NextTabControl
        ' Jmeno z designeru 022 (frmPropertyEditor): Enter potvrdi dialog.
        SendClick = _ConfirmDialog
        ' Seznam produktu kontaktniho centra (016): Enter prejde na dalsi prvek.
        SelectNextControl = _NextTabControl
    End Enum

#Region "Local Variables"

    ''' <summary>
    ''' Stored without the shortcut suffix. Only the AcceptButtonText setter writes text to the
    ''' button, so this default alone does not change it.
    ''' </summary>
    Private iAcceptButtonText As String = "OK"
    Private iAcceptButtonVisible As Boolean = True

    Private iCancelButtonText As String = "Cancel"
    Private iCancelButtonVisible As Boolean = True

    ''' <summary>
    ''' With these defaults, Accept and Cancel start shown and every optional button starts hidden
    ''' until its property turns it on.
    ''' </summary>
    Private iPrintButtonVisible As Boolean = False
    Private iExportButtonVisible As Boolean = False
    Private iApproveButtonVisible As Boolean = False
    Private iArchivButtonVisible As Boolean = False
    Private iUhradyButtonVisible As Boolean = False
    Private iUctovaniButtonVisible As Boolean = False
    Private iSouboryButtonVisible As Boolean = False

#End Region

    ''' <summary>
    ''' Copies the visibility fields into the buttons as soon as the controls exist. Separators are
    ''' left to the setters and to Load.
    ''' </summary>
    Public Sub New()

        ' Volání nutné pro Návrháře.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        btnAccept.Visible = AcceptButtonVisible
        btnCancel.Visible = CancelButtonVisible
        btnPrint.Visible = PrintButtonVisible
        btnExport.Visible = ExportButtonVisible
        btnApprove.Visible = ApproveButtonVisible
        btnArchiv.Visible = ArchivButtonVisible
        btnUhrady.Visible = UhradyButtonVisible
        btnUctovani.Visible = UctovaniButtonVisible
        btnSoubory.Visible = SouboryButtonVisible

        ' Moves the button panel to the back of the z-order, so other controls are drawn over it.
        ' In docked layouts WinForms docks back-most controls first, so the panel would also claim
        ' its edge first.
        Me.NFORMButtonPanel.SendToBack()

    End Sub

    Public Property AcceptButtonText() As String
        Get
            Return iAcceptButtonText
        End Get
        Set(ByVal Value As String)
            iAcceptButtonText = Value
            ' The suffix advertises the Ctrl+S shortcut handled in KeyDown. The getter returns the
            ' bare text, so reading and writing it back does not double the suffix. For example,
            ' setting "Save" shows "Save (Ctrl+S)".
            btnAccept.Text = iAcceptButtonText & " (Ctrl+S)"
        End Set
    End Property

    Public Property AcceptButtonVisible() As Boolean
        Get
            Return iAcceptButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iAcceptButtonVisible = Value
            btnAccept.Visible = iAcceptButtonVisible
            ' Hiding Accept also hides its separator. Because KeyDown checks this field, it
            ' disables Ctrl+S too, but Enter and ConfirmDialog still confirm.
            btnOKSeparator.Visible = iAcceptButtonVisible

        End Set
    End Property

    Public Property AcceptButtonEnabled() As Boolean
        Get
            ' Has no backing field and reads the button directly. A disabled Accept button also
            ' blocks Ctrl+S.
            Return btnAccept.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnAccept.Enabled = Value
        End Set
    End Property

    Public Property CancelButtonText() As String
        Get
            Return iCancelButtonText
        End Get
        Set(ByVal Value As String)
            iCancelButtonText = Value
            ' The suffix matches the Escape key in KeyDown. Escape cancels even while this button
            ' is hidden.
            btnCancel.Text = iCancelButtonText & " (Esc)"
        End Set
    End Property

    Public Property CancelButtonVisible() As Boolean
        Get
            Return iCancelButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iCancelButtonVisible = Value
            ' Cancel has no separator to toggle; Soubory is the only other button without one.
            btnCancel.Visible = iCancelButtonVisible

        End Set
    End Property

    Public Property PrintButtonVisible() As Boolean
        Get
            Return iPrintButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iPrintButtonVisible = Value
            btnPrint.Visible = iPrintButtonVisible
            ' Each optional button's Visible setter shows or hides the button and its separator
            ' together, keeping the strip free of stray separators.
            btnPrintSeparator.Visible = iPrintButtonVisible

        End Set
    End Property

    Public Property PrintButtonEnabled() As Boolean
        Get
            Return btnPrint.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnPrint.Enabled = Value
        End Set
    End Property

    Public Property ExportButtonVisible() As Boolean
        Get
            Return iExportButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iExportButtonVisible = Value
            btnExport.Visible = iExportButtonVisible
            btnExportSeparator.Visible = iExportButtonVisible

        End Set
    End Property

    Public Property ExportButtonEnabled() As Boolean
        Get
            Return btnExport.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnExport.Enabled = Value
        End Set
    End Property

    Public Property ApproveButtonVisible() As Boolean
        Get
            Return iApproveButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iApproveButtonVisible = Value
            btnApprove.Visible = iApproveButtonVisible
            btnApproveSeparator.Visible = iApproveButtonVisible

        End Set
    End Property

    Public Property ApproveButtonEnabled() As Boolean
        Get
            Return btnApprove.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnApprove.Enabled = Value
        End Set
    End Property

    Public Property ArchivButtonVisible() As Boolean
        Get
            Return iArchivButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iArchivButtonVisible = Value
            btnArchiv.Visible = iArchivButtonVisible
            btnArchivSeparator.Visible = iArchivButtonVisible

        End Set
    End Property

    Public Property ArchivButtonEnabled() As Boolean
        Get
            Return btnArchiv.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnArchiv.Enabled = Value
        End Set
    End Property

    Public Property UhradyButtonVisible() As Boolean
        Get
            Return iUhradyButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iUhradyButtonVisible = Value
            btnUhrady.Visible = iUhradyButtonVisible
            btnUhradySeparator.Visible = iUhradyButtonVisible

        End Set
    End Property

    Public Property UhradyButtonEnabled() As Boolean
        Get
            Return btnUhrady.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnUhrady.Enabled = Value
        End Set
    End Property

    Public Property UctovaniButtonVisible() As Boolean
        Get
            Return iUctovaniButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iUctovaniButtonVisible = Value
            btnUctovani.Visible = iUctovaniButtonVisible
            btnUctovaniSeparator.Visible = iUctovaniButtonVisible

        End Set
    End Property

    Public Property UctovaniButtonEnabled() As Boolean
        Get
            Return btnUctovani.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnUctovani.Enabled = Value
        End Set
    End Property

    Public Property SouboryButtonVisible() As Boolean
        Get
            Return iSouboryButtonVisible
        End Get
        Set(ByVal Value As Boolean)

            iSouboryButtonVisible = Value
            btnSoubory.Visible = iSouboryButtonVisible

        End Set
    End Property

    Public Property SouboryButtonEnabled() As Boolean
        Get
            Return btnSoubory.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnSoubory.Enabled = Value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click

        ' Only sets the result. Saving waits for FormClosing, which may still refuse the close if
        ' validation fails.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' A Cancel result skips validation and saving in FormClosing. For a form in new mode, it
        ' raises OnDeleteNewCanceled instead.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' Mode is ByRef, so a handler can replace the value the raiser passed in.
    ''' </summary>
    Public Event OnLoadForm(ByRef Mode As Enums.OpenModeList)
    Public Event OnSaveForm()
    ''' <summary>
    ''' All handlers write to one shared Boolean that starts True. Any handler can set it False, and
    ''' a later handler can overwrite an earlier one's answer.
    ''' </summary>
    Public Event OnValidateForm(ByRef Valid As Boolean)
    Public Event OnDeleteNewCanceled()

    Public Event OnPrintForm()

    Public Event OnExportForm()

    Public Event OnApproveClick()
    Public Event OnArchivClick()
    Public Event OnUhradyClick()
    Public Event OnUctovaniClick()
    Public Event OnSouboryClick()

    Private Sub NForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Only an OK close goes through validation and saving. Any other result, such as Cancel or
        ' None, takes the Else branch.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            Dim valid As Boolean = True

            RaiseEvent OnValidateForm(valid)

            If valid Then
                RaiseEvent OnSaveForm()
            Else
                ' Cancelling keeps the form open. Resetting DialogResult to None clears the OK, so
                ' a later close is judged on its own result.
                e.Cancel = True
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If

        Else
            ' Raised for any close without OK while the form is in new mode, whether through
            ' Cancel, Escape or the window itself.
            If Me.OpenMode = Enums.OpenModeList._New Then

                RaiseEvent OnDeleteNewCanceled()

            End If
        End If

    End Sub

    ''' <summary>
    ''' The form sees keys meant for its child controls here only when KeyPreview is on. Handled is
    ''' never set, so the focused control still receives the key.
    ''' </summary>
    Private Sub NForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter

                ' Worked example with the default _NextTabControl and LastControl set to the final
                ' text box: Enter in an earlier field sends Tab and focus moves along the tab
                ' order, while Enter in the final box closes with OK. With 0 nothing happens, and
                ' if LastControl is Nothing, Enter only ever tabs.
                Select Case iOnKeyPressEnter
                    Case KeyPressActions_Enter._ConfirmDialog
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    Case KeyPressActions_Enter._NextTabControl
                        If iLastControl IsNot Nothing Then
                            If iLastControl.Focused = True Then
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            Else
                                ' SendKeys posts a simulated Tab to the active window, which moves
                                ' focus to the next control in tab order.
                                System.Windows.Forms.SendKeys.Send("{TAB}")
                            End If
                        Else
                            System.Windows.Forms.SendKeys.Send("{TAB}")
                        End If
                End Select

            Case Keys.Escape

                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()

            Case Keys.S
                ' Ctrl+S confirms only while Accept is visible and enabled. Not e.Alt rejects
                ' Ctrl+Alt+S; Shift is not checked, so Ctrl+Shift+S also confirms.
                If (e.Control And Not e.Alt) AndAlso iAcceptButtonVisible AndAlso btnAccept.Enabled Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' The default is _NextTabControl, so a form that never sets OnKeyPressEnter treats Enter like
    ''' Tab.
    ''' </summary>
    Private iOnKeyPressEnter As KeyPressActions_Enter = KeyPressActions_Enter._NextTabControl

    Public Property OnKeyPressEnter() As KeyPressActions_Enter
        Get
            Return iOnKeyPressEnter
        End Get
        Set(ByVal Value As KeyPressActions_Enter)
            iOnKeyPressEnter = Value
        End Set
    End Property

    ''' <summary>
    ''' The optional buttons do no work themselves; each only raises its event for handlers.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        RaiseEvent OnExportForm()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        RaiseEvent OnPrintForm()

    End Sub

    ''' <summary>
    ''' Takes the same OK path as the Accept button, so a caller's confirmation still goes through
    ''' validation in FormClosing.
    ''' </summary>
    Public Sub ConfirmDialog()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Under _NextTabControl, Enter in this control confirms instead of tabbing.
    ''' </summary>
    Private iLastControl As System.Windows.Forms.Control = Nothing
    Public Property LastControl() As System.Windows.Forms.Control
        Get
            LastControl = iLastControl
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            iLastControl = Value
        End Set
    End Property

    Private Sub btnApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApprove.Click

        RaiseEvent OnApproveClick()

    End Sub

    Private Sub btnArchiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchiv.Click

        RaiseEvent OnArchivClick()

    End Sub

    Private Sub btnUctovani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUctovani.Click

        RaiseEvent OnUctovaniClick()

    End Sub

    Private Sub btnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUhrady.Click

        RaiseEvent OnUhradyClick()

    End Sub

    Private Sub btnSoubory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoubory.Click

        RaiseEvent OnSouboryClick()

    End Sub

    ''' <summary>
    ''' Re-applies every visibility field, this time including separators, so the strip matches the
    ''' properties even though the constructor set no separators.
    ''' </summary>
    Private Sub NForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        btnAccept.Visible = AcceptButtonVisible
        btnOKSeparator.Visible = AcceptButtonVisible
        btnCancel.Visible = CancelButtonVisible

        btnPrint.Visible = PrintButtonVisible
        btnPrintSeparator.Visible = PrintButtonVisible

        btnExport.Visible = ExportButtonVisible
        btnExportSeparator.Visible = ExportButtonVisible

        btnApprove.Visible = iApproveButtonVisible
        btnApproveSeparator.Visible = iApproveButtonVisible
        btnArchiv.Visible = ArchivButtonVisible
        btnArchivSeparator.Visible = ArchivButtonVisible
        btnUhrady.Visible = UhradyButtonVisible
        btnUhradySeparator.Visible = UhradyButtonVisible
        btnUctovani.Visible = UctovaniButtonVisible
        btnUctovaniSeparator.Visible = UctovaniButtonVisible

        btnSoubory.Visible = SouboryButtonVisible

    End Sub
End Class
