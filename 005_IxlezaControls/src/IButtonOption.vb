''' <summary>
''' A three-way option control that keeps exactly one of NButton1–NButton3 checked. Clicking a
''' button sets CheckedIndex, which clears all three buttons and checks the one that matches. The
''' click handler then raises CheckChanged with the new index. Setting CheckedIndex from code
''' updates the buttons but raises no event. On resize, the buttons are laid side by side across the
''' full width.
''' </summary>
Public Class IButtonOption

    Public Event CheckChanged(ByVal Index As Integer)

#Region "Class Properties"
    ''' <summary>
    ''' Starts at 1, but the buttons only sync with it when the property is set.
    ''' </summary>
    Private iCheckedIndex As Integer = 1
    Public Property CheckedIndex() As Integer
        Get
            Return Me.iCheckedIndex
        End Get
        Set(value As Integer)
            Me.iCheckedIndex = value
            ' A value outside 1–3 leaves all three buttons unchecked.
            ResetCheckState()
        End Set
    End Property

    'Reset the check state of all the buttons
    Private Sub ResetCheckState()
        NButton1.Checked = False
        NButton2.Checked = False
        NButton3.Checked = False
        Select Case iCheckedIndex
            Case 1
                NButton1.Checked = True
            Case 2
                NButton2.Checked = True
            Case 3
                NButton3.Checked = True
        End Select
    End Sub

    'Properties to set and get the button row text
    Public Property Opt1Text() As String
        Get
            Return Me.NButton1.Text
        End Get
        Set(value As String)
            Me.NButton1.Text = value
        End Set
    End Property

    Public Property Opt2Text() As String
        Get
            Return Me.NButton2.Text
        End Get
        Set(value As String)
            Me.NButton2.Text = value
        End Set
    End Property

    Public Property Opt3Text() As String
        Get
            Return Me.NButton3.Text
        End Get
        Set(value As String)
            Me.NButton3.Text = value
        End Set
    End Property


#End Region

    'Event handlers for button click
    Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton1.Click
        Me.CheckedIndex = 1
        ' Handles pending messages so the new check states can repaint before CheckChanged
        ' handlers run.
        System.Windows.Forms.Application.DoEvents()
        RaiseEvent CheckChanged(Me.iCheckedIndex)
    End Sub
    Private Sub NButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton2.Click
        Me.CheckedIndex = 2
        System.Windows.Forms.Application.DoEvents()
        RaiseEvent CheckChanged(Me.iCheckedIndex)
    End Sub
    Private Sub NButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton3.Click
        Me.CheckedIndex = 3
        System.Windows.Forms.Application.DoEvents()
        RaiseEvent CheckChanged(Me.iCheckedIndex)
    End Sub

    Private Sub IButtonOption_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    End Sub

    'Adjust the width of the buttons to the current control width when the user resets the control width
    Private Sub IButtonOption_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        ' Division gives a Double that is rounded into Width: 300 gives 100, and 301 gives 100.
        Me.NButton1.Width = Me.Width / 3
        Me.NButton1.Top = 0
        Me.NButton1.Left = 0
        Me.NButton1.Height = Me.Height

        Me.NButton2.Width = Me.NButton1.Width
        Me.NButton2.Top = 0
        ' Buttons overlap by 2 pixels so their borders merge. At width 300, NButton2 starts at 98.
        Me.NButton2.Left = NButton1.Width - 2
        Me.NButton2.Height = Me.Height

        Me.NButton3.Width = Me.NButton1.Width
        Me.NButton3.Top = 0
        ' At width 300, NButton3 starts at 196 and ends at 296.
        Me.NButton3.Left = NButton1.Width + NButton2.Width - 4
        Me.NButton3.Height = Me.Height

    End Sub
End Class
