' Vehicle-picking dialog: the constructor puts the start text in the search bar and loads matching
' vehicles, and each later search reloads the list. After the dialog returns, the caller reads the
' selected vehicle and customer IDs.
Imports Core
Imports Ixleza.Controls

Public Class frmVozidlaHledani

    Sub New(Hledat As String)
        InitializeComponent()
        Me.CtlSearchBar1.SearchText = hledat
        Me.CtlVozidlaHledani1.Nacist(hledat)
    End Sub
    Public ReadOnly Property IDVozidlo As Integer
        Get
            Return Me.CtlVozidlaHledani1.IxleZaGrid1.SelectedID
        End Get
    End Property
    Public ReadOnly Property IDPartner As Integer
        Get
            ' Reads the same grid selection as IDVozidlo, but from its CustomerID column.
            Return Me.CtlVozidlaHledani1.IxleZaGrid1.SelectedID("CustomerID")
        End Get
    End Property
    Private Sub frmVozidlaHledani_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Any ID below 1 counts as no vehicle chosen, so validation fails.
        If Me.CtlVozidlaHledani1.IxleZaGrid1.SelectedID < 1 Then
            UI.MsgboxTranslated("Není vybráno vozidlo.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Return
        End If
        Valid = True
    End Sub

    Private Sub CtlVozidlaHledani1_OnEdit() Handles CtlVozidlaHledani1.OnEdit
        ' The OK result tells the caller that IDVozidlo and IDPartner hold the chosen row.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CtlSearchBar1_OnSearch() Handles CtlSearchBar1.OnSearch
        Me.CtlVozidlaHledani1.Nacist(Me.CtlSearchBar1.SearchText)
    End Sub
End Class
