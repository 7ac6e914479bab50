' Draws one tab of an MDI tab strip that stands for a group of forms and lets the user bring the
' group forward or close it. Forms enter through AddForm and leave through RemoveForm, which keep
' the tab label, the TextChanged subscriptions and the FormAdded and FormRemoved events in step.
' The Paint handler picks a look from State, the hover flag and the tab's index among its parent's
' controls. It splits the width into a text area, a count badge and a close button. CloseForms
' sets IsClosing, which makes AddForm ignore new forms and RemoveForm skip its bookkeeping, while
' a thin progress bar counts the forms being closed.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class IMDITabsControlerItem
    Inherits Control
    Implements ITranslatable
    ''' <summary>
    ''' Shared style notifier; each StyleChanged it raises repaints this tab.
    ''' </summary>
    Private WithEvents StyleControlEvents As IMDIStyle.StyleControl

    Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
        Me.Invalidate()
    End Sub


    Private WithEvents iController As IMDITabsControler

    ''' <summary>
    ''' A tab for the forms of one type, starting with the given form, on the given controller.
    ''' </summary>
    Public Sub New(ByVal f As Form, ByVal Controler As IMDITabsControler)
        ' Forms must exist before AddForm is called below; IsClosing is still False here, so the
        ' first form is always accepted.
        GUID = System.Guid.NewGuid.ToString
        Forms = New List(Of Form)
        iController = Controler
        ' Subscribes through the WithEvents field, so style changes invalidate this tab until the
        ' Disposed handler clears the field.
        StyleControlEvents = IMDIStyle.StyleControlEvents
        ' With these styles the control draws only in its Paint handler, into an off-screen
        ' buffer, with no separate background erase.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        ' Hidden 3 pixel bar docked at the bottom; CloseForms shows it and advances it once per
        ' form. Because it is docked, it sits inside the Padding set by the Layout handler.
        PGClosing = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar With {.Visible = False, .Dock = DockStyle.Bottom, .Height = 3}
        Controls.Add(PGClosing)
        ' ActiveForm is set after AddForm, so the starting form is the one MouseDown brings
        ' forward.
        AddForm(f)
        ActiveForm = f
    End Sub
    ''' <summary>
    ''' Item State
    ''' </summary>
    Private Enum ItemState
        inactive = 1
        active = 2
        closing = 5
    End Enum
    ''' <summary>
    ''' unique ID 
    ''' </summary>
    Public Property GUID As String
    Public Property Forms As List(Of Form)
    Public Property ActiveForm As Form
    Public Event FormAdded(ByVal f As Form)
    Public Event FormRemoved(ByVal f As Form)
    ''' <summary>
    ''' Attached form type
    ''' </summary>
    Public ReadOnly Property FormType As String
        Get
            ' Reports the runtime type of the first form only; nothing here checks that later
            ' forms share it. Returns an empty string when the group holds no forms.
            If Forms.Count > 0 Then Return Forms(0).GetType.ToString
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Add form to collection
    ''' </summary>
    Public Sub AddForm(ByVal f As Form)
        ' While the group is closing, new forms are dropped silently: no subscription, no event,
        ' no repaint.
        If Not IsClosing Then
            Forms.Add(f)
            RefreshText()
            ' Each added form keeps the label current; the matching RemoveHandler runs in
            ' RemoveForm, or in CloseForms just before a form is closed.
            AddHandler f.TextChanged, AddressOf TextChanged
            RaiseEvent FormAdded(f)
            Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Builds the label. It is "---" with no forms and the single form's title with one form. With
    ''' two or more forms it is the longest common leading part of the first two titles only.
    ''' Example: "Invoice 12" and "Invoice 7" give "Invoice ". The loop stops at the first differing
    ''' character, or when the second title runs out, because Mid then returns fewer characters.
    ''' </summary>
    Private Sub RefreshText()
        If Forms.Count = 0 Then
            Me.Text = "---"
        ElseIf Forms.Count = 1 Then
            Text = Forms(0).Text
        Else
            Dim StrBld As String = ""
            Dim StrBld2 As String = ""
            For Each c As String In Forms(0).Text.ToCharArray
                StrBld2 = StrBld + c
                If StrBld2 = Strings.Mid(Forms(1).Text, 1, Len(StrBld2)) Then
                    StrBld = StrBld2
                Else
                    Exit For
                End If
            Next
            Text = StrBld
        End If
    End Sub
    ''' <summary>
    ''' Removal from Forms happens even during closing, which is what lets the CloseForms loop end.
    ''' While IsClosing is set, the rest is skipped: no new ActiveForm, no label refresh, no
    ''' FormRemoved event.
    ''' </summary>
    Public Sub RemoveForm(ByVal f As Form)
        Forms.Remove(f)
        If Not IsClosing Then
            ' ActiveForm falls back to the first remaining form, whichever form was removed; with
            ' no forms left it keeps its old value.
            If Forms.Count > 0 Then ActiveForm = Forms(0)
            RefreshText()
            RemoveHandler f.TextChanged, AddressOf TextChanged
            RaiseEvent FormRemoved(f)
            Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' A title change of any grouped form recomputes the label, since the common prefix may change
    ''' with it.
    ''' </summary>
    Private Sub TextChanged(sender As Object, e As EventArgs)
        RefreshText()
    End Sub
    Private WithEvents PGClosing As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    ''' <summary>
    ''' Hides Control.Text. The label lives in iText and every assignment repaints; PaintText draws
    ''' this value, not the base Text.
    ''' </summary>
    Public Overloads Property Text As String
        Get
            Return iText
        End Get
        Set(value As String)
            iText = value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Requires a parent. True when this tab has the highest index in its parent's Controls. A lone
    ''' tab is both first and last, which selects both the top and the bottom cap images.
    ''' </summary>
    Private ReadOnly Property IsFirst As Boolean
        Get
            If Me.Parent.Controls.IndexOf(Me) = Me.Parent.Controls.Count - 1 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' True when this tab is at index 0 of its parent's Controls, the opposite end from IsFirst.
    ''' </summary>
    Private ReadOnly Property IsLast As Boolean
        Get
            If Me.Parent.Controls.IndexOf(Me) = 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Private ReadOnly Property IsHovered As Boolean
        Get
            Return iIsHovered
        End Get
    End Property
    Private ReadOnly Property IsActive As Boolean
        Get
            Select Case State
                Case ItemState.active
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Starts as 0, which is none of the ItemState values. Until SetActive or SetInactive runs,
    ''' Paint draws nothing, IsActive is False and hover is never set.
    ''' </summary>
    Private State As ItemState
    Private iIsHovered As Boolean

    Private LastMousePos As Point
    Private iText As String
    ''' <summary>
    ''' SetActive and SetInactive clear the hover flag, so a tab that changes state under the cursor
    ''' does not keep the hover look.
    ''' </summary>
    Public Sub SetActive()
        State = ItemState.active
        iIsHovered = False
        Invalidate()
    End Sub
    Public Sub SetInactive()
        State = ItemState.inactive
        iIsHovered = False
        Invalidate()
    End Sub
    ''' <summary>
    ''' Leaves iIsHovered unchanged; PaintClosing ignores hover, so the flag has no effect here.
    ''' </summary>
    Public Sub SetClosing()
        State = ItemState.closing
        Invalidate()
    End Sub
    Private IsClosing As Boolean
    ''' <summary>
    ''' Puts the tab into its closing look, then closes the forms one at a time, always the one at
    ''' index 0. When it returns, either Forms is empty with IsClosing still set, or the first form
    ''' that refused to close was kept and the tab restored.
    ''' </summary>
    Private Sub CloseForms()

        Painting.SuspendDrawing(Me)
        ' Needs at least one form with an MdiParent. When this group is active, the first MDI
        ' child of a different type is brought forward; if every child shares the type of
        ' Forms(0), nothing moves.
        If IsActive Then
            For Each frm As Form In Me.Forms(0).MdiParent.MdiChildren
                If frm.GetType Is Me.Forms(0).GetType = False Then
                    frm.BringToFront()
                    Exit For
                End If
            Next
        End If
        ' Set before any form closes, so RemoveForm, called as each form goes, only takes it out
        ' of Forms. PrevState is kept for the cancel path below.
        IsClosing = True
        Dim PrevState As ItemState = State
        SetClosing()
        Text = "Closing forms..."
        ' Sized to the form count at the start. Example: three forms give Maximum 3 and Values 1,
        ' 2 and 3, each set just before a close, so the bar is full while the last form closes.
        PGClosing.Maximum = Forms.Count
        PGClosing.Visible = True
        Painting.ResumeDrawing(Me)

        ' Starts at 1 so the first step already shows progress.
        Dim index As Integer = 1
        ' The loop never removes anything itself: closing each form takes it out of Forms, as
        ' RemoveForm does. A form that stays open ends the loop.
        While Forms.Count <> 0
            PGClosing.Value = index
            index += 1
            ' Update repaints the new bar value at once, before DoEvents processes the other
            ' pending messages.
            Update()
            Application.DoEvents()
            ' DoEvents may already have closed the remaining forms.
            If Forms.Count = 0 Then Exit While
            Dim f As Form = Forms(0)
            ' Detached here because RemoveForm skips RemoveHandler while IsClosing is set.
            RemoveHandler f.TextChanged, AddressOf TextChanged
            f.Close()
            ' A form that cancels its closing stays in the group, and the tab returns to its
            ' previous state.
            If Forms.Contains(f) Then
                AddHandler f.TextChanged, AddressOf TextChanged
                ' Clearing IsClosing lets AddForm and RemoveForm do their full work again.
                IsClosing = False
                PGClosing.Visible = False
                ActiveForm = f
                State = PrevState
                RefreshText()
                Exit While
            End If
        End While

    End Sub
    ''' <summary>
    ''' Records where the press happened, for the click handler below. A press in the text area
    ''' brings the active form forward, or the first form when ActiveForm is Nothing.
    ''' </summary>
    Private Sub IMDITabsControlerItem_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        LastMousePos = e.Location
        If RegionBase.Contains(e.Location) Then
            If Not ActiveForm Is Nothing Then
                ActiveForm.BringToFront()
            Else
                Forms(0).BringToFront()
            End If
            Return
        End If
        If RegionCloseButton.Contains(e.Location) Then


        End If
    End Sub
    ''' <summary>
    ''' Decides from the position saved by MouseDown, not from the click itself. Only a press on the
    ''' close button starts CloseForms, and only while the tab is not already closing.
    ''' </summary>
    Private Sub IMDITabsControlerItem_Click(sender As Object, e As EventArgs)
        If RegionBase.Contains(LastMousePos) Then


            Return
        End If
        If RegionCloseButton.Contains(LastMousePos) Then
            If Me.State <> ItemState.closing Then
                CloseForms()
            End If
        End If


    End Sub

    Private Sub IMDITabsControlerItem_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The shared style events would otherwise keep every closed group alive.
        StyleControlEvents = Nothing
        ' The tab created the progress bar, so it takes the bar out of its controls and disposes
        ' it here.
        Me.Controls.Remove(PGClosing)
        PGClosing.Dispose()
    End Sub
    Private Sub IMDITabsControlerItem_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        ' Reapplied on every layout: 4 pixels of padding keep the docked progress bar off the
        ' tab's edges.
        Me.Padding = New Padding(4)
    End Sub


    Private Sub IMDITabsControlerItem_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Hover applies only to inactive tabs; the flag checks avoid repainting on repeated enter
        ' and leave events.
        If State = ItemState.inactive AndAlso IsHovered = False Then
            iIsHovered = True
            Me.Invalidate()
        End If
    End Sub
    Private Sub IMDITabsControlerItem_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        If State = ItemState.inactive AndAlso IsHovered Then
            iIsHovered = False
            Me.Invalidate()
        End If
    End Sub

    Private Sub IMDITabsControlerItem_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' The look is chosen on every paint, so changes of state, hover, order among siblings or
        ' size show after the next invalidation.
        Select Case State
            Case ItemState.active
                PaintActive(e, Me.IsFirst, Me.IsLast)
            Case ItemState.inactive
                If IsHovered = False Then
                    PaintInactive(e, Me.IsFirst, Me.IsLast)
                Else
                    PaintHover(e, Me.IsFirst, Me.IsLast)
                End If
            Case ItemState.closing
                PaintClosing(e, Me.IsFirst, Me.IsLast)
        End Select
    End Sub

    ''' <summary>
    ''' Each Paint method builds the tab from bands: a 3 pixel top band, a middle band from y=3 of
    ''' height Height-6 and a 3 pixel bottom band. A full-height fill from x=10 to the right covers
    ''' them. The first tab draws a top cap image instead of the top band, and the last tab a bottom
    ''' cap instead of the bottom band. The later fill leaves the caps visible only in the left 10
    ''' pixels. Example: Height 30 gives a middle band from y=3 to 26 and a bottom band from 27 to
    ''' 29.
    ''' </summary>
    Private Sub PaintActive(ByVal pe As PaintEventArgs, ByVal IsFirst As Boolean, ByVal IsLast As Boolean)
        If IsFirst And IsLast Then
            pe.Graphics.DrawImage(IMDIStyle.ImageMaintabTop, 0, 0)
            ' The texture comes from the shared style, so the active look follows style changes.
            ' The brush tiles the bitmap across each filled rectangle.
            Using pic As Bitmap = IMDIStyle.ImageBackground
                Using tb As New TextureBrush(pic)
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                End Using
            End Using
            pe.Graphics.DrawImage(IMDIStyle.ImageMaintabBottom, 0, Height - 3)
        ElseIf IsFirst And Not IsLast Then
            pe.Graphics.DrawImage(IMDIStyle.ImageMaintabTop, 0, 0)
            Using pic As Bitmap = IMDIStyle.ImageBackground
                Using tb As New TextureBrush(pic)
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
                End Using

            End Using

        ElseIf Not IsFirst And IsLast Then
            Using pic As Bitmap = IMDIStyle.ImageBackground
                Using tb As New TextureBrush(pic)
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                End Using
            End Using
            pe.Graphics.DrawImage(IMDIStyle.ImageMaintabBottom, 0, Height - 3)
        ElseIf Not IsFirst And Not IsLast Then
            Using pic As Bitmap = IMDIStyle.ImageBackground
                Using tb As New TextureBrush(pic)
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                    pe.Graphics.FillRectangle(tb, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
                End Using
            End Using
        End If

        ' Text, badge and close button are drawn last so they sit over the background.
        PaintText(pe, Color.White)
        PaintGroup(pe, Color.White)
        PaintCloseButton(pe, True, False)

    End Sub

    Private Sub PaintInactive(ByVal pe As PaintEventArgs, ByVal IsFirst As Boolean, ByVal IsLast As Boolean)
        If IsFirst And IsLast Then
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_top, 0, 0)
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
            End Using
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_bottom, 0, Height - 3)
        ElseIf IsFirst And Not IsLast Then

            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_top, 0, 0)
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
            End Using
            Using p As New Pen(IMDITab.TabColorSplitLine)
                ' The split line on the bottom pixel row is drawn only when another tab follows
                ' (not IsLast); the active look has none.
                pe.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
            End Using
        ElseIf Not IsFirst And IsLast Then
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
            End Using
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_bottom, 0, Height - 3)
        ElseIf Not IsFirst And Not IsLast Then
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
            End Using
            Using p As New Pen(IMDITab.TabColorSplitLine)
                pe.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
            End Using
        End If


        PaintText(pe, Color.Black)
        PaintGroup(pe, Color.White)
        PaintCloseButton(pe, False, False)

    End Sub

    Private Sub PaintHover(ByVal pe As PaintEventArgs, ByVal IsFirst As Boolean, ByVal IsLast As Boolean)
        If IsFirst And IsLast Then
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_hover_top, 0, 0)
            Using b As New SolidBrush(IMDITab.TabColorHover)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
            End Using
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_hover_bottom, 0, Height - 3)
        ElseIf IsFirst And Not IsLast Then

            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_hover_top, 0, 0)
            Using b As New SolidBrush(IMDITab.TabColorHover)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
            End Using
            Using p As New Pen(IMDITab.TabColorSplitLine)
                pe.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
            End Using
        ElseIf Not IsFirst And IsLast Then
            Using b As New SolidBrush(IMDITab.TabColorHover)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
            End Using
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_hover_bottom, 0, Height - 3)
        ElseIf Not IsFirst And Not IsLast Then
            Using b As New SolidBrush(IMDITab.TabColorHover)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
            End Using
            Using p As New Pen(IMDITab.TabColorSplitLine)
                pe.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
            End Using
        End If
        PaintText(pe, Color.Black)
        PaintGroup(pe, Color.White)
        ' Hover differs from inactive only in its colour, its cap images and the highlighted close
        ' button image.
        PaintCloseButton(pe, False, True)
    End Sub

    ''' <summary>
    ''' Uses the same bands and colours as the inactive look, but with grey text and badge and no
    ''' close button image while forms close.
    ''' </summary>
    Private Sub PaintClosing(ByVal pe As PaintEventArgs, ByVal IsFirst As Boolean, ByVal IsLast As Boolean)
        If IsFirst And IsLast Then
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_top, 0, 0)
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
            End Using
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_bottom, 0, Height - 3)
        ElseIf IsFirst And Not IsLast Then
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_top, 0, 0)
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
            End Using
        ElseIf Not IsFirst And IsLast Then
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
            End Using
            pe.Graphics.DrawImage(My.Resources.M_zalozka_gray_bottom, 0, Height - 3)
        ElseIf Not IsFirst And Not IsLast Then
            Using b As New SolidBrush(IMDITab.TabColorBase)
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 0), New Size(Width, 3)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, 3), New Size(Width, Height - 6)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(10, 0), New Size(Width, Height)))
                pe.Graphics.FillRectangle(b, New Rectangle(New Point(0, Height - 3), New Size(Width, 3)))
            End Using
        End If
        PaintText(pe, Color.Gray)
        PaintGroup(pe, Color.Gray)
    End Sub

    Private Sub PaintText(ByVal pe As PaintEventArgs, ByVal Color As Color)
        pe.Graphics.SmoothingMode = SmoothingMode.HighQuality
        Dim RectOrigin As Rectangle
        ' The text box starts 10 pixels in but keeps RegionBase's width, so it reaches 10 pixels
        ' into the badge area. Example: Width 200 gives a box from x=10 to x=150.
        RectOrigin = New Rectangle(RegionBase.X + 10, RegionBase.Y, RegionBase.Width, RegionBase.Height)
        Using f As Font = GetFont()
            TextRenderer.DrawText(pe.Graphics, Text, f, RectOrigin, Color, GetFlags)
        End Using
    End Sub
    Private Sub PaintGroup(ByVal pe As PaintEventArgs, ByVal Color As Color)

        ' The badge appears only for groups of two or more forms and shows their count.
        If Forms.Count > 1 Then
            Using img As Image = My.Resources.M_numb
                Dim ColX As Integer
                Dim ColY As Integer
                Dim RectOrigin As Rectangle
                Dim Flags As TextFormatFlags
                ' Centres the badge image in the 30 pixel group area. Example: Width 200 and a 20
                ' pixel image give ColX = 140 + (30 - 20) / 2 = 145. The division yields a Double
                ' that rounds to even on conversion, so an odd gap of 9 gives 4.5, stored as 4.
                ColX = RegionGroup.Left + (RegionGroup.Width - img.Width) / 2
                ColY = RegionGroup.Top + (RegionGroup.Height - img.Height) / 2
                RectOrigin = New Rectangle(ColX, ColY, img.Width, img.Height)
                pe.Graphics.DrawImage(img, RectOrigin)

                pe.Graphics.SmoothingMode = SmoothingMode.HighQuality
                pe.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
                pe.Graphics.CompositingQuality = CompositingQuality.HighQuality
                Flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter

                ' The pixel font size follows the badge image, 6 pixels shorter than its height,
                ' so the digits scale with the image.
                Using f As New Drawing.Font("MS SanSerif", CInt(img.Height - 6), Drawing.FontStyle.Regular, GraphicsUnit.Pixel)
                    Dim Rect2 As Rectangle
                    ' Offset one pixel right and one pixel up from the group area, not from the
                    ' image rectangle, to place the digits on the badge.
                    Rect2 = New Rectangle(RegionGroup.X + 1, RegionGroup.Y - 1, RegionGroup.Width, RegionGroup.Height)
                    TextRenderer.DrawText(pe.Graphics, Forms.Count, f, Rect2, Color, Flags)

                End Using
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Picks the plain or highlighted cross by Hover and centres it in the right-most 30 pixels,
    ''' the same way as the badge. The image is disposed after this one draw, since each
    ''' My.Resources access returns a new image.
    ''' </summary>
    Private Sub PaintCloseButton(ByVal pe As PaintEventArgs, ByVal Active As Boolean, ByVal Hover As Boolean)
        Dim img As Image = Nothing

        If Hover = False Then
            img = My.Resources.S_cross
        Else
            img = My.Resources.S_cross_hov
        End If

        Dim ColX As Integer
        Dim ColY As Integer
        Dim RectOrigin As Rectangle

        ColX = RegionCloseButton.Left + (RegionCloseButton.Width - img.Width) / 2
        ColY = RegionCloseButton.Top + (RegionCloseButton.Height - img.Height) / 2

        RectOrigin = New Rectangle(ColX, ColY, img.Width, img.Height)
        pe.Graphics.DrawImage(img, RectOrigin)
        img.Dispose()

    End Sub
    ''' <summary>
    ''' Vertically centred, left aligned, and trimmed with an ellipsis at a word boundary when the
    ''' title does not fit.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Return TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function
    ''' <summary>
    ''' Returns a new 12 point font on each call; PaintText disposes it after drawing.
    ''' </summary>
    Private Function GetFont() As Font
        Dim Fs As FontStyle = FontStyle.Regular
        Return New Font("Calibri", 12, Fs, GraphicsUnit.Point)
    End Function

    ''' <summary>
    ''' The three regions split the width from the right: the close button takes the last 30 pixels,
    ''' the count badge the 30 before, the text area the rest. Example: Width 200 gives text 0 to
    ''' 139, badge 140 to 169 and close 170 to 199. Below 60 pixels the text area width goes
    ''' negative.
    ''' </summary>
    Private ReadOnly Property RegionBase As Rectangle
        Get
            Return New Rectangle(0, 0, Me.Width - 60, Me.Height)
        End Get
    End Property
    Private ReadOnly Property RegionGroup As Rectangle
        Get
            Return New Rectangle(Me.Width - 60, 0, 30, Me.Height)
        End Get
    End Property
    Private ReadOnly Property RegionCloseButton As Rectangle
        Get
            Return New Rectangle(Me.Width - 30, 0, 30, Me.Height)
        End Get
    End Property
    ''' <summary>
    ''' Translation only recomputes the label from the current form titles, which replaces any text
    ''' set directly, such as the closing message.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        RefreshText()
    End Sub
End Class
