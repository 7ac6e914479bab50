' Shows every bank account from the bank and payment settings in a grid and lets the user pick
' one. The constructor stores the requested currency ID and then fills the grid through Nacist,
' which selects the first row. Confirming the form runs OnValidateForm, which rejects a missing
' selection. When the currency ID is above zero, a mismatch with the chosen account's currency
' needs the user to answer Yes. The Closing handler separately stops an OK close when no account
' is selected, and a double-click on a row confirms the dialog.
Imports System.ComponentModel
Imports Core.DesignPattern
Imports Core.NETCore.UI

''' <summary> Formulář pro výběr bankovního účtu </summary>
''' <remarks>
''' Master: klient
''' </remarks>
Public Class FrmVyberUctu
    ''' <summary>
    ''' Stays -1 unless the constructor sets it; any value of zero or less turns off the currency
    ''' check in OnValidateForm.
    ''' </summary>
    Dim iIDMena As Integer = -1 'Vstupní nastavení pro vybíranou měnu

    ''' <summary> Konstruktor vyvolávacího formuláře</summary>
    Public Sub New(ByVal IDMena As Integer)
        'Calling designed component
        Me.InitializeComponent()
        iIDMena = IDMena
        Me.Nacist()
    End Sub

#Region "Vlastní metody"
    Private Sub Nacist()
        Try
            Dim kolekceUctu As List(Of Core.Setting.Structures.BankUcet) = Core.Setting.SettingForBankaPokladnaUhrady.BankovniUcty
            Dim dt As New DataTable("Polozky")
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            dt.Columns.Add("Ucet", Type.GetType("System.String"))
            dt.Columns.Add("IBAN", Type.GetType("System.String"))
            dt.Columns.Add("Banka", Type.GetType("System.String"))
            dt.Columns.Add("Mena", Type.GetType("System.String"))
            ' Holds only an empty string; the bank icon is drawn through the cell appearance set
            ' in grd_InitializeRow.
            dt.Columns.Add("Image", Type.GetType("System.String"))

            Dim dr As DataRow
            For Each u As Core.Setting.Structures.BankUcet In kolekceUctu
                dr = dt.Rows.Add
                dr.Item("ID") = u.ID
                dr.Item("Ucet") = u.Ucet_Kompletni
                dr.Item("IBAN") = u.num_IBAN
                dr.Item("Banka") = u.NazevBanky
                dr.Item("Mena") = u.Mena
                dr.Item("Image") = ""

            Next

            Me.grd.DataSource = dt

            ' Opens the dialog with the first account already chosen; an empty list leaves nothing
            ' selected, and validation then refuses it.
            If Me.grd.Rows.Count > 0 Then Me.grd.Rows(0).Selected = True

        Catch ex As Exception
            ' Errors go to the shared handler instead of escaping the constructor, so the form can
            ' still open with an empty or partly filled grid.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


#End Region
#Region "Validace a kontroly"
    Private Sub AddPrikayPolozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only closes with an OK result are checked; a Cancel close passes whether or not an
        ' account is selected.
        If Me.DialogResult = Windows.Forms.DialogResult.OK AndAlso Me.grd.SelectedID = -1 Then
            e.Cancel = True
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán účet.", MsgBoxStyle.Information, Nothing, "")
            Me.grd.Focus()

            Exit Sub
        End If
    End Sub

    Private Sub FrmVyberUctu_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        'Pokud není vybrán účet
        If Me.grd.SelectedID = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán účet pro vytvoření příkazu.", MsgBoxStyle.Information, Nothing, "")
            Me.grd.Focus()
            Valid = False
            Exit Sub
        End If
        'Kontrola výběru účtu ve stejné měně
        If Me.iIDMena > 0 Then
            Dim bu As Core.Setting.Structures.BankUcet = Core.Setting.SettingForBankaPokladnaUhrady.DetailBankovnihoUctu(Me.grd.SelectedID)
            Dim iIDMenaUctu As Integer = bu.IDMena
            'Je bankovní účet nadefinován v jiné měně než doklad?
            If iIDMenaUctu <> iIDMena Then
                Dim res As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Vybraný účet je v měně " & Core.NETCore.WorldRegions.Currency.Currency(iIDMenaUctu).Zkratka & " a měna dokladů je " & Core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka & "." & vbCrLf & "Přejete si pokračovat?", MsgBoxStyle.YesNoCancel, Nothing, "")
                ' No and Cancel both keep the form open. For example, a euro account chosen for
                ' documents in another currency goes through only after Yes.
                If res <> MsgBoxResult.Yes Then
                    Valid = False
                    Exit Sub
                End If
            End If
        End If

    End Sub
#End Region
#Region "Ostatní události"
    'Přidání ikonky
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        ' The appearance is created on the first row and then shared by all later rows, so the
        ' image is loaded only once.
        If Not Me.grd.DisplayLayout.Appearances.Exists("BANKACC") Then
            Dim Appearance41 As New Infragistics.Win.Appearance("BANKACC")
            Appearance41.Image = My.Resources.bank_32
            Me.grd.DisplayLayout.Appearances.Add(Appearance41)
        End If
        e.Row.Cells("Image").Appearance = Me.grd.DisplayLayout.Appearances("BANKACC")
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout

    End Sub

#Region "Události gridu"

    'Dvojklik - Volá vzor BaseForm
    Private Sub grd_OnEdit() Handles grd.OnEdit
        ' A double-click confirms the dialog the same way the OK action does, so the same
        ' selection and currency checks apply.
        ConfirmDialog()
    End Sub

#End Region


#End Region

End Class
