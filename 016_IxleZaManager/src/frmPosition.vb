Imports Core

Public Class frmPosition

    ''' <summary>
    ''' ID karty skladu pro editaci existující
    ''' </summary>
    Private iIDSkladKarta As Integer = -1
    ''' <summary>
    ''' ID skupiny skladu pro editaci
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDSklad As Integer = -1
    ''' <summary>
    ''' Nastavení umístění
    ''' </summary>
    Private iWHSLocationLevel As Setting.SettingForSkladProdukty.WHLocationLevel
    ''' <summary>
    ''' Shows locations of one stock card; the group and warehouse IDs stay -1.
    ''' </summary>
    Public Sub New(ByVal IDSkladKarta As Integer, ByVal WHSLocationLevel As Setting.SettingForSkladProdukty.WHLocationLevel)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSkladKarta = IDSkladKarta
        iWHSLocationLevel = WHSLocationLevel
        Nacist()
    End Sub
    ''' <summary>
    ''' Shows locations of a group in one warehouse; the card ID stays -1.
    ''' </summary>
    Public Sub New(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal WHSLocationLevel As Setting.SettingForSkladProdukty.WHLocationLevel)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSkupina = IDSkupina
        iIDSklad = IDSklad
        iWHSLocationLevel = WHSLocationLevel
        Nacist()
    End Sub
    Private Sub Nacist()
        ' Both location controls fill the same area, so the one not used is hidden. Other levels
        ' leave both visible and unloaded.
        Select Case iWHSLocationLevel
            Case Setting.SettingForSkladProdukty.WHLocationLevel.Polozka
                UmisteniSkupina1.Visible = False
                Umisteni1.Nacist(iIDSkladKarta)
            Case Setting.SettingForSkladProdukty.WHLocationLevel.Skupina
                Umisteni1.Visible = False
                UmisteniSkupina1.Nacist(iIDSkupina, iIDSklad)
        End Select


    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
