' A WinForms control that lists the team members assigned to a task item as a small table. The
' constructor defines four columns by key. Init(ID) queries the users joined to the task's team
' table and fills Rows with one IRow per user, deriving a status code of 0, 25 or 100 from the
' Started and Finished columns. Paint draws a title bar with an icon, a grey column header and one
' line per row, picks a status image per code, then resizes the control so every row fits. IRow
' keeps cell values by column key, and the loader and Paint must use the same keys.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient

Public Class ctlTaskPreviewTeam

    Dim MainHeaderText As String = "Tým"
    Dim MainHeaderHeight As Integer = 30
    Dim ColHeaderHeight As Integer = 25
    Dim RowHeight As Integer = 30
    ''' <summary>
    ''' Sorted by key string, but Paint looks up each column by key, so the sort order does not set
    ''' the on-screen column order.
    ''' </summary>
    Dim Columns As New SortedList(Of String, IColumn)
    ''' <summary>
    ''' Keyed by user ID, so Paint walks the rows in ascending ID order. A second row with the same
    ''' ID makes Add throw.
    ''' </summary>
    Public Rows As New SortedList(Of Integer, IRow)
    Private iID As Integer = -1
    
    Public Sub New()

        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()

        Dim Col As IColumn = Nothing

        ' Each key here is also the key the loader writes into IRow and Paint reads back, so a
        ' rename must be made in all three places.
        Col = New IColumn("Uzivatel", "Člen týmu") With {.Width = 250}
        Columns.Add(Col.Key, Col)

        Col = New IColumn("Description", "Popis") With {.Width = 250}
        Columns.Add(Col.Key, Col)

        Col = New IColumn("PlanedHours", "Čas") With {.Width = 30}
        Columns.Add(Col.Key, Col)

        Col = New IColumn("Status", "Stav") With {.Width = 50}
        Columns.Add(Col.Key, Col)
    End Sub

    ''' <summary>
    ''' Initialization preview team
    ''' </summary>
    ''' <param name="ID">Id task item</param>
    ''' <remarks></remarks>
    Public Sub Init(ByVal ID As Integer)
        SetStyle(ControlStyles.ResizeRedraw, True)
        DoubleBuffered = True

        Me.iID = ID

        Init()
    End Sub

    Private Sub Init()

        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Try
            ' Clearing first means a repeated Init call reloads the list instead of appending to
            ' it.
            Rows.Clear()

            Dim txt As String
            ' The inner join on PROJECT_Items_Team with IDTaskItem = @ID limits the result to
            ' users who have a team row for this task. @ID appears twice in the text but is
            ' supplied once.
            txt = "SELECT" & vbCrLf & _
                    "		v_UZIVATELE_Jmeno.ID, " & vbCrLf & _
                    "			CASE WHEN Team.IDUser is not null THEN 1 ELSE 0 END as Active, " & vbCrLf & _
                    "			v_UZIVATELE_Jmeno.Uzivatel, " & vbCrLf & _
                    "			Team.Description as Description, " & vbCrLf & _
                    "			Team.PlanedHours as PlanedHours, " & vbCrLf & _
                    "			Team.Started as Started, " & vbCrLf & _
                    "			Team.Finished as Finished" & vbCrLf & _
                    " FROM" & vbCrLf & _
                    "		v_UZIVATELE_Jmeno " & vbCrLf & _
                    "			JOIN " & vbCrLf & _
                    "			PROJECT_Items_Team Team on Team.IDUser=v_UZIVATELE_Jmeno.ID AND Team.IDTaskItem=@ID" & vbCrLf & _
                    " WHERE" & vbCrLf & _
                    "		(v_UZIVATELE_Jmeno.Je_Uzivatel=1 AND " & vbCrLf & _
                    "			v_UZIVATELE_Jmeno.Je_Archivovan=0) " & vbCrLf & _
                    "			OR v_UZIVATELE_Jmeno.ID in (SELECT IDUser FROM PROJECT_Items_Team WHERE IDTaskItem=@ID ) " & vbCrLf & _
                    " ORDER BY" & vbCrLf & _
                    "	v_UZIVATELE_Jmeno.Uzivatel "

            cmd.CommandText = txt
            cmd.Parameters.AddWithValue("@ID", iID)
            rd = cmd.ExecuteReader()
            While rd.Read
                Dim IDItem As Integer = rd("ID")
                Dim Team As New IRow(IDItem)
                With Team
                    .Value("Uzivatel") = Trim(rd("Uzivatel") & "")
                    .Value("Description") = Trim(rd("Description") & "")
                    .Value("PlanedHours") = Trim(rd("PlanedHours") & "")
                    .Value("Uzivatel") = Trim(rd("Uzivatel") & "")
                    ' Status is 0 when Started is NULL, 25 when Started is set and Finished is
                    ' NULL, and 100 when both are set. A row with Finished but no Started falls
                    ' into the first branch and gets 0.
                    If IsDBNull(rd("Started")) Then
                        .Value("Status") = 0
                    ElseIf Not IsDBNull(rd("Started")) And IsDBNull(rd("Finished")) Then
                        .Value("Status") = 25
                    ElseIf Not IsDBNull(rd("Started")) And Not IsDBNull(rd("Finished")) Then
                        .Value("Status") = 100
                    End If

                End With
                ' If a user has two team rows for this task, this Add throws, the handler below
                ' reports it, and only the rows added before it remain.
                Rows.Add(Team.ID, Team)
            End While
            rd.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rd, cmd)
        End Try

    End Sub

    Private Sub ctlTaskPreviewTeam_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim TextFormat As TextFormatFlags = TextFormatFlags.Default
        Dim HeaderRect, RowRect As Rectangle
        Dim RowIndex As Integer = 0
        Dim FontStyle As FontStyle = Drawing.FontStyle.Regular

        ' The title bar is 30 px tall, with its text starting at x = 30, right of the 24×24 icon
        ' drawn at (4, 4).
        HeaderRect = New Rectangle(0, 0, Width, MainHeaderHeight)
        RowRect = New Rectangle(HeaderRect.X + 30, HeaderRect.Y, HeaderRect.Width - 30, HeaderRect.Height)

        ' Draw image.
        Using bmp As Bitmap = My.Resources.team
            e.Graphics.DrawImageUnscaled(bmp, 4, 4, 24, 24)
        End Using

        ' Draw text.
        TextFormat = TextFormatFlags.VerticalCenter
        Using f As New Font(TextRenderer.DefaultFont.Name, 14, FontStyle)
            TextRenderer.DrawText(e.Graphics, MainHeaderText, f, RowRect, Color.Black, TextFormat)
        End Using

        'Draw column header
        HeaderRect = New Rectangle(0, MainHeaderHeight, Width, ColHeaderHeight)
        Using b As New SolidBrush(Color.FromArgb(225, 225, 225))
            e.Graphics.FillRectangle(b, HeaderRect)
        End Using

        ' The two text columns split the width left after the 30 px hours and 50 px status columns.
        ' For example, a width of 400 gives (400 - 80) / 2 = 160 px each.
        Dim widthCol As Integer = CInt((Me.Width - 30 - 50) / 2)
        RowRect = New Rectangle(HeaderRect.X, HeaderRect.Y, widthCol, HeaderRect.Height)
        TextFormat = TextFormatFlags.VerticalCenter
        ' Header captions use the control's own font size less one point, in grey.
        Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size - 1, FontStyle)
            TextRenderer.DrawText(e.Graphics, Columns("Uzivatel").Name, f, RowRect, Color.FromArgb(129, 129, 129), TextFormat)
        End Using

        RowRect = New Rectangle(HeaderRect.X + widthCol, HeaderRect.Y, widthCol, HeaderRect.Height)
        TextFormat = TextFormatFlags.VerticalCenter
        Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size - 1, FontStyle)
            TextRenderer.DrawText(e.Graphics, Columns("Description").Name, f, RowRect, Color.FromArgb(129, 129, 129), TextFormat)
        End Using

        ' The hours column is the 30 px just left of the 50 px status column at the right edge.
        RowRect = New Rectangle(HeaderRect.X + HeaderRect.Width - 30 - 50, HeaderRect.Y, 30, HeaderRect.Height)
        TextFormat = TextFormatFlags.VerticalCenter
        Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size - 1, FontStyle)
            TextRenderer.DrawText(e.Graphics, Columns("PlanedHours").Name, f, RowRect, Color.FromArgb(129, 129, 129), TextFormat)
        End Using

        RowRect = New Rectangle(HeaderRect.X + HeaderRect.Width - 50, HeaderRect.Y, 50, HeaderRect.Height)
        TextFormat = TextFormatFlags.Right + TextFormatFlags.VerticalCenter
        Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size - 1, FontStyle)
            TextRenderer.DrawText(e.Graphics, Columns("Status").Name, f, RowRect, Color.FromArgb(129, 129, 129), TextFormat)
        End Using

        'Draw rows
        For Each Team As IRow In Rows.Values
            ' Rows start under the 30 px title and 25 px column header. For example, index 2 gets
            ' y = 30 + 25 + 2 × 30 = 115.
            HeaderRect = New Rectangle(0, MainHeaderHeight + ColHeaderHeight + (RowIndex * RowHeight), Width, RowHeight)

            'uzivatel
            RowRect = New Rectangle(HeaderRect.X, HeaderRect.Y, widthCol, HeaderRect.Height)
            ' Draw text.
            TextFormat = TextFormatFlags.VerticalCenter
            Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size, FontStyle)
                TextRenderer.DrawText(e.Graphics, Team.Value("Uzivatel"), f, RowRect, Color.Black, TextFormat)
            End Using

            'popis
            RowRect = New Rectangle(HeaderRect.X + widthCol, HeaderRect.Y, widthCol, HeaderRect.Height)
            ' Draw text.
            TextFormat = TextFormatFlags.VerticalCenter
            Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size, FontStyle)
                TextRenderer.DrawText(e.Graphics, Team.Value("Description"), f, RowRect, Color.Black, TextFormat)
            End Using

            'cas
            RowRect = New Rectangle(HeaderRect.X + HeaderRect.Width - 30 - 50, HeaderRect.Y, 30, HeaderRect.Height)
            ' Draw text.
            TextFormat = TextFormatFlags.VerticalCenter
            Using f As New Font(TextRenderer.DefaultFont.Name, Font.Size, FontStyle)
                TextRenderer.DrawText(e.Graphics, Team.Value("PlanedHours"), f, RowRect, Color.Black, TextFormat)
            End Using

            'stav
            RowRect = New Rectangle(HeaderRect.X + HeaderRect.Width - 50, HeaderRect.Y, 50, HeaderRect.Height)
            TextFormat = TextFormatFlags.Right + TextFormatFlags.VerticalCenter
            ' Only the location of this rectangle is used by DrawImageUnscaled, so the offset
            ' moves the status image 20 px right and 3 px down within the cell.
            RowRect.Offset(20, 3)
            ' Status was stored as an Integer, and Val turns it back into a number. Codes other
            ' than 0, 25 and 100 draw no image.
            Dim status As Double = Val(Team.Value("Status") & "")
            If status = 0 Then
                Using bmp As Bitmap = My.Resources.proces01
                    e.Graphics.DrawImageUnscaled(bmp, RowRect)
                End Using
            ElseIf status = 25 Then
                Using bmp As Bitmap = My.Resources.proces02
                    e.Graphics.DrawImageUnscaled(bmp, RowRect)
                End Using
            ElseIf status = 100 Then
                Using bmp As Bitmap = My.Resources.proces05
                    e.Graphics.DrawImageUnscaled(bmp, RowRect)
                End Using
            End If

            Using p As New Pen(Color.FromArgb(225, 225, 225), 1)
                e.Graphics.DrawLine(p, 0, HeaderRect.Y + HeaderRect.Height, HeaderRect.Width, HeaderRect.Y + HeaderRect.Height)
            End Using

            RowIndex += 1
        Next

        ' The content height is 55 px of headers plus 30 px per row plus the bottom padding, e.g.
        ' 145 for three rows with no padding. Changing Height triggers another resize and repaint,
        ' and the inequality check stops that once the height matches.
        Dim NewHeight As Integer = MainHeaderHeight + ColHeaderHeight + RowHeight * Rows.Count + Padding.Bottom
        If Height <> NewHeight Then
            Height = NewHeight
        End If
    End Sub

    Private Function GetFlags() As TextFormatFlags
        ' Word ellipsis truncates text that does not fit at a word boundary, and the text is
        ' centred vertically.
        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter + TextFormatFlags.WordEllipsis
        Return flags
    End Function

    Private Function GetFont() As Font
        Dim f As Font
        Dim FontStyle As FontStyle = Drawing.FontStyle.Regular
        ' A new Font is created on every call, so the caller owns it and must dispose it.
        f = New Font("Calibri", 9, FontStyle, GraphicsUnit.Point)
        Return f
    End Function

    ''' <summary>
    ''' Pole
    ''' </summary>
    ''' <remarks></remarks>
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
    ''' Radek
    ''' </summary>
    ''' <remarks></remarks>
    Public Class IRow
        ''' <summary>
        ''' Holds the user ID from the query, which is also the row's key in Rows.
        ''' </summary>
        Public Property ID As Integer = -1
        Private Values As New SortedList(Of String, Object)

        Public Sub New(ID As Integer)
            Me.ID = ID
        End Sub

        ''' <summary>
        ''' The default property lets rows be written as Team("Key"). Reading an unset key returns
        ''' Nothing, and writing an existing key overwrites it, so the last assignment wins.
        ''' </summary>
        Default Public Property Value(Column As String) As Object
            Get
                If Values.ContainsKey(Column) Then Return Values.Item(Column)
                Return Nothing
            End Get
            Set(ByVal NewValue As Object)
                If Values.ContainsKey(Column) Then
                    Values.Item(Column) = NewValue
                Else
                    Values.Add(Column, NewValue)
                End If
            End Set
        End Property
    End Class
End Class
