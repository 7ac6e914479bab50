''' <summary>
''' Záhlaví detailního okna: obrázek, nadpis, popis, tlačítko Možnosti (rozbalí nabídku
''' OptionsToolbarMenuKey ze správce nástrojů OptionsToolbarManager) a tlačítko Zpět, které
''' okno zavře.
''' </summary>
Public Class IxlezaCaptionForm
    Inherits IxlezaCaptionBase

    ''' <summary>
    ''' The options button starts hidden and appears only when OptionsVisible is set, so the getter
    ''' and the screen agree from construction onwards.
    ''' </summary>
    Private WithEvents BtnOptions As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 80, .Text = "Možnosti", .Visible = False}
    Private WithEvents BtnBack As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Left, .Width = 30, .Text = "<", .Visible = False}

    Public Sub New()
        MyBase.New()
        ' The image, caption and description controls are created here rather than at their
        ' declarations, and each gets its own dock side and width before it is added.
        ImgCaption = New Infragistics.Win.UltraWinEditors.UltraPictureBox With {.Dock = DockStyle.Left, .Width = 35}
        LblCaption = New Ixleza.Controls.ILabel With {.Dock = DockStyle.Left, .Width = 220, .Font = New Font("Tahoma", 11.0!, FontStyle.Bold)}
        LblDescription = New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill}
        ' WinForms docks controls from the last added to the first. So BtnOptions takes the right
        ' edge first, then the left side fills with back button, image and caption. The
        ' description fills whatever width remains between them.
        Me.Controls.Add(LblDescription)
        Me.Controls.Add(LblCaption)
        Me.Controls.Add(ImgCaption)
        Me.Controls.Add(BtnBack)
        Me.Controls.Add(BtnOptions)
        Me.BackColor = Color.White
        Me.Size = New Size(600, 35)
    End Sub

    ''' <summary>
    ''' One flag controls both the caption and the description label, so the two can't be shown or
    ''' hidden separately.
    ''' </summary>
    Public Property ViewCaption As Boolean
        Get
            Return iViewCaption
        End Get
        Set(ByVal value As Boolean)
            iViewCaption = value
            LblCaption.Visible = value
            LblDescription.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Starts True because both labels are visible when created.
    ''' </summary>
    Private iViewCaption As Boolean = True

    Public Property ViewImage As Boolean
        Get
            Return iViewImage
        End Get
        Set(ByVal value As Boolean)
            iViewImage = value
            ImgCaption.Visible = value
        End Set
    End Property
    Private iViewImage As Boolean = True

    Public Property ViewBackButtonControl As Boolean
        Get
            Return iViewBack
        End Get
        Set(ByVal value As Boolean)
            iViewBack = value
            BtnBack.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Both default to False, matching the hidden back and options buttons created above.
    ''' </summary>
    Private iViewBack As Boolean = False

    Public Property OptionsVisible As Boolean
        Get
            Return iOptionsVisible
        End Get
        Set(ByVal value As Boolean)
            iOptionsVisible = value
            BtnOptions.Visible = value
        End Set
    End Property
    Private iOptionsVisible As Boolean = False

    Public Property OptionsToolbarManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' An empty key counts as unset; together with a missing manager it makes the options button do
    ''' nothing.
    ''' </summary>
    Public Property OptionsToolbarMenuKey As String = ""

    Private Sub BtnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOptions.Click
        If OptionsToolbarManager Is Nothing OrElse OptionsToolbarMenuKey = "" Then Exit Sub
        ' The menu opens under the button's bottom-left corner. The point (0, Height) in button
        ' coordinates is converted to the screen, so a 35 px high button at screen (500, 100)
        ' shows its menu at (500, 135).
        OptionsToolbarManager.ShowPopup(OptionsToolbarMenuKey, BtnOptions.PointToScreen(New Point(0, BtnOptions.Height)))
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        ' Closes whichever form hosts this caption; while the control is not on a form, the click
        ' does nothing.
        If Me.FindForm IsNot Nothing Then Me.FindForm.Close()
    End Sub
End Class
