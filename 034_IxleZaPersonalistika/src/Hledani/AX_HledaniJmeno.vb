Namespace Hledani
Public Class AX_HledaniJmeno


    ''' <summary>
    ''' Carries the text as typed, empty included; nothing is trimmed or checked.
    ''' </summary>
    Public Event AX_ButtonFindPressed(ByVal FindText As String)


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Property Prop_FindText() As String
        Get
            Return Me.TxtFind.Text
        End Get
        Set(ByVal value As String)
            Me.TxtFind.Text = value
        End Set
    End Property

    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click

        ' --------------------------------------------
        ' Vyvolani eventu ktery zavola tlacitko Hledat
        ' ---------------------------------------------
        RaiseEvent AX_ButtonFindPressed(Me.TxtFind.Text)

    End Sub

    Private Sub AX_HledaniJmeno_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Height is pinned to the designer's 29 pixels, so only width changes survive a resize.
        Me.Height = 29
    End Sub

    Private Sub TxtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFind.KeyPress
        Select Case Asc(e.KeyChar)

            ' Enter reuses the click handler, so both raise the same event.
            Case 13

                ' ----------------------------------------
                ' Kdyz je stisknut Enter vyvola se hledani
                ' ----------------------------------------
                BtnFind_Click(sender, New System.EventArgs)

            ' Escape clears the box without raising a search.
            Case 27

                ' --------------------------------------------------------------------
                ' Kdyz je stisknuto ESCAPE tak se vymaze co si uzivatel vepsal do boxu
                ' --------------------------------------------------------------------
                Me.TxtFind.Text = ""

        End Select

    End Sub
End Class
End Namespace
