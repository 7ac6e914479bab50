' A dialog that changes the exchange rate and foreign currency of one order. The constructor reads
' the order's current rate and currencies into the form. Picking another currency afterwards
' fetches a fresh selling rate into the rate field. Closing with OK validates the input, then
' recalculates the order's items and, only if that succeeds, rewrites the order header. The Loaded
' flag stops the currency combo's change handler from overwriting the stored rate while the
' constructor fills the list.
Imports Core.NETCore.UI
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Ciselniky

Public Class frmZmenaKurzu

    ''' <summary>
    ''' Stays -1 until the constructor sets the order being edited.
    ''' </summary>
    Private iIDObjednavka As Integer = -1
    ''' <summary>
    ''' False until Nacist has finished, so cboMenaNova_ValueChanged ignores the change raised when
    ''' the list is filled with a preselected currency.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' ID_Mena of the order; Ulozit compares the new selection against it to decide which rate to
    ''' store.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Rate as loaded, rounded to four decimals and shown as the original rate.
    ''' </summary>
    Private iKurz As Double = 1


    Public Sub New(IDObjednavka As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.iIDObjednavka = IDObjednavka
        ' Must run before Loaded becomes True.
        Nacist()
        Loaded = True
    End Sub

#Region "Metody objektu"

    Private Sub Nacist()
        Dim cmd As New System.Data.SqlClient.SqlCommand
        Dim dtr As SqlDataReader = Nothing

        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT * from OBJEDNAVKY with (nolock) where ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iIDObjednavka)
            dtr = cmd.ExecuteReader
            If dtr.Read Then
                ' Appending "" turns DBNull into an empty string before conversion; rounding keeps
                ' four decimals, e.g. 25.123456 becomes 25.1235 and is shown as "25.1235".
                iKurz = Math.Round(cSysnum(dtr("Kurz") & ""), 4)
                iIDMena = CInt(Val(dtr("ID_Mena") & ""))
                lblKurzPuvodni.Text = Format(iKurz, "#0.0000")
                nm_Kurz2.Value = Math.Round(cSysnum(dtr("Kurz") & ""), 4)
                lblMenaPuvodni.Text = Currency.Currency(CInt(Val(dtr("ID_MenaCizi") & ""))).Zkratka
                ' Preselects ID_MenaCizi when it is at least 1, otherwise ID_Mena when at least 1,
                ' otherwise the main trading currency from settings; Val of an empty value gives
                ' 0, so a null column falls through.
                If Val(dtr("ID_MenaCizi") & "") < 1 Then
                    If Val(dtr("ID_Mena") & "") < 1 Then
                        Ciselnik.FillList(19, cboMenaNova, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Else
                        Ciselnik.FillList(19, cboMenaNova, 2, CInt(Val(dtr("ID_Mena") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    End If
                Else
                    Ciselnik.FillList(19, cboMenaNova, 2, CInt(Val(dtr("ID_MenaCizi") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Closes the reader and command whether or not the query failed.
            Database.Close(dtr, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New System.Data.SqlClient.SqlCommand

        cmd.Connection = Database.Connection
        Try
            ' Nejdrive projedeme polozky a zmenime jejich kurz
            If Objednavka.PrepocetPolozekKurzem(iIDObjednavka, CInt(IIf(optPonechatCizi.Checked = True, Objednavka.ZpusbZmenyKurzu.ZachovatCizMenu, Objednavka.ZpusbZmenyKurzu.ZachovatZakladniMenu)), CDbl(nm_Kurz2.Value)) = True Then
                ' Provedeme pouze zmena meny
                If (iIDMena <> cboMenaNova.SelectedItem.DataValue) And (cboMenaNova.SelectedItem.DataValue > 0) Then
                    ' A positive currency different from ID_Mena is saved together with the rate
                    ' typed or fetched in nm_Kurz2.
                    cmd.CommandText = "UPDATE		OBJEDNAVKY SET			ID_MenaCizi=@ID_MenaCizi, " & _
                                    "					Kurz=@Kurz " & _
                                    "WHERE		ID=@ID"
                    cmd.Parameters.AddWithValue("@ID_MenaCizi", cboMenaNova.SelectedItem.DataValue)
                    cmd.Parameters.AddWithValue("@Kurz", CDbl(nm_Kurz2.Value))
                    cmd.Parameters.AddWithValue("@ID", iIDObjednavka)
                Else
                    ' If the selection equals ID_Mena, or its value is not positive, the rate is
                    ' saved as 1.
                    cmd.CommandText = "UPDATE	OBJEDNAVKY SET			ID_MenaCizi=@ID_MenaCizi, " & _
                                    "					Kurz=@Kurz " & _
                                    "WHERE		ID=@ID"
                    cmd.Parameters.AddWithValue("@ID_MenaCizi", cboMenaNova.SelectedItem.DataValue)
                    cmd.Parameters.AddWithValue("@Kurz", CDbl(1))
                    cmd.Parameters.AddWithValue("@ID", iIDObjednavka)
                End If
                ' Reached only when the item recalculation returned True; otherwise the header
                ' keeps its old currency and rate.
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a currency value of at least 1 and a rate other than zero, focusing the offending
    ''' control; a negative rate still passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If cboMenaNova.SelectedItem Is Nothing OrElse cboMenaNova.SelectedItem.DataValue < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Měna je povinná.", MsgBoxStyle.Information, Nothing, "")
            cboMenaNova.Focus()
            Return False
        End If

        If nm_Kurz2.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Kurz nesmí být roven nule.", MsgBoxStyle.Information, Nothing, "")
            nm_Kurz2.Focus()
            nm_Kurz2.SelectAll()
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Udalosti objektu"

    ''' <summary>
    ''' Saving happens here rather than in BtnOK_Click. If validation fails, DialogResult is reset
    ''' and the close cancelled so the user can correct the input. Errors inside Ulozit are handled
    ''' there, so the form still closes.
    ''' </summary>
    Private Sub frmZmenaKurzu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        End If
    End Sub

#Region "Stisky tlacitek"

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Combo"

    Private Sub cboMenaNova_ValueChanged(sender As Object, e As EventArgs) Handles cboMenaNova.ValueChanged
        If Me.Loaded = False Then Exit Sub
        Try
            ' Replaces the rate with the selling rate for the chosen currency, the current time
            ' and the order's contact, discarding anything typed before.
            Me.nm_Kurz2.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Objednavky, CInt(Me.cboMenaNova.SelectedItem.DataValue), Now(), Objednavka.IDKontakt(Me.iIDObjednavka)).exRateSell
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally

        End Try
    End Sub

#End Region

#End Region
End Class
