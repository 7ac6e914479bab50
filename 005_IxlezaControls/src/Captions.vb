''' <summary>
''' Supplies skinned WinForms panels for a main window: a header panel with a translatable caption,
''' a status bar, and a progress strip inside that status bar. The status bar paints its connection
''' state, version strings and screen working-area size as text cells laid out leftward from a
''' bottom-right size grip. A left click on that grip hands a bottom-right resize drag to the parent
''' form. The status bar creates and owns one progress strip docked left, and resizes it so it ends
''' just before the online badge. Progress items add and remove themselves from the strip's Items
''' list through Show and Hide, and each change repaints the strip, which shows a bar for one item
''' or a count badge for several.
''' </summary>
Public Class IMDIFormMenuHolder
    Inherits Panel
    Implements ITranslatable
    ''' <summary>
    ''' When False, Translate does nothing, so the caption keeps whatever code assigned.
    ''' </summary>
    Public Property AutoTranslate As Boolean = True

    ''' <summary>
    ''' Looks up the "MainMenuCaption" entry for this control in the active language, passing
    ''' OriginValue as the original text, then repaints the panel and its children; it is skipped in
    ''' the designer.
    ''' </summary>
    Public Sub Translate() Implements ITranslatable.Translate
        If Not DesignMode And AutoTranslate Then
            Caption = TSaver.LoadObjectOnDemand(Me, "MainMenuCaption", OriginValue, TSaver.ActiveLanguage, True)
            Invalidate(True)
        End If
    End Sub

    ''' <summary>
    ''' Holds the first non-empty Caption ever assigned; the Caption setter fills it only while it
    ''' is empty, so later translated captions never replace the source text used for lookups.
    ''' </summary>
    Private OriginValue As String = ""
    ''' <summary>
    ''' Ctrl+left-click opens the translator dialog seeded with the current caption, but only when
    ''' translation mode is on-demand; on OK the caption is reloaded, and the dialog is disposed
    ''' either way.
    ''' </summary>
    Private Sub ILabel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
            ' ModifierKeys is compared with =, so only Ctrl on its own qualifies; Ctrl+Shift or
            ' Ctrl+Alt does not open the dialog.
            If e.Button = Windows.Forms.MouseButtons.Left And System.Windows.Forms.Control.ModifierKeys = Keys.Control Then
                Dim PW As New frmTranslator(Me, "MainMenuCaption", Caption)
                If PW.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Caption = TSaver.LoadObjectOnDemand(Me, "MainMenuCaption", OriginValue, TSaver.ActiveLanguage, True)
                End If
                PW.Dispose()
            End If
        End If
    End Sub

    Public Sub New()
        ' Keeps the panel opaque and double-buffered so the layered header images repaint without
        ' flicker.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, False)
        Me.DoubleBuffered = True
    End Sub

    Private iCaption As String = ""
    Public Property Caption() As String
        Get
            Return iCaption
        End Get
        Set(ByVal value As String)
            iCaption = value
            If OriginValue.Length = 0 Then OriginValue = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Shared by all instances and loaded once, so it is never disposed per panel.
    ''' </summary>
    Private Shared ReadOnly BaseBg As Image = My.Resources.base_bg

    ''' <summary>
    ''' Reapplied on every layout pass. Top padding 72 keeps docked children below the 72-pixel
    ''' header band drawn in Paint, and bottom padding 10 leaves room for the footer strip.
    ''' </summary>
    Private Sub IMDIFormMenuHolder_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.BackgroundImage = BaseBg
        Me.Padding = New Padding(0, 72, 0, 10)
    End Sub

    ''' <summary>
    ''' Draws the left header cap, then the tiled middle, then the right cap over the tile's end,
    ''' then the footer line and the footer image over its left end; changing the order changes
    ''' which image overlaps which.
    ''' </summary>
    Private Sub IMDIFormMenuHolder_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using B = My.Resources.S_menu_search
            e.Graphics.DrawImageUnscaled(B, 0, 0)
        End Using
        ' TileFlipX mirrors alternate repeats so the seams match. Example: Width 300 gives a band
        ' from x=30 that is 270 wide and 72 high.
        Using M = My.Resources.S_menu_search_middle, B = New TextureBrush(M, Drawing2D.WrapMode.TileFlipX)
            e.Graphics.FillRectangle(B, New Rectangle(New Point(30, 0), New Size(Me.Width - 30, 72)))
        End Using
        Using B = My.Resources.S_menu_search_right
            e.Graphics.DrawImageUnscaled(B, Me.Width - B.Width, 0)
        End Using
        Using M = My.Resources.S_menu_search_middle, B = New TextureBrush(M, Drawing2D.WrapMode.TileFlipX)
            e.Graphics.FillRectangle(B, New Rectangle(New Point(4, Me.Height - 10), New Size(Me.Width - 4, 3)))
        End Using
        Using B = My.Resources.S_menu_search2
            e.Graphics.DrawImageUnscaled(B, 0, Me.Height - 10)
        End Using
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        PaintText(e, Color.Silver)
    End Sub

    Private Sub PaintText(ByVal pe As System.Windows.Forms.PaintEventArgs, ByVal Color As Color)
        ' The caption box starts at x=28, is Width-34 wide and 37 high, so the text is centred in
        ' the top 37 pixels; with Width 300 it is 266 wide, and longer text ends in an ellipsis.
        Dim RG As New Rectangle(28, 0, Me.Width - 34, 37)
        TextRenderer.DrawText(pe.Graphics, Caption, GetFont, RG, Color, GetFlags)
    End Sub

    Private Function GetFlags() As TextFormatFlags
        Return TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function

    ''' <summary>
    ''' Created once and shared by every panel; it is never disposed.
    ''' </summary>
    Private Shared ReadOnly CaptionFont As New Font("Calibri", 12, FontStyle.Regular, GraphicsUnit.Point)

    Private Function GetFont() As Font
        Return CaptionFont
    End Function

