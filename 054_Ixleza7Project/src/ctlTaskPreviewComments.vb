' Loads the comments attached to one record from the database and paints them as a self-drawn,
' self-sizing list with a title, a grey column header and one word-wrapped row per comment.
' Callers pass the record ID to Init(ID), which stores it, enables resize redraw and double
' buffering, then runs the parameterless Init that fills Rows from a SQL reader. The Paint handler
' reads only Rows and Columns: it sizes each row from its measured comment text and finally sets
' the control's Height to the total, so the control fits its content. The column keys registered
' in the constructor are the same strings used for row values and header lookups.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Drawing2D
Imports Core.IO.Files

Public Class ctlTaskPreviewComments

#Region "Data Structures"

    ''' <summary>
    ''' Describes one header column: Key is the lookup key into Columns, and Name is the header
    ''' caption that Paint draws.
    ''' </summary>
    Private Class IColumn

        Property Key As String = ""
        Property Width As Integer = 50
        Property Name As String = ""

        Sub New(ByVal Key As String, ByVal Name As String)

            Me.Key = Key
            Me.Name = Name

        End Sub

    End Class

    ''' <summary>
    ''' Holds one comment: ID is the database row ID, and cell values are stored by column key so
    ''' Paint can read them with the same keys the constructor registered.
    ''' </summary>
    Public Class IRow

        Public Property ID As Integer = -1
        Public Property MeasuredHeight As Integer = 0
        Private Values As New SortedList(Of String, Object)

        Sub New(ByVal ID As Integer)

            Me.ID = ID

        End Sub

        ''' <summary>
        ''' Get returns Nothing for a key that was never set instead of throwing. Set adds the key
        ''' on first use and overwrites it afterwards, so assigning the same column twice keeps only
        ''' the last value.
        ''' </summary>
        Default Public Property Value(ByVal Column As String)
            Get

                If Values.ContainsKey(Column) Then

                    Return Values.Item(Column)

                Else
                    Return Nothing
                End If

            End Get
            Set(value)

                If Values.ContainsKey(Column) Then
                    Values.Item(Column) = value
                Else
                    Values.Add(Column, value)
                End If


            End Set
        End Property

    End Class

#End Region

#Region "Contructor"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim MainColumn As IColumn

        'Sloupec Komentář
        MainColumn = New IColumn("Comment", "Komentář")
        With MainColumn
            .Width = 250
        End With
        ' Paint later fetches captions with Columns.Item("Comment"), "UserName" and "Date", so
        ' these keys must stay registered or painting throws KeyNotFoundException.
        Me.Columns.Add(MainColumn.Key, MainColumn)

        'Sloupec Jméno
        MainColumn = New IColumn("UserName", "Přidal")
        With MainColumn
            .Width = 100
        End With
        Me.Columns.Add(MainColumn.Key, MainColumn)

        'Sloupec Datum
        MainColumn = New IColumn("Date", "Datum")
        With MainColumn
            .Width = 90
        End With
        Me.Columns.Add(MainColumn.Key, MainColumn)

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Titulek hlavního sloupce
    ''' </summary>
    Private MainHeaderText As String = "Komentáře"

    ''' <summary>
    ''' Výžka hlavičky
    ''' </summary>
    Private MainHeaderHeight As Integer = 30

    ''' <summary>
    ''' Výška řádku s algoritmem
    ''' </summary>
    Private ColHeaderHeight As Integer = 25

    ''' <summary>
    ''' Výška položek
    ''' </summary>
    Private RowHeight As Integer = 30

    ''' <summary>
    ''' Sloupce položek
    ''' </summary>
    Private Columns As New SortedList(Of String, IColumn)

    ''' <summary>
    ''' Položky úkolu
    ''' </summary>
    Public Rows As New SortedList(Of Integer, IRow)

#End Region

#Region "Functions - SQL"

    ''' <summary>
    ''' Načte položky
    ''' </summary>
    Private Sub Init()

        Dim oSQL As New SqlClient.SqlCommand
        Dim oRead As SqlClient.SqlDataReader = Nothing
        Dim MeasuredHeight As Integer
        Dim currentrow As IRow

        oSQL.Connection = Database.Connection

        Try

            ' Clearing first lets Init run again for a new ID without the Add below hitting keys
            ' that are already present.
            Rows.Clear()

            With oSQL
                .CommandText = "SELECT" & _
                               vbTab & vbTab & "POZNAMKY.ID , " &
                               vbTab & vbTab & vbTab & "isnull(WaitForPartner,0) as WaitForPartner, " & _
                               vbTab & vbTab & vbTab & "'' as ImgMain, " & _
                               vbTab & vbTab & vbTab & "POZNAMKY.ID_Doklad as TaskItem ,  " & _
                               vbTab & vbTab & vbTab & "POZNAMKY.Datum as Date ,  " & _
                               vbTab & vbTab & vbTab & "POZNAMKY.Poznamka as Text ,  " & _
                               vbTab & vbTab & vbTab & "v_Uzivatele_Jmeno.Uzivatel as UserName " & _
                               "FROM" & vbTab & vbTab & "POZNAMKY  " & _
                               vbTab & vbTab & vbTab & "LEFT JOIN v_Uzivatele_Jmeno ON v_Uzivatele_Jmeno.ID = POZNAMKY.ID_Uzivatel " & _
                               "WHERE" & vbTab & vbTab & "ID_Doklad=@ID_Doklad AND " & _
                               "           ID_Typ=" & 2002 & " " & _
                               "ORDER BY" & vbTab & "POZNAMKY.Datum Asc "

                .Parameters.AddWithValue("@ID_Doklad", iID)

                oRead = .ExecuteReader

                'Načtení komentářů
                While oRead.Read

                    Dim ID_Comment As Integer = CInt(oRead("ID"))
                    currentrow = New IRow(ID_Comment)

                    With currentrow
                        ' Appending "" turns a DBNull column, such as UserName when the LEFT JOIN
                        ' finds no user, into an empty string before Trim.
                        .Value("Comment") = Trim(oRead("Text") & "")
                        .Value("UserName") = Trim(oRead("UserName") & "")
                        ' The date is stored already formatted as text, so Paint draws it without
                        ' further conversion.
                        .Value("Date") = Format(oRead("Date"), "dd.MM.yyy")
                        .Value("WaitForPartner") = oRead("WaitForPartner")
                    End With

                    ' The key 1000000 - ID reverses the order, because SortedList iterates keys
                    ' ascending. IDs 5 and 9 become keys 999995 and 999991, so comment 9 is
                    ' painted first, which overrides the query's date order. A repeated ID would
                    ' make Add throw.
                    Me.Rows.Add(1000000 - currentrow.ID, currentrow)

                End While

                oRead.Close()

            End With

        Catch ex As Exception
            ' Errors are reported and swallowed, so Rows keeps whatever was read before the
            ' failure.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            ' Runs on both success and failure, so the reader and command are released either way.
            Database.Close(oRead, oSQL)

        End Try

    End Sub
