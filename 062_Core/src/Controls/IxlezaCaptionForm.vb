''' <summary>
''' Záhlaví detailního okna: obrázek, nadpis, popis, tlačítko Možnosti (rozbalí nabídku
''' OptionsToolbarMenuKey ze správce nástrojů OptionsToolbarManager) a tlačítko Zpět, které
''' okno zavře.
''' </summary>
Public Class IxlezaCaptionForm
    Inherits System.Windows.Forms.UserControl

    Private ImgCaption As New Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private LblCaption As New Ixleza.Controls.ILabel
    Private LblDescription As New Ixleza.Controls.ILabel
    Private WithEvents BtnOptions As New Ixleza.Controls.IStandardButton
    Private WithEvents BtnBack As New Ixleza.Controls.IStandardButton

    Public Sub New()
        MyBase.New()
        ImgCaption.Dock = DockStyle.Left
        ImgCaption.Width = 35
        LblCaption.Dock = DockStyle.Left
        LblCaption.Width = 220
        LblCaption.Font = New Font("Tahoma", 11.0!, FontStyle.Bold)
        LblDescription.Dock = DockStyle.Fill
        BtnOptions.Dock = DockStyle.Right
        BtnOptions.Width = 80
        BtnOptions.Text = "Možnosti"
        BtnOptions.Visible = False
        BtnBack.Dock = DockStyle.Left
        BtnBack.Width = 30
        BtnBack.Text = "<"
        BtnBack.Visible = False
        Me.Controls.Add(LblDescription)
        Me.Controls.Add(LblCaption)
        Me.Controls.Add(ImgCaption)
        Me.Controls.Add(BtnBack)
        Me.Controls.Add(BtnOptions)
        Me.BackColor = Color.White
        Me.Size = New Size(600, 35)
    End Sub

    Public Property AutoTranslate As Boolean = False

    Public Property Caption As String
        Get
            Return LblCaption.Text
        End Get
        Set(ByVal value As String)
            LblCaption.Text = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return LblDescription.Text
        End Get
        Set(ByVal value As String)
            LblDescription.Text = value
        End Set
    End Property

    Public Property Image As System.Drawing.Image
        Get
            Return CType(ImgCaption.Image, System.Drawing.Image)
        End Get
        Set(ByVal value As System.Drawing.Image)
            ImgCaption.Image = value
        End Set
    End Property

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
    Public Property OptionsToolbarMenuKey As String = ""

    Private Sub BtnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOptions.Click
        If OptionsToolbarManager Is Nothing OrElse OptionsToolbarMenuKey = "" Then Exit Sub
        OptionsToolbarManager.ShowPopup(OptionsToolbarMenuKey, BtnOptions.PointToScreen(New Point(0, BtnOptions.Height)))
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        If Me.FindForm IsNot Nothing Then Me.FindForm.Close()
    End Sub
End Class
