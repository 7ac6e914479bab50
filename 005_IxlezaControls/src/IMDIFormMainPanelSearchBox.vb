''' <summary>
''' Hosts a borderless text editor inside a fixed-size panel that draws its own frame from image
''' resources. The constructor sets up the editor, docks it and adds it. The Layout handler forces
''' the panel's size, padding and transparent background. The Paint handler draws the frame's left
''' and right end pieces, a tiled middle and an icon, and its coordinates assume the 27-pixel height
''' and the padding set in Layout.
''' </summary>
Public Class IMDIFormMainPanelSearchBox
    Inherits System.Windows.Forms.Panel
    Friend WithEvents TxtMainSearch As New Ixleza.Controls.ITextEditor

    Public Sub New()
        MyBase.New()
        Me.DoubleBuffered = True
        With TxtMainSearch
            .Dock = DockStyle.Fill
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            .UseOsThemes = Infragistics.Win.DefaultableBoolean.False
            .UseAppStyling = False
            .AutoSize = False
            .NullText = "Vyhledat v systému..."
            .NullTextAppearance.ForeColor = Color.DimGray
            .NullTextAppearance.FontData.SizeInPoints = 8
            .Appearance.BackColor = Color.FromArgb(31, 43, 49)
            .Appearance.ForeColor = Color.White
            .Appearance.FontData.SizeInPoints = 10
            .AutoTranslate = True
        End With

        Me.Controls.Add(TxtMainSearch)
    End Sub

    Private Sub IMDIFormMainPanelSearchBox_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.BackColor = Color.Transparent
        ' The right padding of 30 keeps the docked editor clear of the icon drawn at Width - 25.
        ' At a width of 240 the icon spans x 215 to 231.
        Me.Padding = New Padding(12, 2, 30, 2)
        ' These run on every layout pass, so any size set from outside is put back to 240 by 27.
        Me.Height = 27
        Me.Width = 240
    End Sub

    Private Sub IMDIFormMainPanelSearchBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using wPic = My.Resources.main_search_left
            e.Graphics.DrawImageUnscaled(wPic, 0, 0, 14, 27)
        End Using

        Using wPic = My.Resources.main_search_right
            ' The right end piece starts 14 pixels from the right edge, at x 226 for a width of
            ' 240.
            e.Graphics.DrawImageUnscaled(wPic, Me.Width - 14, 0, 14, 27)
        End Using


        Using wPic = My.Resources.main_search_middle
            Using wBrush As New TextureBrush(wPic)
                ' The tiled middle fills the width between the two 14-pixel end pieces. At a width
                ' of 240 that is 212 pixels, starting at x 14.
                e.Graphics.FillRectangle(wBrush, 14, 0, Me.Width - 14 - 14, 27)
            End Using
        End Using

        Using wPic = My.Resources.main_search
            e.Graphics.DrawImageUnscaled(wPic, Me.Width - 25, 5, 16, 16)
        End Using
    End Sub
End Class
