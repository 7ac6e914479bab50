' Loads the file records attached to one document from the FILES table and draws them as a
' self-painted list. The list has a title bar with an icon, a grey column-header strip, and one
' row per file showing name, type, size and date. Init(ID) must be called after construction: it
' switches on double-buffered user painting, stores the ID and fills Rows, which the Paint handler
' then reads. Column captions come from the Columns list built in the constructor, while the
' painted column widths are literal numbers in the Paint handler. After drawing, the control
' resizes its height to fit the number of rows, so it grows with its data instead of scrolling.
Imports System.Drawing.Drawing2D

Imports Core.Login
Imports Core.Login.NetLogin
Imports Core.Ciselniky.NetCiselniky
Imports Core.NETCore
Imports Core.NETCore.NetTypes
Imports Core.Shared
Imports Core.Shared.Enums
Imports Core.IO
Public Class ctlTaskPreviewFiles

    ''' <summary>
    ''' Column descriptor looked up by Key, with Name as the caption painted in the header strip.
    ''' The Paint handler uses its own literal widths, so changing Width alone does not move
    ''' anything on screen.
    ''' </summary>
    Private Class IColumn
        Public Property Key As String = ""
        Public Property Width As Integer = 50
        Public Property Name As String = ""

        Public Sub New(Key As String, Name As String)
            Me.Key = Key
            Me.Name = Name
        End Sub
    End Class
    ''' <summary>
    ''' One list row holding cell values by column key. Reading a key that was never set returns
    ''' Nothing instead of throwing, and setting an existing key overwrites its value.
    ''' </summary>
    Public Class IRow
        Public Property ID As Integer = -1
        Private Values As New SortedList(Of String, Object)
        ''' <summary>
        ''' Declared Default, so the paint code can index a row directly as Act("Soubor").
        ''' </summary>
        Public Default Property Value(Column As String) As Object
            Get
                If Values.ContainsKey(Column) Then
                    Return Values(Column)
                Else
                    Return Nothing
                End If
            End Get
            Set(value As Object)
                If Values.ContainsKey(Column) Then
                    Values(Column) = value
                Else
                    Values.Add(Column, value)
                End If
            End Set
        End Property

        Public Sub New(ID As Integer)
            Me.ID = ID
        End Sub
    End Class

    Private MainHeaderText As String = "Soubory"
    Private MainHeaderHeight As Integer = 30
    Private ColHeaderHeight As Integer = 25
    ''' <summary>
    ''' Each row takes RowHeight pixels. With 3 rows the content height is 30 + 25 + 3*30 = 145,
    ''' plus the bottom padding.
    ''' </summary>
    Private RowHeight As Integer = 30
    Private Columns As New SortedList(Of String, IColumn)
    ''' <summary>
    ''' Rows are keyed by database ID, so they paint in ascending ID order whatever order the query
    ''' returns. A repeated ID makes Rows.Add throw, which ends up in the Catch in Init.
    ''' </summary>
    Public Rows As New SortedList(Of Integer, IRow)
    ''' <summary>
    ''' Holds -1 until Init(ID) stores the document ID that the query filters on.
    ''' </summary>
    Private iID As Integer = -1
    Public Sub New()


        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()


        ' Paint looks up Columns("Soubor"), "FileType", "Size" and "Date" by key, so all four keys
        ' must be registered here or those lookups throw.
        Dim Col As New IColumn("Soubor", "Název souboru")
        With Col
            .Width = 250
        End With
        Columns.Add(Col.Key, Col)

        Col = New IColumn("FileType", "Typ")
        With Col
            .Width = 50
        End With
        Columns.Add(Col.Key, Col)

        Col = New IColumn("Size", "Velikost")
        With Col
            .Width = 50
        End With
        Columns.Add(Col.Key, Col)

        Col = New IColumn("Date", "Datum")
        With Col
            .Width = 90
        End With
        Columns.Add(Col.Key, Col)

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
    ''' <summary>
    ''' Public entry point that must run before any data appears. The style flags make all drawing
    ''' go through the Paint handler with double buffering.
    ''' </summary>
    Public Sub Init(ID As Integer)

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or _
        ControlStyles.UserPaint Or _
        ControlStyles.OptimizedDoubleBuffer, True)

        Me.DoubleBuffered = True

        iID = ID

        Init()
    End Sub

    ''' <summary>
    ''' Rows is cleared first, so calling this again replaces the list instead of appending to it.
    ''' </summary>
    Private Sub Init()

        Dim sqlcmdMain As New SqlClient.SqlCommand
        Dim sqlReader As SqlClient.SqlDataReader = Nothing
        sqlcmdMain.Connection = Core.NETCore.Database.Connection

        Try
            Rows.Clear()
            ' Keeps only records whose Deleted flag is null or 0 and that are attached to iID with
            ' attachment type 2002. The size is converted to text here and parsed back when each
            ' row is filled.
            sqlcmdMain.CommandText = "SELECT ID, 1 as Typ , F_Nazev as Nazev,F_Pripona as Popis,Datum_Insert, convert(nchar(15),F_Velikost) as Velikost " & _
                                     " FROM FILES WHERE isnull(Deleted,0)=0 AND AttachDocID=" & iID & " AND AttachDocType=" & 2002


            sqlReader = sqlcmdMain.ExecuteReader
            Dim ActID As Integer
            Dim Activity As IRow

            While sqlReader.Read()

                ActID = CInt(sqlReader("ID"))
                Activity = New IRow(ActID)
                With Activity
                    ' Appending "" turns a DBNull field into an empty string before Trim, so a
                    ' missing name or extension paints as blank text.
                    .Value("Soubor") = Trim(sqlReader("Nazev") & "")
                    .Value("FileType") = Trim(sqlReader("Popis") & "")
                    ' Val reads the leading number of the text, so "1234   " gives 1234 and a NULL
                    ' size (empty text) gives 0 before it is formatted.
                    .Value("Size") = Files.UI.FileSizeToString(CLng(Val(sqlReader("Velikost") & "")))
                    .Value("Date") = Format(sqlReader("Datum_Insert"), "dd.MM.yyy")
                End With
                Rows.Add(Activity.ID, Activity)
            End While
            sqlReader.Close()

        Catch ex As Exception
            ' Any failure, such as a connection error, a bad conversion or a duplicate ID, goes to
            ' the error handler and is not rethrown. Rows then keeps whatever was added before the
            ' failure.
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whatever the outcome, handing the reader and the command to Database.Close.
            Core.NETCore.Database.Close(sqlReader, sqlcmdMain)
        End Try
    End Sub


    Private Sub ctlTaskPreviewTeam_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim flags As TextFormatFlags = TextFormatFlags.Default
        Dim PaintRec As Rectangle
        Dim i As Integer = 0
        Dim txtStyle As FontStyle = FontStyle.Regular

        ''''''NAZEV
        Dim rHeader As New Rectangle(0, 0, Me.Width, MainHeaderHeight)
        ' The title text starts 30 px in, leaving room for the 24 px icon drawn at (4,4).
        PaintRec = New Rectangle(rHeader.X + 30, rHeader.Y, rHeader.Width - 30, rHeader.Height)
        Using imgIcon = My.Resources.attachement
            e.Graphics.DrawImageUnscaled(imgIcon, 4, 4, 24, 24)
        End Using
        flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
        Using fntValue As New Font("Calibri", 14, txtStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, MainHeaderText, fntValue, PaintRec, Color.Black, flags)
        End Using

        'NAME
        rHeader = New Rectangle(0, MainHeaderHeight, Me.Width, ColHeaderHeight)
        Using brsColBack As New SolidBrush(Color.FromArgb(225, 225, 225))
            e.Graphics.FillRectangle(brsColBack, rHeader)
        End Using

        '## Soubor
        Dim ColWidth As Integer = Me.Width - 50 - 50 - 90
        ' The name column gets whatever the three fixed columns leave: 50 + 50 + 90 = 190, so a
        ' 500 px wide control gives a 310 px name column.
        PaintRec = New Rectangle(rHeader.X, rHeader.Y, ColWidth, rHeader.Height)
        flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
        Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns("Soubor").Name, fntValue, PaintRec, Color.FromArgb(129, 129, 129), flags)
        End Using

        'FileType
        PaintRec = New Rectangle(rHeader.X + rHeader.Width - 50 - 50 - 90, rHeader.Y, 50, rHeader.Height)
        ' The columns are anchored to the right edge: FileType starts at Width-190, Size at
        ' Width-140 and Date at Width-90, each ending where the next begins.
        flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
        Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns("FileType").Name, fntValue, PaintRec, Color.FromArgb(129, 129, 129), flags)
        End Using

        'Size
        PaintRec = New Rectangle(rHeader.X + rHeader.Width - 50 - 90, rHeader.Y, 50, rHeader.Height)
        flags = TextFormatFlags.Right Or TextFormatFlags.VerticalCenter
        Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns("Size").Name, fntValue, PaintRec, Color.FromArgb(129, 129, 129), flags)
        End Using


        'Date
        PaintRec = New Rectangle(rHeader.X + rHeader.Width - 90, rHeader.Y, 90, rHeader.Height)
        flags = TextFormatFlags.Right Or TextFormatFlags.VerticalCenter
        Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns("Date").Name, fntValue, PaintRec, Color.FromArgb(129, 129, 129), flags)
        End Using

        For Each Act As IRow In Rows.Values
            ' Row i starts below both headers at y = 55 + i*30, so row 0 is drawn at 55 and row 1
            ' at 85.
            rHeader = New Rectangle(0, MainHeaderHeight + ColHeaderHeight + (i * RowHeight), Me.Width, RowHeight)

            '## Soubor
            PaintRec = New Rectangle(rHeader.X, rHeader.Y, ColWidth, rHeader.Height)
            flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
            Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, Act("Soubor"), fntValue, PaintRec, Color.Black, flags)
            End Using

            'FileType
            PaintRec = New Rectangle(rHeader.X + rHeader.Width - 50 - 50 - 90, rHeader.Y, 50, rHeader.Height)
            flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, Act("FileType"), fntValue, PaintRec, Color.Black, flags)
            End Using

            'Size
            PaintRec = New Rectangle(rHeader.X + rHeader.Width - 50 - 90, rHeader.Y, 50, rHeader.Height)
            flags = TextFormatFlags.Right Or TextFormatFlags.VerticalCenter
            Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, Act("Size"), fntValue, PaintRec, Color.Black, flags)
            End Using

            'Date
            PaintRec = New Rectangle(rHeader.X + rHeader.Width - 90, rHeader.Y, 90, rHeader.Height)
            flags = TextFormatFlags.Right Or TextFormatFlags.VerticalCenter
            Using fntValue As New Font("Calibri", 10, txtStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, Act("Date"), fntValue, PaintRec, Color.Black, flags)
            End Using

            ' Draw Line
            Using pen As New Pen(Color.FromArgb(225, 225, 225), 1.0F)
                ' The separator lies on the bottom edge of the row, which is also the top edge of
                ' the next row.
                e.Graphics.DrawLine(pen, 0, rHeader.Y + rHeader.Height, rHeader.Width, rHeader.Y + rHeader.Height)
            End Using

            i += 1

        Next


        ' The height is computed from the same constants used for drawing, so every row fits. It
        ' is assigned only when it differs, so a repaint after the resize leaves it unchanged.
        Dim newheight As Integer = MainHeaderHeight + ColHeaderHeight + (RowHeight * Rows.Count) + Me.Padding.Bottom
        If Me.Height <> newheight Then
            Me.Height = newheight
        End If

    End Sub

    ''' <summary>
    ''' Created with the control and declared WithEvents, so its events can be handled in this
    ''' class.
    ''' </summary>
    Private WithEvents FileSystem As New Files.File

    Public Sub Open()

    End Sub

End Class
