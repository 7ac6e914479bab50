' A WinForms control that loads one task item's completion percentage, payment total and currency,
' and closed state from the database, then paints them as a fixed-height strip. Init(ID) stores
' the id, turns on resize redraw and double buffering, and fills private fields. The Paint handler
' reads only those fields. An open task shows a "Hotovo" label, a progress bar scaled to the
' percentage and the percentage text, while a closed task shows "Dokončeno" instead. A positive
' payment is drawn right-aligned with an icon, and a light line closes the header.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Drawing.Text

Public Class ctlTaskPreviewState

    Private iID As Integer = -1
    Private PercentageFinished As Integer = 0
    Private PaymentValue As Double = 0
    Private PaymentCurrencyID As Integer = -1
    Private PaymentCurrency As String = ""
    ''' <summary>
    ''' Selects the Paint branch. Only Init sets this and the fields above, so before Init the
    ''' control paints an open task at 0% with no payment.
    ''' </summary>
    Private isFullFinished As Boolean = False
    Public Sub New()

        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Initialization preview state
    ''' </summary>
    ''' <param name="ID">Id task item</param>
    ''' <remarks></remarks>
    Public Sub Init(ByVal ID As Integer)
        SetStyle(ControlStyles.ResizeRedraw, True)
        DoubleBuffered = True

        ' The id must be stored before the private Init runs, because that method reads iID for
        ' both the task lookups and the query parameter.
        Me.iID = ID

        Init()
    End Sub

    Private Sub Init()

        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Try
            Dim r As Global.Core.NETCore.Project.Item.TaskRealizationInfo
            r = Global.Core.NETCore.Project.Item.TaskInfo(iID)
            PercentageFinished = r.PercentFinished

            'get info about payment
            cmd.CommandText = "SELECT * FROM PROJECT_Items WHERE ID=@ID"
            ' At most one row is read. If the id has no row, the payment fields keep their
            ' defaults and PaymentValue 0 hides the payment area in Paint.
            cmd.Parameters.AddWithValue("@ID", iID)
            rd = cmd.ExecuteReader
            If rd.Read Then
                PaymentCurrencyID = Val(rd("ChargeIDCurrency") & "")
                PaymentCurrency = WorldRegions.Currency.Currency(PaymentCurrencyID).Zkratka
                PaymentValue = Database.cSysnum(rd("ChargeTotal") & "")
            End If
            ' The reader is closed as soon as the row is read, and the Finally block still passes
            ' rd and cmd to Database.Close, including when an error left rd as Nothing.
            rd.Close()

            'starting state calculator
            If Global.Core.NETCore.Project.Item.IsClosed(iID) Then
                isFullFinished = True
            Else
                isFullFinished = False
            End If

        Catch ex As Exception
            ' Errors are reported and not rethrown, so fields set before the failing step keep
            ' their new values and the rest keep their defaults.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rd, cmd)
        End Try

    End Sub

    Private Sub ctlTaskPreviewState_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Pinning the height to 60 makes Paint's header rectangle (Height - 15) 45 px tall, which
        ' the fixed image offsets below rely on.
        Height = 60
    End Sub

    Private Sub ctlTaskPreviewTeam_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim TextFormat As TextFormatFlags = TextFormatFlags.Default
        Dim HeaderRect, DrawRect As Rectangle
        Dim RowIndex As Integer = 0
        Dim FontStyle As FontStyle = Drawing.FontStyle.Regular

        If Not isFullFinished Then
            'header
            HeaderRect = New Rectangle(0, 0, Width, Height - 15)
            DrawRect = HeaderRect

            ' text 
            DrawRect.Offset(0, -1)
            TextFormat = TextFormatFlags.VerticalCenter
            Dim width_text As Integer
            Using f As New Font(TextRenderer.DefaultFont.Name, 12, FontStyle)
                TextRenderer.DrawText(e.Graphics, "Hotovo", f, DrawRect, Color.Black, TextFormat)
                ' The label width is the left edge for what follows: the track background starts
                ' 15 px to its right and the bar 22 px.
                width_text = TextRenderer.MeasureText("Hotovo", f).Width
            End Using
            DrawRect.Offset(0, 1)

            ' draw background for progress bar
            DrawRect = New Rectangle(HeaderRect.X + width_text, HeaderRect.Y, HeaderRect.Width - width_text, HeaderRect.Height)

            ' proccess
            Using img As Bitmap = My.Resources.status_bar_bg
                e.Graphics.DrawImageUnscaled(img, width_text + 15, 11, 160, 22)
            End Using

            Using img As Bitmap = My.Resources.status_bar1
                e.Graphics.DrawImageUnscaled(img, width_text + 22, 19, 146, 7)
            End Using

            Using img As Bitmap = My.Resources.status_bar2
                ' At 100% the fill is 146 px, the same width as the empty track. The Double is
                ' rounded into an Integer, so 50% gives 73 px and 33% gives 48.18, rounded to 48
                ' px.
                Dim size_bar As Integer = 1.46 * PercentageFinished
                Dim DestinationRect As New Rectangle(width_text + 22, 19, size_bar, 7)
                ' A destination only size_bar wide clips the full-length bitmap, so just its left
                ' part shows.
                e.Graphics.DrawImageUnscaledAndClipped(img, DestinationRect)
            End Using

            'draw percentage
            DrawRect = New Rectangle(HeaderRect.X + width_text + 160 + 20, HeaderRect.Y, HeaderRect.Width - width_text, HeaderRect.Height)

            DrawRect.Offset(0, -1)
            TextFormat = TextFormatFlags.VerticalCenter
            Using f As New Font(TextRenderer.DefaultFont.Name, 12, FontStyle)
                TextRenderer.DrawText(e.Graphics, PercentageFinished & "%", f, DrawRect, Color.Black, TextFormat)
            End Using


        Else
            HeaderRect = New Rectangle(0, 0, Width, Height - 15)

            Dim TextLeftOffset As Integer = 0
            ' Starts 13 px below the header top and leaves 180 px on the right for the payment
            ' amount and currency.
            DrawRect = New Rectangle(HeaderRect.X, HeaderRect.Y + 13, HeaderRect.Width - 180, HeaderRect.Height - 13)


            ' text 
            TextFormat = TextFormatFlags.VerticalCenter
            e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias
            Using f As New Font(TextRenderer.DefaultFont.Name, 16, FontStyle)
                TextRenderer.DrawText(e.Graphics, "Dokončeno", f, DrawRect, Color.Black, TextFormat)
                TextLeftOffset = TextRenderer.MeasureText("Dokončeno", f, DrawRect.Size, TextFormat).Width
            End Using

        End If

        ' draw currency name
        If PaymentValue > 0 Then

            Dim widthCurrency As Integer = 0
            FontStyle = Drawing.FontStyle.Regular
            TextFormat = TextFormatFlags.Right + TextFormatFlags.VerticalCenter
            Using f As New Font(TextRenderer.DefaultFont.Name, 12, FontStyle)
                widthCurrency = TextRenderer.MeasureText(PaymentCurrency, f).Width + 5

                DrawRect = New Rectangle(HeaderRect.X + HeaderRect.Width - widthCurrency, HeaderRect.Y, widthCurrency, HeaderRect.Height - 1)
                TextRenderer.DrawText(e.Graphics, PaymentCurrency, f, DrawRect, Color.Black, TextFormat)
            End Using

            'draw number rate
            Dim widthRate As Integer = 0
            FontStyle = Drawing.FontStyle.Bold
            TextFormat = TextFormatFlags.Right + TextFormatFlags.VerticalCenter
            Using f As New Font(TextRenderer.DefaultFont.Name, 12, FontStyle)
                ' Measured with the same format string and flags used for drawing, against a
                ' 1000×1000 bound so the control width does not limit it, plus 5 px padding.
                widthRate = TextRenderer.MeasureText(Format(PaymentValue, "# ### ##0.00"), f, New Size(1000, 1000), TextFormat).Width + 5

                DrawRect = New Rectangle(HeaderRect.X + HeaderRect.Width - widthRate - widthCurrency, HeaderRect.Y, widthRate, HeaderRect.Height - 1)
                TextRenderer.DrawText(e.Graphics, Format(PaymentValue, "# ### ##0.00"), f, DrawRect, Color.Black, TextFormat)
            End Using

            ' A 25 px slot just left of the amount holds the payment icon, drawn 14 px below the
            ' header top.
            DrawRect = New Rectangle(HeaderRect.X + HeaderRect.Width - 25 - widthRate - widthCurrency, HeaderRect.Y, 25, HeaderRect.Height)


            Using bmp As Bitmap = My.Resources.payed_task
                e.Graphics.DrawImageUnscaled(bmp, DrawRect.X, DrawRect.Y + 14, 18, 16)
            End Using
        End If

        Using p As New Pen(Color.FromArgb(225, 225, 225))
            ' The separator runs along the header's last pixel row, y = 44 at the fixed height of
            ' 60.
            e.Graphics.DrawLine(p, 0, HeaderRect.Height - 1, HeaderRect.Width, HeaderRect.Height - 1)
        End Using
    End Sub
   
End Class
