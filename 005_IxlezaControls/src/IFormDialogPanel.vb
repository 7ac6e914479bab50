' Dialog footer bar that also acts as an Infragistics docking area, holding right-docked OK and
' Cancel buttons with a 5-pixel spacer between them. Four properties store each button's
' visibility and caption, and each setter calls SetButtons to copy the stored values onto the
' buttons. A click on either button sets the DialogResult of the hosting IForm and closes it.
' Layout and Resize handlers keep the background, padding and height fixed.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinDock

Public Class IFormDialogPanel
    Inherits Panel
    Implements IDockingArea
    Private Sub IFormDialogPanel_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        For Each ctl As Control In Me.Controls
            ctl.Dispose()
            Me.Controls.Remove(ctl)
        Next
    End Sub
    ''' <summary>
    ''' Runs on every layout pass, so any BackColor or Padding that callers set is reset to
    ''' Gainsboro and 5 pixels.
    ''' </summary>
    Private Sub IFormDialogPanel_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        Me.BackColor = Color.Gainsboro
        Me.Padding = New Padding(5)
    End Sub


    ''' <summary>
    ''' Hidden from the property grid and the debugger; reads and writes go straight to the base
    ''' Panel.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
    <Browsable(False)> _
    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            MyBase.BackColor = value
        End Set
    End Property
    ''' <summary>
    ''' Fixed priority reported to the docking manager through IDockingArea.
    ''' </summary>
    Public Overloads ReadOnly Property PriorityLevel() As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property


    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach the Click handlers; both buttons exist
    ''' before the constructor body runs.
    ''' </summary>
    Private WithEvents OKButton As New IFormButton
    Private WithEvents CancelButton As New IFormButton
    ''' <summary>
    ''' Backing fields read by SetButtons; the default captions match the ones the constructor
    ''' assigns.
    ''' </summary>
    Private iAcceptButton As Boolean = True
    Private iAcceptButtonText As String = "OK"
    Private iCanceButton As Boolean = True
    Private iCanceButtonText As String = "Cancel"
    Public Property AcceptButton() As Boolean
        Get
            Return iAcceptButton
        End Get
        Set(value As Boolean)
            iAcceptButton = value
            SetButtons()
        End Set
    End Property
    Public Property AcceptButtonText() As String
        Get
            Return iAcceptButtonText
        End Get
        Set(value As String)
            iAcceptButtonText = value
            SetButtons()
        End Set
    End Property
    Public Property CanceButton() As Boolean
        Get
            Return iCanceButton
        End Get
        Set(value As Boolean)
            iCanceButton = value
            SetButtons()
        End Set
    End Property
    Public Property CanceButtonText() As String
        Get
            Return iCanceButtonText
        End Get
        Set(value As String)
            iCanceButtonText = value
            SetButtons()
        End Set
    End Property

    ''' <summary>
    ''' Pushes all four stored values onto the buttons; called by every setter and once at the end
    ''' of the constructor.
    ''' </summary>
    Private Sub SetButtons()
        CancelButton.Visible = iCanceButton
        CancelButton.Text = iCanceButtonText
        OKButton.Visible = iAcceptButton
        OKButton.Text = iAcceptButtonText
    End Sub

    Public Sub New()

        With OKButton
            .Dock = DockStyle.Right
            ' Only the 90-pixel width holds under right docking; the height follows the panel's
            ' client area.
            .Size = New Size(90, 28)
            .Text = "OK"
        End With
        Me.Controls.Add(OKButton)

        ' Keeps a 5-pixel gap between the buttons, colored like the panel at construction time.
        Dim Space As New Panel
        With Space
            .Width = 5
            .Dock = DockStyle.Right
            .BackColor = Me.BackColor
        End With
        Me.Controls.Add(Space)

        With CancelButton
            .Dock = DockStyle.Right
            .Size = New Size(90, 28)
            .Text = "Cancel"
        End With
        ' Right-docked controls fill from the edge in reverse of add order, so Cancel sits
        ' rightmost, then the spacer, then OK.
        Me.Controls.Add(CancelButton)
        SetButtons()

    End Sub

    Private Sub IFormDialogPanel_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Any resize snaps the height back to 38; minus 5 pixels of padding top and bottom, the
        ' buttons get 38 - 10 = 28 pixels, matching their 28-pixel size.
        Me.Height = 38
    End Sub

    Public Event OnCommit()

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' The click does nothing unless the top-level window is an IForm.
        If Me.TopLevelControl IsNot Nothing AndAlso TypeOf Me.TopLevelControl Is IForm Then
            ' DialogResult is set before Close so a ShowDialog caller receives Cancel.
            DirectCast(Me.TopLevelControl, IForm).DialogResult = DialogResult.Cancel
            DirectCast(Me.TopLevelControl, IForm).Close()

        End If

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        If Me.TopLevelControl IsNot Nothing AndAlso TypeOf Me.TopLevelControl Is IForm Then
            ' Same pattern as Cancel, returning OK to the caller.
            DirectCast(Me.TopLevelControl, IForm).DialogResult = DialogResult.OK
            DirectCast(Me.TopLevelControl, IForm).Close()

        End If
    End Sub


End Class
