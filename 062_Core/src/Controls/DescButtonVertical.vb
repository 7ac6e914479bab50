''' <summary>
''' Popisek s tlacitkem pod nim (svisle): LabelText vysvetluje, ButtonText je na tlacitku,
''' stisk vyvola OnButtonclick.
''' </summary>
Public Class DescButtonVertical
    Inherits System.Windows.Forms.UserControl

    Public Enum ColorSchemes
        Office2007Blue
        Office2007Green
        Office2007Silver
    End Enum

    Public Event OnButtonclick()

    Private Lbl As New Label
    Private WithEvents Btn As New Button

    Public Sub New()
        MyBase.New()
        Btn.Dock = DockStyle.Bottom
        Lbl.Dock = DockStyle.Fill
        Me.Controls.Add(Lbl)
        Me.Controls.Add(Btn)
    End Sub

    Public Property ColorScheme As ColorSchemes = ColorSchemes.Office2007Blue
    Public Property TextLabelAppearance As Infragistics.Win.Appearance

    Public Property ButtonHeight As Integer
        Get
            Return Btn.Height
        End Get
        Set(ByVal value As Integer)
            Btn.Height = value
        End Set
    End Property

    Public Property ButtonText As String
        Get
            Return Btn.Text
        End Get
        Set(ByVal value As String)
            Btn.Text = value
        End Set
    End Property

    Public Property LabelText As String
        Get
            Return Lbl.Text
        End Get
        Set(ByVal value As String)
            Lbl.Text = value
        End Set
    End Property

    Private Sub Btn_Click(sender As Object, e As EventArgs) Handles Btn.Click
        RaiseEvent OnButtonclick()
    End Sub

End Class
