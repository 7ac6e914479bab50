' Edits one row of SYSTEM_Kontakty_Cenik, selected by the form's ID, as a modal dialog. The
' constructor stores the ID, partner and mode, then loads the row into the controls. Closing with
' OK validates the input and writes it back. Closing with Cancel in add-new mode deletes the row.
' Saving only ever issues an UPDATE by ID, so in add-new mode the row must already exist before
' the dialog opens.
Imports Core.NETCore.Database

Public Class Add_Cenik_Polozka
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Partner the price item belongs to; it is written to ID_Kontakt on save and picks the
    ''' currency shown.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' True when the row was created just for this dialog, so cancelling deletes it and saving
    ''' stamps Datum instead of Datum_Akt.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)

        MyBase.New()
        InitializeComponent()
        ' ID and the controls must be set before Nacist runs, because its query filters on ID and
        ' it fills the controls.
        Me.ID = ID
        iIDPartner = IDPartner
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            ' The currency label comes from the partner's price-list currency, not from the row's
            ' own currency column.
            lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(iIDPartner)).Zkratka
            Dim Cmd As New SqlClient.SqlCommand("SELECT Cizi_Kod,Cizi_Nazev,Cena,ID_Mena, Znacka,MinMnozstvi, Prefix from SYSTEM_Kontakty_Cenik where ID=" & ID, Core.NETCore.Database.Connection)
            Dim rs As SqlClient.SqlDataReader = Cmd.ExecuteReader
            Try
                ' If no row matches the ID, the controls keep their designer defaults.
                If rs.Read Then
                    TxtCiziKod.Text = Trim(rs("Cizi_Kod") & "")
                    nm_Cena.Value = cSysnum(rs("Cena") & "")
                    txtZnacka.Text = Trim(rs("Znacka") & "")
                    txtPrefix.Text = Trim(rs("Prefix") & "")
                    nmMinOdber.Value = cSysnum(rs("MinMnozstvi") & "")
                    ' A stored minimum quantity of 0 is shown as 1, so saving then writes 1.
                    If nmMinOdber.Value = 0 Then nmMinOdber.Value = 1.0
                    txtNazev.Text = Trim(rs("Cizi_Nazev") & "")
                End If
            Finally
                Core.NETCore.Database.Close(rs, Cmd)
            End Try
        Catch ex As Exception
            ' Load errors are reported here and the dialog still opens with whatever was filled so
            ' far.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Not wrapped in a Try, so a database error propagates to the Closing handler.
    ''' </summary>
    Public Sub Ulozit()
        Const ANO As Boolean = True
        Const NE As Boolean = False
        Select Case AddNewMode
            ' Both branches write the same columns and differ only in the timestamp: Datum_Akt for
            ' an edit, Datum for a new row.
            Case NE
                ' Znacka and Cizi_Nazev are passed through CorrectSQLString with limits 50 and
                ' 300, while Cizi_Kod and Prefix go in as parameters.
                Dim Cmd As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Cenik SET ID_Kontakt=" & iIDPartner & ", Cizi_Kod=@CiziKod" & _
                                                    ", Prefix=@Prefix, Cena=" & cSQLnum(nm_Cena.Value) & ", MinMnozstvi=" & cSQLnum(nmMinOdber.Value) & _
                                                    ", Znacka='" & CorrectSQLString(txtZnacka.Text, 50) & _
                                                    "', Cizi_Nazev='" & CorrectSQLString(txtNazev.Text, 300) & "', Datum_Akt=getdate()  where  ID = " & ID, Connection)
                Cmd.Parameters.AddWithValue("@CiziKod", TxtCiziKod.Text & "")
                Cmd.Parameters.AddWithValue("@Prefix", txtPrefix.Text & "")
                Cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(Cmd)
            Case ANO
                Dim Cmd As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Cenik SET ID_Kontakt=" & iIDPartner & ", Cizi_Kod=@CiziKod" & _
                                                    ", Prefix=@Prefix, Cena=" & cSQLnum(nm_Cena.Value) & ", MinMnozstvi=" & cSQLnum(nmMinOdber.Value) & _
                                                    ", Znacka='" & CorrectSQLString(txtZnacka.Text, 50) & _
                                                    "', Cizi_Nazev='" & CorrectSQLString(txtNazev.Text, 300) & "', Datum=getdate()  where  ID = " & ID, Connection)
                Cmd.Parameters.AddWithValue("@CiziKod", TxtCiziKod.Text & "")
                Cmd.Parameters.AddWithValue("@Prefix", txtPrefix.Text & "")
                Cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(Cmd)
        End Select
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DeleteOnCancelNew()
        ' Runs only from Closing on Cancel in add-new mode.
        Dim Cmd As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Cenik where ID=" & ID, Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)
    End Sub

    Private Function ValidateForm() As Boolean
        ' Control Vars
        If Trim(TxtCiziKod.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Cizí kód musí být uveden.", MsgBoxStyle.Information, Nothing, "")
            TxtCiziKod.Focus()
            Return False
        End If
        ' Only exactly zero is rejected, so a negative price passes.
        If nm_Cena.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Cena musí být uvedena.", MsgBoxStyle.Information, Nothing, "")
            nm_Cena.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub Add_Cenik_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                ' Failed validation cancels the close and leaves the dialog open for correction,
                ' with focus on the offending field.
                If ValidateForm() Then
                    Ulozit()
                Else
                    DialogResult = Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Cancel
                ' An edit of an existing row is simply discarded on Cancel, while a new row is
                ' removed.
                If AddNewMode Then DeleteOnCancelNew()
        End Select
    End Sub

    Private Sub txtZnacka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UltraLabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Add_Cenik_Polozka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
