' Shows one record from DOPRAVA_NakladoveListy, chosen by the ID passed to the constructor, and
' saves a corrected weight and Saturday-delivery flag for it. The constructor stores the ID and
' loads the record's series number, recipient name, weight and flag into the controls. Saving runs
' from the button or from Enter in the weight box: it parses and rounds the weight, then hands the
' weight and the checkbox state to Core.Doprava.Info. The form closes only when saving succeeds.
Imports Ixleza.Controls
Imports Core.NETCore

Imports System.Data.SqlClient

Public Class AddVaha
    Inherits Ixleza.Controls.IForm

    Public iID As Integer

    Public Sub New(ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iID = ID
        ' Must run after iID is assigned, or the query would look up ID 0.
        Call Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Funkce"

    ''' <summary>
    ''' Načte informace o nákladovém listě a zobrazí je
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Nacist()

        Dim RNLe As New SqlCommand
        Dim RSNLe As SqlClient.SqlDataReader = Nothing

        Try
            RNLe.Connection = Database.Connection

            RNLe.CommandText = "SELECT * FROM DOPRAVA_NakladoveListy WITH (NOLOCK) WHERE ID=@ID"
            RNLe.Parameters.AddWithValue("@ID", iID)
            RSNLe = RNLe.ExecuteReader
            If RSNLe.Read Then
                lbl_cislozasilky.Text = Trim("" & RSNLe("Ciselna_Rada") & "")
                lbl_prijemce.Text = Partneri.Partner.Nazev(RSNLe("ID_Prijemce"))
                TextBox1.Text = Trim("" & RSNLe("Hmotnost_Zasilky") & "")

                ' Any value other than 1, including a non-numeric one, leaves the checkbox
                ' cleared.
                If Val("" & RSNLe("Dorucit_Sobota") & "") = 1 Then
                    chkSobotniDoruceni.Checked = True
                Else
                    chkSobotniDoruceni.Checked = False

                End If

            End If



        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even when the query fails, so RSNLe may still be Nothing here.
            Call Database.Close(RSNLe, RNLe)
        End Try

    End Sub

    ''' <summary>
    ''' Provede uložení
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Ulozit() As Boolean

        Try

            Dim VahaT As String = TextBox1.Text

            ' Lets the implicit conversion below accept a dot under a decimal-comma culture, e.g.
            ' "12.345" becomes "12,345".
            If InStr(VahaT, ".") Then VahaT = VahaT.Replace(".", ",")

            Dim Vaha As Decimal = VahaT
            Dim VahaZ As Decimal
            Dim VahaZaokrouhlena As String
            ' Math.Round uses banker's rounding by default, so 12,345 becomes 12,34.
            VahaZ = Math.Round(Vaha, 2)

            VahaZaokrouhlena = VahaZ

            'nalej to no
            Core.Doprava.Info.PridatVahukNakladovemuListu(iID, VahaZaokrouhlena)
            Call Core.Doprava.Info.ZasilkaDorucitVSobotu(iID, Me.chkSobotniDoruceni.Checked)
            Return True
        Catch ex As Exception
            ' Any failure, such as a non-numeric weight, lands here and the function returns
            ' False, so the form stays open.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(170), MsgBoxStyle.Information, Nothing, "")
            TextBox1.SelectAll()
        End Try

    End Function

#End Region

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Ulozit() = True Then
            Me.Close()
        End If

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' AndAlso makes sure saving is attempted only when Enter was pressed.
        If e.KeyChar = Chr(13) AndAlso Ulozit() Then
            Me.Close()
        End If
    End Sub
End Class
