' A dialog for changing the currency and the two exchange rates (trading and accounting) of one
' DOKLADY record. The constructor reads the record, shows its original rates, seeds the editable
' rate fields and fills the currency combo. Changing the currency after loading pulls fresh rates
' for the document's customer. OK only sets the dialog result; the FormClosing handler then
' validates, recalculates items, updates the header and recalculates the document, keeping the
' dialog open if validation or saving fails.
Imports Core.CoreOld
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.WorldRegions
Imports Core.Shared.WorldRegions
Public Class frmZmenaKurzu
    ''' <summary>
    ''' Stays -1 until the constructor assigns the document ID.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Stays False while Nacist fills the combo, so a ValueChanged raised during loading does not
    ''' replace the stored rates with fetched ones.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' The document's ID_Mena, which Ulozit compares against the chosen currency to decide between
    ''' a foreign and a domestic update.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Kurz2 and Kurz_Ucto2 as loaded, rounded to four places and shown as the original rates.
    ''' </summary>
    Private iKurz As Double = 1
    Private iKurzUcto As Double = 1

    Public Sub New(ByVal IDDoklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.iIDDoklad = IDDoklad

        ' Nacist must run before Loaded becomes True, or filling the combo would trigger a rate
        ' lookup.
        Nacist()
        Loaded = True
    End Sub


    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim rst As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * from DOKLADY with (nolock) where ID=" & iIDDoklad
            cmd.Connection = Database.Connection

            rst = cmd.ExecuteReader()
            If rst.Read Then
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0.
                iIDMena = CInt(Val(rst("ID_Mena") & ""))
                ' Rounded to four decimals to match the display format, e.g. 25.123456 becomes
                ' 25.1235.
                iKurz = Math.Round(Database.cSysnum(rst("Kurz2") & ""), 4)
                iKurzUcto = Math.Round(Database.cSysnum(rst("Kurz_Ucto2") & ""), 4)
                Me.lblKurzPuvodni.Text = Format(iKurz, "#0.0000")
                Me.lblKurzUctoPuvodni.Text = Format(iKurzUcto, "#0.0000")
                Me.nm_Kurz2.Value = Math.Round(Database.cSysnum(rst("Kurz2") & ""), 4)
                Me.nm_Kurz_Ucetni2.Value = Math.Round(Database.cSysnum(rst("Kurz_Ucto2") & ""), 4)

                lblMenaPuvodni.Text = Core.NETCore.WorldRegions.Currency.Currency(CInt(Val(rst("ID_Mena_Cizi") & ""))).Zkratka

                'lets figure out currency to choose in combo
                If Val(rst("ID_Mena_Cizi") & "") < 1 Then
                    If Val(rst("ID_Mena") & "") < 1 Then
                        ' With neither a foreign nor a document currency set, the main trading
                        ' currency from settings is preselected.
                        Ciselniky.Ciselnik.FillList(19, cboMenaNova, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                    Else
                        Ciselniky.Ciselnik.FillList(19, cboMenaNova, 2, CInt(Val(rst("ID_Mena") & "")), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                    End If
                Else
                    Ciselniky.Ciselnik.FillList(19, cboMenaNova, 2, CInt(Val(rst("ID_Mena_Cizi") & "")), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                End If
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader and command whether or not the read succeeded.
            Database.Close(rst, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection


        Try
            ' Items are recalculated first, in mode 1 when optPonechatCizi is checked and
            ' otherwise in mode 2. The header is updated only if this returns True.
            If Doklady.Vydane.Polozka.PrepocetPolozekKurzem(Me.iIDDoklad, CInt(IIf(optPonechatCizi.Checked = True, 1, 2)), Me.nm_Kurz2.Value) = True Then
                ' A positive currency different from ID_Mena marks the document foreign. Kurz and
                ' Kurz_Ucto store the reciprocals, e.g. Kurz2 25 gives Kurz 0.04. ValidateForm has
                ' already ruled out zero.
                If iIDMena <> cboMenaNova.SelectedItem.DataValue And cboMenaNova.SelectedItem.DataValue > 0 Then
                    ''something changed, changing returning proper currency from stored/saved currency
                    cmd.CommandText = "UPDATE		DOKLADY SET			ID_Mena_Cizi=" & cboMenaNova.SelectedItem.DataValue & ", " & _
                                    "					Je_Zahranicni=" & 1 & ", " & _
                                    "					Kurz=" & Database.cSQLnum(1 / Me.nm_Kurz2.Value) & ", " & _
                                    "					Kurz_Ucto=" & Database.cSQLnum(1 / Me.nm_Kurz_Ucetni2.Value) & ", " & _
                                    "					Kurz2=" & Database.cSQLnum(Me.nm_Kurz2.Value) & ", " & _
                                    "					Kurz_Ucto2=" & Database.cSQLnum(Me.nm_Kurz_Ucetni2.Value) & " " & _
                                    "WHERE		ID=" & Me.iIDDoklad
                Else
                    ' Choosing the document's own currency marks it domestic and resets all four
                    ' rates to 1.
                    cmd.CommandText = "UPDATE	DOKLADY SET			ID_Mena_Cizi=" & cboMenaNova.SelectedItem.DataValue & ", " & _
                                    "					Je_Zahranicni=" & 0 & ", " & _
                                    "					Kurz=" & Database.cSQLnum(1) & ", " & _
                                    "					Kurz_Ucto=" & Database.cSQLnum(1) & ", " & _
                                    "					Kurz2=" & Database.cSQLnum(1) & ", " & _
                                    "					Kurz_Ucto2=" & Database.cSQLnum(1) & " " & _
                                    "WHERE		ID=" & Me.iIDDoklad
                End If
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            ' None makes the FormClosing handler cancel the close, so the dialog stays open after
            ' a failed save.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            Database.Close(cmd)
            ' Runs in Finally, so the document is recalculated even after an error or when item
            ' recalculation returned False.
            Doklady.Vydane.Doklad.PrepocetDokladu(Me.iIDDoklad)
        End Try
    End Sub

    Private Function ValidateForm() As Boolean

        If Me.cboMenaNova.SelectedItem Is Nothing OrElse Me.cboMenaNova.SelectedItem.DataValue < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Měna je povinná.", MsgBoxStyle.Information, Nothing, "")
            Me.cboMenaNova.Focus()
            Return False
        End If

        ' A zero rate is rejected because Ulozit divides 1 by both rates.
        If Me.nm_Kurz2.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Kurz nesmí být roven nule.", MsgBoxStyle.Information, Nothing, "")
            Me.nm_Kurz2.Focus()
            Me.nm_Kurz2.SelectAll()
            Return False
        End If

        If Me.nm_Kurz_Ucetni2.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Kurz pro účetnictví nesmí být roven nule.", MsgBoxStyle.Information, Nothing, "")
            Me.nm_Kurz_Ucetni2.Focus()
            Me.nm_Kurz_Ucetni2.SelectAll()
            Return False
        End If

        Return True
    End Function

    Private Sub frmZmenaKurzu_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a close started by OK validates and saves. Any other close skips saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Ulozit()
                ' Ulozit resets DialogResult to None on an exception, which cancels the close
                ' here.
                If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
                Exit Sub
            End If
        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The FormClosing handler reads this result to decide whether to validate and save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboMenaNova_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenaNova.ValueChanged
        ' Skips rate lookups caused by filling the combo during loading.
        If Not Loaded Then Exit Sub
        Try

            ' The sell rate for now and the document's customer is used. The accounting rate below
            ' is requested without a date.
            Me.nm_Kurz2.Value = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Money, CInt(Me.cboMenaNova.SelectedItem.DataValue), Now, Doklady.Vydane.Doklad.IDOdberatel(iIDDoklad)).exRateSell
            Me.nm_Kurz_Ucetni2.Value = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Accounting, CInt(Me.cboMenaNova.SelectedItem.DataValue), Doklady.Vydane.Doklad.IDOdberatel(iIDDoklad)).exRateSell


        Catch ex As Exception
            ' On failure the error is reported and both rate fields keep their previous values.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub

End Class
