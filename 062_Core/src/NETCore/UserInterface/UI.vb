Namespace NETCore.UserInterface
''' <summary>
''' Okna s prubehem dlouhych uloh: jedna uloha (TaskShow/TaskHide) nebo vice uloh s prubehem
''' kazde z nich (MultitaskShow, Multitask, MultitaskHide).
''' </summary>
Public Class UI
    Private Shared iTask As TaskForm
    Private Shared iMultitask As MultitaskForm

    ''' <summary>Zobrazi okno ulohy s nadpisem, textem a poznamkou.</summary>
    Public Shared Sub TaskShow(ByVal Owner As Control, ByVal Caption As String, Optional ByVal Text As String = "", Optional ByVal Note As String = "")
        If iTask Is Nothing OrElse iTask.IsDisposed Then iTask = New TaskForm
        iTask.SetTexts(Caption, Text, Note)
        If Not iTask.Visible Then iTask.Show(If(Owner Is Nothing, Nothing, Owner.FindForm))
        Application.DoEvents()
    End Sub

    ''' <summary>Jako TaskShow; AllowCancel prida tlacitko, ktere ulohu prerusi (TaskChange to vrati v Canceled).</summary>
    Public Shared Sub TaskShow(ByVal Owner As Control, ByVal Caption As String, ByVal Text As String, ByVal Note As String, ByVal AllowCancel As Boolean)
        TaskShow(Owner, Caption, Text, Note)
        iTask.AllowCancel = AllowCancel
    End Sub

    ''' <summary>Zmeni texty okna ulohy; Canceled je True, kdyz uzivatel ulohu prerusil.</summary>
    Public Shared Sub TaskChange(ByVal Caption As String, ByVal Text As String, ByVal Note As String, ByRef Canceled As Boolean)
        If iTask Is Nothing OrElse iTask.IsDisposed Then Return
        iTask.SetTexts(Caption, Text, Note)
        Application.DoEvents()
        Canceled = iTask.Canceled
    End Sub

    Public Shared Sub TaskHide()
        If iTask IsNot Nothing AndAlso Not iTask.IsDisposed Then iTask.Close()
        iTask = Nothing
    End Sub

    ''' <summary>Zobrazi okno s prubehy uloh; Modal = okno zustava nad ostatnimi.</summary>
    Public Shared Sub MultitaskShow(ByVal Owner As Control, ByVal Modal As Boolean)
        If iMultitask Is Nothing OrElse iMultitask.IsDisposed Then iMultitask = New MultitaskForm
        iMultitask.TopMost = Modal
        If Not iMultitask.Visible Then iMultitask.Show(If(Owner Is Nothing, Nothing, Owner.FindForm))
        Application.DoEvents()
    End Sub

    ''' <summary>Zmeni nadpis, text a poznamku okna s prubehy.</summary>
    Public Shared Sub MultitaskChange(ByVal Caption As String, ByVal Text As String, Optional ByVal Note As String = "")
        Multitask.SetTexts(Caption, Text, Note)
    End Sub

    ''' <summary>Okno s prubehy uloh (zalozi se, kdyz neni zobrazeno).</summary>
    Public Shared ReadOnly Property Multitask As MultitaskForm
        Get
            If iMultitask Is Nothing OrElse iMultitask.IsDisposed Then iMultitask = New MultitaskForm
            Return iMultitask
        End Get
    End Property

    ''' <summary>
    ''' Ukaze uvnitr ovladaciho prvku Owner pruh s textem, dokud bezi proces na pozadi
    ''' (InsideProgressHide ho skryje).
    ''' </summary>
    Public Shared Sub InsideProgressShow(ByVal Owner As Control, ByVal Process As ThreadProcessing.LocalProcess, Optional ByVal Text As String = "")
        InsideProgressHide(Owner)
        Dim Pruh As New Label With {.Name = "InsideProgress", .Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleCenter,
                                    .Text = If(Text = "", Process.Description, Text) & " ...", .BackColor = SystemColors.Info}
        Owner.Controls.Add(Pruh)
        Pruh.BringToFront()
    End Sub

    ''' <summary>Skryje pruh InsideProgressShow.</summary>
    Public Shared Sub InsideProgressHide(ByVal Owner As Control)
        For Each c As Control In Owner.Controls.Find("InsideProgress", False)
            Owner.Controls.Remove(c) : c.Dispose()
        Next
    End Sub

    Public Shared Sub MultitaskHide()
        If iMultitask IsNot Nothing AndAlso Not iMultitask.IsDisposed Then iMultitask.Close()
        iMultitask = Nothing
    End Sub

    ''' <summary>Okno jedne ulohy.</summary>
    Public Class TaskForm
        Inherits Form
        Protected ReadOnly LblText As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Protected ReadOnly LblNote As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Private WithEvents BtnCancel As New Button With {.Dock = DockStyle.Bottom, .Text = "Storno", .Visible = False}
        Public Property Canceled As Boolean

        Public Property AllowCancel As Boolean
            Get
                Return BtnCancel.Visible
            End Get
            Set(ByVal value As Boolean)
                BtnCancel.Visible = value
            End Set
        End Property

        Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
            Canceled = True
        End Sub

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            Size = New Size(400, 140)
            Controls.Add(LblNote)
            Controls.Add(LblText)
            Controls.Add(BtnCancel)
        End Sub

        Public Sub SetTexts(ByVal Caption As String, ByVal Text As String, ByVal Note As String)
            Me.Text = Caption
            LblText.Text = Text
            LblNote.Text = Note
        End Sub
    End Class

    ''' <summary>Okno uloh, kazda s vlastnim prubehem (klic ulohy).</summary>
    Public Class MultitaskForm
        Inherits MultitaskProgress
        Private ReadOnly Tasks As New Dictionary(Of String, ProgressBar)
        Private ReadOnly List As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .AutoScroll = True}

        Public Sub New()
            Size = New Size(400, 300)
            Controls.Add(List)
            List.BringToFront()
        End Sub

        ''' <summary>Prida ulohu s klicem Key; text a poznamka se ukazi nad jejim prubehem.</summary>
        Public Sub Add(ByVal Key As String, ByVal Text As String, ByVal Note As String)
            If Tasks.ContainsKey(Key) Then Return
            List.Controls.Add(New Label With {.Text = Text & Note, .AutoSize = True})
            Dim Bar As New ProgressBar With {.Width = 360, .Minimum = 0, .Maximum = 100}
            List.Controls.Add(Bar)
            Tasks.Add(Key, Bar)
            Application.DoEvents()
        End Sub

        ''' <summary>Prubeh ulohy Key v procentech (0 az 100).</summary>
        Public Property TaskProgressValue(ByVal Key As String) As Integer
            Get
                Return If(Tasks.ContainsKey(Key), Tasks(Key).Value, 0)
            End Get
            Set(ByVal value As Integer)
                If Not Tasks.ContainsKey(Key) Then Return
                Tasks(Key).Value = Math.Max(0, Math.Min(100, value))
                Application.DoEvents()
            End Set
        End Property
    End Class

    ''' <summary>Kde se okno s prubehy uloh ukaze.</summary>
    Public Enum TaskFormPosition
        CenterParent = 0
        RightToTop = 1
        RightToBottom = 2
    End Enum

    ''' <summary>Jako MultitaskShow; okno se postavi do rohu obrazovky dle Position.</summary>
    Public Shared Sub MultitaskShow(ByVal Owner As Control, ByVal Modal As Boolean, ByVal Position As TaskFormPosition)
        MultitaskShow(Owner, Modal)
        If Position = TaskFormPosition.CenterParent Then Return
        Dim Plocha As Rectangle = Screen.FromControl(Multitask).WorkingArea
        Multitask.StartPosition = FormStartPosition.Manual
        Multitask.Location = New Point(Plocha.Right - Multitask.Width, If(Position = TaskFormPosition.RightToTop, Plocha.Top, Plocha.Bottom - Multitask.Height))
    End Sub

    ''' <summary>Pruh InsideProgressShow bez procesu (nacitani seznamu na pozadi, 053 ctlOrderRequests).</summary>
    Public Shared Sub InsideProgressShow(ByVal Owner As Control)
        InsideProgressShow(Owner, Nothing, "Načítání")
    End Sub
End Class
End Namespace
