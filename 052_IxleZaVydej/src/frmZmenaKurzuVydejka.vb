' A modal dialog for changing a document's currency and exchange rate. On construction it reads
' the header row, shows the current rate and currency, and preselects a currency in the combo.
' Picking another currency fills in a fetched selling rate. On OK the form validates, recalculates
' the items, and then writes the currency and rate back to the header.
Imports Ixleza.Controls
Imports Core.NETCore

Imports Core.NETCore.Warehouse.Vydejka
Public Class frmZmenaKurzuVydejka
    Private iIDVydejka As Integer = -1
    ''' <summary>
    ''' Stays False until the constructor has finished loading, so combo value changes raised while
    ''' it is being filled do not overwrite the rate read from the row.
    ''' </summary>
    Private Loaded As Boolean = False

    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1

    ''' <summary>
    ''' Holds the loaded rate rounded to four decimals, e.g. 25.12345 becomes 25.1235.
    ''' </summary>
    Private iKurz As Double = 1

    Public Sub New(ByVal IDVydejka As Integer)

        InitializeComponent()

        iIDVydejka = IDVydejka

        Call Nacist()

        Loaded = True
    End Sub

    ''' <summary>
    ''' Reads the header row by ID. Appending "" turns DBNull into an empty string, so Val yields 0
    ''' for empty columns.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New System.Data.SqlClient.SqlCommand
        Dim rs As System.Data.SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * from DOKLADY_Prijemky with (nolock) where ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iIDVydejka)
            cmd.Connection = Core.NETCore.Database.Connection
            rs = cmd.ExecuteReader

            If rs.Read = True Then
                iIDMena = CInt(Val(rs("ID_Mena") & ""))
                iKurz = Math.Round(Database.cSysnum(rs("Kurz") & ""), 4)
                lblKurzPuvodni.Text = Format((iKurz), "#0.0000")
                nm_Kurz2.Value = Math.Round(Database.cSysnum(rs("Kurz") & ""), 4)
                lblMenaPuvodni.Text = WorldRegions.Currency.Currency(Val(rs("ID_Mena_Cizi") & "")).Zkratka

                ' The combo preselects ID_Mena_Cizi when it is 1 or more, otherwise ID_Mena, and
                ' otherwise the main trading currency from settings.
                If Val(rs("ID_Mena_Cizi") & "") < 1 Then
                    If Val(rs("ID_Mena") & "") < 1 Then
                       Ciselniky.Ciselnik.FillList(19, Me.cboMenaNova, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", -1, Core.CoreOld.enums_CntrSortType.csstName)
                    Else
                       Ciselniky.Ciselnik.FillList(19, Me.cboMenaNova, 2, Val(rs("ID_Mena") & ""), False, " ", -1, Core.CoreOld.enums_CntrSortType.csstName)
                    End If
                Else
                    Ciselniky.Ciselnik.FillList(19, Me.cboMenaNova, 2, Val(rs("ID_Mena_Cizi") & ""), False, " ", -1, Core.CoreOld.enums_CntrSortType.csstName)
                End If
            End If
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error alike, so the reader and command are always passed to
            ' Close.
            Call Database.Close(rs, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' The header is changed only when the item recalculation returns True. The option button
    ''' chooses whether amounts in the foreign currency are kept or recalculated to the base
    ''' currency.
    ''' </summary>
    Private Sub Ulozit()
        'prepocti polozky
        If PrepocetPolozekKurzem(iIDVydejka, IIf(optPonechatCizi.Checked = True, ZpusbZmenyKurzu.NechatCastkyVCizi, ZpusbZmenyKurzu.PrepocitatCastkyNaZaklMenu), Me.nm_Kurz2.Value) Then
            If cboMenaNova.SelectedItem.DataValue > 0 Then
                Database.Values.DBValue_Integer(iIDVydejka, Database.Values.Table.Prijemky, "ID_Mena_Cizi", 0, False) = cboMenaNova.SelectedItem.DataValue
                ' The entered rate is stored only when the new currency differs from the loaded
                ' ID_Mena. For example, if ID_Mena is 3 and currency 3 is chosen again, Kurz is
                ' written as 1.
                If iIDMena <> cboMenaNova.SelectedItem.DataValue Then
                    Database.Values.DBValue_Double(iIDVydejka, Database.Values.Table.Prijemky, "Kurz", 0) = Database.cSQLnum(Me.nm_Kurz2.Value)
                Else
                    Database.Values.DBValue_Double(iIDVydejka, Database.Values.Table.Prijemky, "Kurz", 0) = Database.cSQLnum(1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects a currency below 1 or a zero rate, and focuses the field at fault.
    ''' </summary>
    Private Function ValidateForm() As Boolean


        If cboMenaNova.SelectedItem.DataValue < 1 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Měna je povinná.", MsgBoxStyle.Information, Nothing, "")
            Call cboMenaNova.Focus()
            Return False
        End If

        If (nm_Kurz2.Value = 0) Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Kurz nesmí být roven nule.", MsgBoxStyle.Information, Nothing, "")
            Call nm_Kurz2.Focus()
            Call nm_Kurz2.SelectAll()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Saving happens only here, on an OK close. If validation fails, resetting DialogResult and
    ''' cancelling the close keeps the dialog open for correction.
    ''' </summary>
    Private Sub frmZmenaKurzu_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Call Ulozit()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' After loading, fetches the selling rate for the chosen currency at the current time for this
    ''' document's customer. On an error the handler reports it and the rate field keeps its
    ''' previous value.
    ''' </summary>
    Private Sub cboMenaNova_ValueChanged(sender As System.Object, e As System.EventArgs) Handles cboMenaNova.ValueChanged
        If Loaded = False Then Exit Sub


        Try
            Me.nm_Kurz2.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.IntenalKurzHds, Me.cboMenaNova.SelectedItem.DataValue, Now(), IDOdberatel(Me.iIDVydejka)).exRateSell

        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub
End Class
