' Styles an Infragistics splitter as a 10-pixel-high bar on a bitmap background, with a grip image
' drawn centred in it.
Imports Infragistics.Win.Misc

Public Class IMDISplitterHorizontal : Inherits UltraSplitter

#Region " Header Items "

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Reapplies the style on every layout pass, so settings made in the designer or in code are
    ''' overwritten and the height returns to 10.
    ''' </summary>
    Private Sub IMDISplitterVertical_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout

        'US Don't use any border on this splitter (Horizontal, Vertical)
        Me.DoubleBuffered = True

        Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        If Appearance.ImageBackground Is Nothing Then Appearance.ImageBackground = My.Resources.base_bg
        Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UseAppStyling = False

        Me.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

        Me.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.Default

        Me.Height = 10

    End Sub
    ''' <summary>
    ''' Centres the grip using integer division: a width of 200 with a 30-pixel image gives lX = 85.
    ''' </summary>
    Private Sub IMDISplitter_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Using bPic As Bitmap = My.Resources.tecky_vodorovne
            Dim lX As Integer = (Me.Width - bPic.Width) \ 2
            Dim lY As Integer = (Me.Height - bPic.Height) \ 2
            e.Graphics.DrawImage(bPic, lX, lY)
        End Using

    End Sub

    Private Sub IMDISplitterHorizontal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Invalidate()
    End Sub

#End Region

End Class