End Class

''' <summary>
''' Each text cell is as wide as its measured text plus 20 pixels. Cells run right to left from the
''' grip: version, database server version, resolution, then online text, with the badge and the
''' progress strip further left.
''' </summary>
Public Class IMDIFormStatusBar
    Inherits Panel
    Implements Infragistics.Win.UltraWinDock.IDockingArea

    ReadOnly Property PriorityLevel() As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property

    ''' <summary>
    ''' Allows child controls; the progress strip is added once here, and SetSize sets its width.
    ''' </summary>
    Public Sub New()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.ContainerControl, True)
        With PG
            .Dock = DockStyle.Left
        End With
        Me.Controls.Add(PG)
    End Sub

    Private WithEvents PG As New IMDIFormStatusBarProgress

    Public ReadOnly Property Progress As IMDIFormStatusBarProgress
        Get
            Return PG
        End Get
    End Property

    ''' <summary>
    ''' Forces a height of 32, which the 32-pixel separators and badge geometry in Paint assume,
    ''' then recomputes the progress width and resolution text.
    ''' </summary>
    Private Sub IMDIFormCaption_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.Height = 32
        Me.BackgroundImage = StatusBg
        SetSize()
    End Sub

    Private Shared ReadOnly StatusBg As Image = My.Resources.status_bg
    ''' <summary>
    ''' These defaults are painted until SetSystemOnline/SetSystemOffLine, SetVersion and
    ''' SetDBServerVersion replace them.
    ''' </summary>
    Private IsOnline As Boolean = False
    Private IsOnlineText As String = "Status info"
    Private VersionInfo As String = "Version xx.xx.xxxx"
    Private DBServerVersionInfo As String = "SQL xx.xx.xxxx"
    Private iResolutionInfo As String = ""
    ''' <summary>
    ''' Of these constants, WM_NCLBUTTONDOWN and HTBOTTOMRIGHT are used in MouseDown, and HTTOPRIGHT
    ''' and HTBORDER serve as pixel offsets in Paint.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTBORDER As Integer = &H12
    Private Const HTBOTTOM As Integer = &HF
    Private Const HTBOTTOMLEFT As Integer = &H10
    Private Const HTBOTTOMRIGHT As Integer = &H11
    Private Const HTCAPTION As Integer = &H2
    Private Const HTCLOSE As Integer = &H14
    Private Const HTGROWBOX As Integer = &H4
    Private Const HTLEFT As Integer = &HA
    Private Const HTMAXBUTTON As Integer = &H9
    Private Const HTMINBUTTON As Integer = &H8
    Private Const HTRIGHT As Integer = &HB
    Private Const HTSYSMENU As Integer = &H3
    Private Const HTTOP As Integer = &HC
    Private Const HTTOPLEFT As Integer = &HD
    Private Const HTTOPRIGHT As Integer = &HE

    ''' <summary>
    ''' Both status setters wrap the name in brackets (for example "Main" becomes "[Main]") and
    ''' differ only in the flag that picks the badge. They only repaint; the progress width is
    ''' recalculated on the next Layout or Resize.
    ''' </summary>
    Public Sub SetSystemOnline(ByVal DB As String)
        IsOnline = True
        IsOnlineText = "[" & DB & "]"
        Me.Invalidate()
    End Sub

    Public Sub SetSystemOffLine(ByVal DB As String)
        IsOnline = False
        IsOnlineText = "[" & DB & "]"
        Me.Invalidate()
    End Sub

    Public Sub SetVersion(ByVal v As String)
        VersionInfo = v
        Me.Invalidate()
    End Sub

    Public Sub SetDBServerVersion(ByVal v As String)
        DBServerVersionInfo = v
        Me.Invalidate()
    End Sub

    Private ReadOnly Property ResolutionInfo As String
        Get
            Return iResolutionInfo
        End Get
    End Property

    ''' <summary>
    ''' The grip is the rightmost 25 pixels at full height.
    ''' </summary>
    Private ReadOnly Property RGSizeGrip As Rectangle
        Get
            Return New Rectangle(Me.Width - 25, 0, 25, Me.Height)
        End Get
    End Property

    ''' <summary>
    ''' Sums the right padding, the 25-pixel grip and the width of every right-docked child, so the
    ''' cells start left of all of them. With no padding and no such children it returns 25.
    ''' </summary>
    Private Function GetRightPadding() As Integer

        Dim tmp As Integer = Me.Padding.Right + RGSizeGrip.Size.Width
        For Each C As Control In Me.Controls
            If C.Dock = DockStyle.Right Then tmp += C.Width
        Next
        Return tmp
    End Function

    ''' <summary>
    ''' Example: Width 1000 and version text measuring 80 give w=100 and L=1000-100-25=875.
    ''' </summary>
    Private ReadOnly Property RGVersionInfo As Rectangle
        Get
            Dim w As Integer = 0
            w = TextRenderer.MeasureText(VersionInfo, GetFont, Me.Size, GetFlags).Width + 20
            Dim L As Integer = Me.Width - w - GetRightPadding()
            Return New Rectangle(L, 0, w, Me.Height)
        End Get
    End Property

    ''' <summary>
    ''' Sits directly left of the version cell. Continuing the example, text measuring 70 gives w=90
    ''' and L=785. Each read re-measures the whole chain to its right.
    ''' </summary>
    Private ReadOnly Property RGDBServerVersionInfo As Rectangle
        Get
            Dim w As Integer = 0
            w = TextRenderer.MeasureText(DBServerVersionInfo, GetFont, Me.Size, GetFlags).Width + 20
            Dim L As Integer = Me.RGVersionInfo.Left - w
            Return New Rectangle(L, 0, w, Me.Height)
        End Get
    End Property

    Private ReadOnly Property RGResolution As Rectangle
        Get
            Dim w As Integer = 0
            w = TextRenderer.MeasureText(ResolutionInfo, GetFont, Me.Size, GetFlags).Width + 20
            Dim L As Integer = Me.RGDBServerVersionInfo.Left - w
            Return New Rectangle(L, 0, w, Me.Height)
        End Get
    End Property

    ''' <summary>
    ''' The leftmost text cell; the 58-pixel badge sits to its left, and SetSize ends the progress
    ''' strip 65 pixels before it.
    ''' </summary>
    Private ReadOnly Property RGOnlineStatus As Rectangle
        Get
            Dim w As Integer = 0
            w = TextRenderer.MeasureText(IsOnlineText, GetFont, Me.Size, GetFlags).Width + 20
            Dim L As Integer = Me.RGResolution.Left - w
            Return New Rectangle(L, 0, w, Me.Height)
        End Get
    End Property

    Private Sub IMDIFormStatus_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the PanNW cursor only over the grip and only while the parent form is in Normal state.
    ''' The parent must be an IForm, or DirectCast throws.
    ''' </summary>
    Private Sub IMDIFormStatus_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Me.Parent IsNot Nothing Then
            Dim F = DirectCast(Me.Parent, IForm)
            If F.WindowState = FormWindowState.Normal Then
                If RGSizeGrip.Contains(Me.PointToClient(MousePosition)) Then
                    Me.Cursor = Cursors.PanNW
                Else
                    Me.Cursor = Cursors.Arrow
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Separators are drawn at the left edges of the version, database and resolution cells only;
    ''' the online cell is bounded by the badge instead.
    ''' </summary>
    Private Sub IMDIFormStatusBar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit

        e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

        TextRenderer.DrawText(e.Graphics, IsOnlineText, GetFont, RGOnlineStatus, Color.White, GetFlags)
        TextRenderer.DrawText(e.Graphics, VersionInfo, GetFont, RGVersionInfo, Color.White, GetFlags)
        TextRenderer.DrawText(e.Graphics, DBServerVersionInfo, GetFont, RGDBServerVersionInfo, Color.White, GetFlags)
        TextRenderer.DrawText(e.Graphics, ResolutionInfo, GetFont, RGResolution, Color.White, GetFlags)

        e.Graphics.DrawLine(Pens.Black, RGVersionInfo.Left, 0, RGVersionInfo.Left, 32)
        e.Graphics.DrawLine(Pens.Black, RGDBServerVersionInfo.Left, 0, RGDBServerVersionInfo.Left, 32)
        e.Graphics.DrawLine(Pens.Black, RGResolution.Left, 0, RGResolution.Left, 32)

        ' The badge area is 58x32, directly left of the online cell. Its image is drawn 58x19 at
        ' y=8, while the label is centred over the full 32-pixel height.
        Dim RG = New Rectangle(Me.RGOnlineStatus.Left - 58, 0, 58, 32)

        Dim Style As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
        Using F As New Font("Calibri", 8, FontStyle.Bold, GraphicsUnit.Point)
            ' Online shows a white label on the online image; offline shows a black label on the
            ' offline image.
            If IsOnline Then
                Using B = My.Resources.stat_online
                    e.Graphics.DrawImage(B, Me.RGOnlineStatus.Left - 58, 8, 58, 19)
                End Using
                TextRenderer.DrawText(e.Graphics, "ON-LINE", F, RG, Color.White, Style)
            Else
                Using B = My.Resources.stat_offline
                    e.Graphics.DrawImage(B, Me.RGOnlineStatus.Left - 58, 8, 58, 19)
                End Using
                TextRenderer.DrawText(e.Graphics, "OFF-LINE", F, RG, Color.Black, Style)
            End If
        End Using

        ' The grip image is drawn only in Normal window state, matching where MouseMove and
        ' MouseDown react to the grip.
        If Me.Parent IsNot Nothing Then
            Dim FC = DirectCast(Me.Parent, IForm)
            If FC.WindowState = FormWindowState.Normal Then
                Using B = My.Resources.size_grip
                    ' Places the grip image 14 pixels from the right edge and 18 pixels down,
                    ' using the values of HTTOPRIGHT and HTBORDER.
                    e.Graphics.DrawImageUnscaled(B, Me.Width - HTTOPRIGHT, HTBORDER, B.Width, B.Height)
                End Using
            End If
        End If


    End Sub

    ''' <summary>
    ''' The same flags are used for measuring and drawing, so the measured cell widths match the
    ''' rendered text.
    ''' </summary>
    Private Function GetFlags() As TextFormatFlags
        Return TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis
    End Function

    Private Shared ReadOnly StatusFont As New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)

    Private Function GetFont() As Font
        Return StatusFont
    End Function


    ''' <summary>
    ''' Ignores clicks unless the parent form is Normal. A left click inside the grip releases mouse
    ''' capture and sends WM_NCLBUTTONDOWN with HTBOTTOMRIGHT for the parent's window handle, so
    ''' Windows runs a bottom-right resize drag of the form.
    ''' </summary>
    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If Me.Parent IsNot Nothing Then
            Dim F = DirectCast(Me.Parent, IForm)
            If F.WindowState <> FormWindowState.Normal Then Exit Sub
        End If
        If e.Button = MouseButtons.Left Then
            ' Capture is released before the message so the system resize loop can take the mouse.
            Me.Capture = False
            Dim result As New IntPtr(Me.Bottom)
            'MouseGrip?
            If RGSizeGrip.Contains(e.Location) Then
                result = HTBOTTOMRIGHT
                Me.Cursor = Cursors.PanNW
                Dim m As Message = Message.Create(Me.Parent.Handle, WM_NCLBUTTONDOWN, result, System.IntPtr.Zero)
                Me.DefWndProc(m)
            Else
                Me.Cursor = Cursors.Arrow
            End If

            Me.Capture = False
        End If
    End Sub

    ''' <summary>
    ''' Each resize recomputes the progress width and the resolution text.
    ''' </summary>
    Private Sub IMDIFormStatusBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SetSize()
    End Sub

    ''' <summary>
    ''' PG.Width = Width-(Width-L+65) reduces to L-65, where L is the online cell's left edge; for
    ''' L=600 the strip is 535 wide. The resolution text comes from the working area of the screen
    ''' holding the control, for example "1920 x 1040".
    ''' </summary>
    Private Sub SetSize()
        PG.Width = Me.Width - (Me.Width - RGOnlineStatus.Left + 65)
        iResolutionInfo = Screen.FromControl(Me).WorkingArea.Width & " x " & Screen.FromControl(Me).WorkingArea.Height
    End Sub

End Class

Public Class IMDIFormStatusBarProgress
    Inherits Control

    ''' <summary>
    ''' Friend so that items can add and remove themselves; the list keeps insertion order, and only
    ''' a single entry gets the full bar view.
    ''' </summary>
    Friend ReadOnly Items As New List(Of IMDIFormStatusBarProgressItem)
    ''' <summary>
    ''' The new item is bound to this strip but is not in Items, so it stays invisible until its
    ''' Show is called.
    ''' </summary>
    Public Function AddProgress() As IMDIFormStatusBarProgressItem
        Dim P As New IMDIFormStatusBarProgressItem(Me)
        Return P
    End Function

    ''' <summary>
    ''' With no items only the background shows; one item draws a bar and its text; more than one
    ''' draws a circled count and a summary line.
    ''' </summary>
    Private Sub IMDIFormStatusBarProgress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Items.Count = 1 Then
            Dim It = Items(0)
            With It
                'progress 0-100
                Dim RG As New Rectangle(15, 12, StatusWidth, 10)
                Dim P As New Pen(Color.FromArgb(30, 30, 30))
                Using P
                    e.Graphics.DrawRectangle(P, RG)
                End Using
                ' Maps Value onto the 178 pixels inside the outline: Value 50 gives 178/100*50=89,
                ' and Value 100 gives 178. Value is used as it stands, with no clamping here.
                Dim Progress = CInt(((RG.Width - 2) + 0) / 100 * .Value)
                ' The fill starts one pixel inside the outline and is 9 pixels high.
                Dim RGPriority As New Rectangle(RG.X + 1, RG.Y + 1, Progress, RG.Height - 1)
                Dim B As New SolidBrush(Color.White)
                Using B
                    e.Graphics.FillRectangle(B, RGPriority)
                End Using
                Using F As New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)
                    ' The item's text sits 10 pixels right of the bar and is Me.Width-200 wide for
                    ' the 180-pixel bar.
                    TextRenderer.DrawText(e.Graphics, It.Text, F, New Rectangle(RG.X + RG.Width + 10, RG.Y - 2, Me.Width - 20 - RG.Width, RG.Height + 4), Color.White, TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis)
                End Using
            End With
        ElseIf Items.Count > 1 Then
            ' An 18x18 circle at (15,7); the count is centred in a box 3 pixels wider, and the
            ' summary starts 22 pixels right of the circle.
            Dim RG As New Rectangle(15, 7, 18, 18)
            e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using P As New Pen(Color.WhiteSmoke, 2)
                e.Graphics.DrawEllipse(P, RG)
            End Using
            Dim RGText As New Rectangle(RG.X, RG.Y, RG.Width + 3, RG.Height)
            Using F As New Font("Calibri", 8, FontStyle.Regular, GraphicsUnit.Point)
                ' Items.Count is converted to text implicitly for DrawText.
                TextRenderer.DrawText(e.Graphics, Items.Count, F, RGText, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis)
            End Using
            RGText = New Rectangle(RG.X + 22, RG.Y + 1, Me.Width - 50, RG.Height)
            Using F As New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point)
                ' The summary adds the number of items flagged RemoteProcess whenever there is at
                ' least one.
                If RemoteCount > 0 Then
                    TextRenderer.DrawText(e.Graphics, "Probíhá více úloh...(vzdálené " & RemoteCount & ")", F, RGText, Color.White, TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis)
                Else
                    TextRenderer.DrawText(e.Graphics, "Probíhá více úloh...", F, RGText, Color.White, TextFormatFlags.VerticalCenter Or TextFormatFlags.WordEllipsis)
                End If
            End Using
        End If
    End Sub

    Private ReadOnly Property LocalCount() As Integer
        Get
            Dim tmp As Integer = 0
            For Each item As IMDIFormStatusBarProgressItem In Items
                If item.RemoteProcess = False Then tmp += 1
            Next
            Return tmp
        End Get
    End Property

    ''' <summary>
    ''' Recounted from Items on each read; there is no cached total.
    ''' </summary>
    Private ReadOnly Property RemoteCount() As Integer
        Get
            Dim tmp As Integer = 0
            For Each item As IMDIFormStatusBarProgressItem In Items
                If item.RemoteProcess = True Then tmp += 1
            Next
            Return tmp
        End Get
    End Property


    ''' <summary>
    ''' The same background resource as the status bar, so the strip blends into it.
    ''' </summary>
    Private Shared ReadOnly StatusBg As Image = My.Resources.status_bg

    Private Sub Me_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.BackgroundImage = StatusBg
    End Sub

    Public Sub New()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, False)
    End Sub

    Private StatusWidth As Integer = 180
End Class


''' <summary>
''' Text and Value setters repaint the parent strip; Show and Hide switch membership in the strip's
''' Items list.
''' </summary>
Public Class IMDIFormStatusBarProgressItem
    Implements IDisposable

    Public Property RemoteProcess As Boolean = False
    Public Property RemoteProcessID As Integer = -1


    ''' <summary>
    ''' The parent is required, because every setter and Show/Hide call its Invalidate; after
    ''' Dispose it is Nothing and the item can no longer be used.
    ''' </summary>
    Public Sub New(ByVal Parent As IMDIFormStatusBarProgress)
        iParent = Parent
    End Sub

    Private iParent As IMDIFormStatusBarProgress = Nothing

    Private iText As String = ""
    Public Property Text As String
        Get
            Return iText
        End Get
        Set(ByVal value As String)
            iText = value
            iParent.Invalidate()
        End Set
    End Property

    Private iValue As Integer = 0
    Public Property Value As Integer
        Get
            Return iValue
        End Get
        Set(ByVal value As Integer)
            iValue = value
            iParent.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Idempotent: the Contains check prevents duplicate entries, and the strip repaints either
    ''' way.
    ''' </summary>
    Public Sub Show()
        If Not iParent.Items.Contains(Me) Then iParent.Items.Add(Me)
        iParent.Invalidate()
    End Sub

    ''' <summary>
    ''' Idempotent: removing an item that is not in the list still repaints.
    ''' </summary>
    Public Sub Hide()
        If iParent.Items.Contains(Me) Then iParent.Items.Remove(Me)
        iParent.Invalidate()
    End Sub

    Private disposedValue As Boolean
    ''' <summary>
    ''' The first call hides the item, so it leaves Items and stops painting, then detaches the
    ''' parent; later calls change nothing. The disposing flag does not alter what happens.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then

            Me.Hide()
            iParent = Nothing
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
