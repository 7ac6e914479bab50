' Lets the user confirm or change an exchange rate for one partner's foreign currency, then
' recalculates that partner's competitor price list. The constructor shows the currency
' abbreviation and preloads the rate. The buttons only set DialogResult and close. The FormClosing
' handler does the work: on OK it validates and runs the UPDATE, or cancels the close.
Imports Core.Shared.WorldRegions.ExchangeRates
Imports Core.NETCore.Partneri
Imports Core.NETCore

Public Class frmConcurencyPriceList_Recount
    ''' <summary>
    ''' Stays -1 until the constructor runs; the UPDATE filters on it.
    ''' </summary>
    Private iIDPartner As Integer = -1 ' ID KONKRETNIHO Partnera

    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()   ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner

        lblMenaCizi.Text = Partner.Currency(IDPartner).Zkratka
        nmKurz.Value = GetExchnageRate2(UsingTypes.Concurence_fromCurrency_ToForMat, Partner.Currency(IDPartner).ID, iIDPartner).exRate

    End Sub
#Region " Ovlada prvky"

#Region " Pozice a Velikost formu"
   


#End Region

#Region "Udalosti prihlasek a zavisosti ovladacich prvku"
    ' Uzavre formular ako zrusit
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Closing raises FormClosing, where the update actually happens.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

#End Region
#Region "Kod"
    Private Sub frmConcurencyPriceList_Recount_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' A failed validation cancels the close, so the dialog stays open for correction.
            If ValidateForm() Then
                ' Updates every row of this partner, e.g. rate 25.5 and Cena_Cizi 10 give Cena 255
                ' and Kurz 25.5.
                Dim command As New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty_ConcurencyPriceList" & _
                            " SET        Cena=Cena_Cizi * " & cSQLnum(CDbl(nmKurz.Value)) & "," & _
                            "            Kurz=" & cSQLnum(CDbl(nmKurz.Value)) & _
                            " WHERE      ID_Partner=" & iIDPartner, Database.Connection)
                command.ExecuteNonQuery()
                Database.Close(command)
            Else
                ' Validace selhala, zustan ve forme
                e.Cancel = True
            End If
        End If
    End Sub
#End Region
#Region " Nový způsob "

    Private Function ValidateForm() As Boolean
        ' A zero rate would set every Cena to zero, so it is rejected.
        If nmKurz.Value = 0.0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(142), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1, Nothing, "")

            Return False
        Else
            Return True

        End If

    End Function

#End Region

End Class
