' A modal dialog that lets the user pick one of three searches for a number, or create a product
' group from that number. The constructor sets which search buttons are enabled. A chosen search
' closes the dialog with DialogResult OK and a code in Tag: 1, 2 or 3. A newly created group also
' closes it with OK but leaves Tag at -1, and Storno closes it with Cancel.
Imports Core.NETCore
Imports Core
Imports IxleZa.Manager.NETExtension

Public Class SecondFindOptions


    ''' <summary>
    ''' Holds the number passed to the constructor; its only use is as the first argument when a
    ''' group is created.
    ''' </summary>
    Private iSearchNumber As String = ""

    ''' <summary>
    ''' Konstruktor okna pro volbu hledání
    ''' </summary>
    ''' <param name="AllowMinicross">Povolení použít Minicross</param>
    ''' <param name="AllowCross">Povolení použít cross</param>
    ''' <param name="AllowTecDoc">Povolení použít TecDoc</param>
    ''' <param name="SearchNumber">Hledané číslo</param>
    Sub New(ByVal AllowMinicross As Boolean, ByVal AllowCross As Boolean, ByVal AllowTecDoc As Boolean, ByVal SearchNumber As String)
        InitializeComponent()
        Me.iSearchNumber = SearchNumber
        Me.AxCaption1.Caption = Translator.LocalizedString(151)
        Me.AxCaption1.Description = Translator.LocalizedString(152)
        If AllowMinicross Then
            Me.btnMinicross.Enabled = True
        Else
            Me.btnMinicross.Enabled = False
        End If

        If AllowCross Then
            Me.btnCross.Enabled = True
        Else
            Me.btnCross.Enabled = False
        End If

        If AllowTecDoc Then
            Me.btnTecDoc.Enabled = True
        Else
            Me.btnTecDoc.Enabled = False
        End If

    End Sub

    Private Sub btnAddSkupina_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSkupina.Click
        ' AddGroupFastMode returns the new group ID, and only a value above zero counts as
        ' success.
        Dim ID_Skupina As Long = Core.NETCore.Produkty.Skupina.GetNew.AddGroupFastMode(iSearchNumber, "", "", -1, "", 0.0, False, True, True)
        If ID_Skupina > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' When the ID is zero or negative, DialogResult is left at None, so the dialog stays
            ' open for another choice.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If


    End Sub

    Private Sub SecondFindOptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Tag is reset on every activation, so it only changes when a search button is clicked
        ' just before closing. Initial focus prefers Cross over Minicross, and TecDoc never
        ' receives it.
        Me.Tag = -1
        If Me.btnCross.Enabled Then
            Me.btnCross.Focus()
        ElseIf Me.btnMinicross.Enabled Then
            Me.btnMinicross.Focus()
        End If

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnMinicross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinicross.Click
        Me.Tag = 1
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCross.Click
        Me.Tag = 2
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnTecDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTecDoc.Click
        Me.Tag = 3
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub SecondFindOptions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Insert calls the add-group handler directly, so it behaves exactly like that button.
        If e.KeyCode = Keys.Insert Then
            btnAddSkupina_Click(sender, New EventArgs)
        End If
    End Sub
End Class