#End Region

#Region "Painting"

    Private Sub ctlTaskPreviewTeam_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim TextFormatFlags As TextFormatFlags = TextFormatFlags.Default
        Dim Total_Height As Integer
        Dim FontSize As Integer
        Dim FontStyle As FontStyle = FontStyle.Regular

        'Vykreslení hlavičky
        Dim MainHeaderRect As New Rectangle(0, 0, Me.Width, Me.MainHeaderHeight)
        ' The text rectangle starts 30 px in, leaving room for the 24 px icon drawn at (4,4).
        Dim MainHeaderTextRect As New Rectangle(MainHeaderRect.X + 30, MainHeaderRect.Y, MainHeaderRect.Width - 30, MainHeaderRect.Height)

        Using bmp As Bitmap = My.Resources.comments
            e.Graphics.DrawImageUnscaled(bmp, 4, 4, 24, 24)
        End Using

        TextFormatFlags = TextFormatFlags.VerticalCenter

        Using font As New Font("Calibri", 14, FontStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Me.MainHeaderText, font, MainHeaderTextRect, Color.Black, TextFormatFlags)
        End Using

        'Vykreslení hlavičky se sloupci
        Dim ColHeaderRect As New Rectangle(0, Me.MainHeaderHeight, Me.Width, Me.ColHeaderHeight)

        Using SolidBrush As New SolidBrush(Color.FromArgb(225, 225, 225))
            e.Graphics.FillRectangle(SolidBrush, ColHeaderRect)
        End Using

        ' The comment column gets whatever remains after the fixed 100 px name column, the 90 px
        ' date column and a 25 px margin; a 500 px wide control leaves 285 px. The same width
        ' bounds both the measuring and the wrapping below, so the two agree.
        Dim CommentWidth As Integer = Me.Width - 100 - 90 - 25

        Dim ColCommentsRect As New Rectangle(ColHeaderRect.X, ColHeaderRect.Y, CommentWidth, ColHeaderRect.Height)

        TextFormatFlags = TextFormatFlags.VerticalCenter

        Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns.Item("Comment").Name, font, ColCommentsRect, Color.FromArgb(129, 129, 129), TextFormatFlags)
        End Using


        ' The name column occupies the 100 px just left of the 90 px date column, which sits at
        ' the right edge.
        Dim ColHeaderRect_UserName As New Rectangle((ColHeaderRect.X + ColHeaderRect.Width - 100 - 90), ColHeaderRect.Y, 100, ColHeaderRect.Height)

        TextFormatFlags = TextFormatFlags.VerticalCenter

        Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns.Item("UserName").Name, font, ColHeaderRect_UserName, Color.FromArgb(129, 129, 129), TextFormatFlags)
        End Using

        Dim ColHeaderRect_Date As New Rectangle((ColHeaderRect.X + ColHeaderRect.Width - 90), ColHeaderRect.Y, 90, ColHeaderRect.Height)

        TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Right

        Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
            TextRenderer.DrawText(e.Graphics, Columns.Item("Date").Name, font, ColHeaderRect_Date, Color.FromArgb(129, 129, 129), TextFormatFlags)
        End Using

        'Vykreslení komentářů
        Dim PosY As Integer = 0

        'Vykreslení jednotlivých položek podle načtení
        For Each currentrow As IRow In Me.Rows.Values

            ' Rows start below both headers, at 30 + 25 = 55 px, offset by the heights of the rows
            ' already drawn.
            Dim CommentRect As New Rectangle(0, (Me.MainHeaderHeight + Me.ColHeaderHeight) + PosY, Me.Width, Me.RowHeight)

            TextFormatFlags = TextFormatFlags.WordBreak

            Dim ActualRowHeight As Integer = RowHeight

            Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
                ' The height is measured at the same width the text will be wrapped to, plus 7 px
                ' of padding, and is never below RowHeight. A 45 px measurement gives 52; a 15 px
                ' measurement gives 22, which is raised to 30.
                ActualRowHeight = (TextRenderer.MeasureText(CStr(currentrow.Value("Comment")), font, New Size(CommentWidth, 500), TextFormatFlags).Height) + 7
                If ActualRowHeight < Me.RowHeight Then ActualRowHeight = Me.RowHeight
            End Using

            Dim CommentRect_Comment As New Rectangle(CommentRect.X, CommentRect.Y + 6, CommentWidth, ActualRowHeight)

            Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, CStr(currentrow.Value("Comment")), font, CommentRect_Comment, Color.Black, TextFormatFlags)
            End Using

            ' PosY advances by the measured height, so the next row starts below this row's
            ' wrapped comment.
            PosY += CommentRect_Comment.Height

            ' The name and date are placed at the top of the row using the fixed RowHeight, so
            ' only the comment column wraps.
            Dim CommentRect_UserName As New Rectangle((CommentRect.X + CommentRect.Width - 100 - 90), CommentRect.Y + 6, 100, CommentRect.Height)

            TextFormatFlags = TextFormatFlags.Default

            Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, CStr(currentrow.Value("UserName")), font, CommentRect_UserName, Color.Black, TextFormatFlags)
            End Using

            Dim CommentRect_WaitForPartnerIcon As New Rectangle((CommentRect.X + CommentRect.Width - (100) - 90), CommentRect.Y + 4, 100, CommentRect.Height)

            ' WaitForPartner comes from isnull(...,0) in the query, so a NULL column reads as 0
            ' and no icon is shown. With 1, an 18 px icon is drawn 20 px left of the name column.
            If currentrow.Value("WaitForPartner") = 1 Then
                Using bmp As Bitmap = My.Resources.customer_comment
                    e.Graphics.DrawImageUnscaled(bmp, CommentRect_WaitForPartnerIcon.X - 20, CommentRect_WaitForPartnerIcon.Y, 18, 18)
                End Using
            End If

            Dim CommentRect_Date As New Rectangle((CommentRect.X + CommentRect.Width - 90), CommentRect.Y + 6, 90, CommentRect.Height)

            TextFormatFlags = TextFormatFlags.Right

            Using font As New Font("Calibri", 10, FontStyle, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, CStr(currentrow.Value("Date")), font, CommentRect_Date, Color.Black, TextFormatFlags)
            End Using

            Using pen As New Pen(Color.FromArgb(225, 225, 225), 1)
                ' The separator is drawn at the bottom of the row's actual height, not at
                ' RowHeight.
                e.Graphics.DrawLine(pen, 0, (CommentRect.Y + ActualRowHeight), CommentRect.Width, (CommentRect.Y + ActualRowHeight))
            End Using

        Next


        ' The total is the row heights plus both headers, the bottom padding and 15 px.
        Total_Height = PosY + Me.MainHeaderHeight + Me.ColHeaderHeight + Me.DefaultPadding.Bottom + 15

        ' Resizing from inside Paint triggers another paint through ResizeRedraw. On that second
        ' pass the height already matches, so the comparison skips the resize and painting does
        ' not loop.
        If Me.Height <> Total_Height Then Me.Height = Total_Height

    End Sub

#End Region

#Region "Properties and Subs"

    ''ObjektovySystem
    Private WithEvents FileSystem As New File
    ''' <summary>
    ''' ID of the record whose comments are loaded; it is -1 until Init(ID) is called.
    ''' </summary>
    Private iID As Integer = -1

    Sub Init(ByVal ID As Integer)

        ' ResizeRedraw repaints on every size change, which is needed because row wrapping depends
        ' on Width. Double buffering avoids flicker during that full redraw.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.DoubleBuffered = True

        ' This is stored before calling Init() because the query reads iID as its parameter.
        iID = ID

        Init()


    End Sub

    Sub Open()

    End Sub

#End Region

End Class
