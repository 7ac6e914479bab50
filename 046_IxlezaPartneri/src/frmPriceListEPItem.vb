' Loads, edits and saves one row of SYSTEM_Kontakty_CenikEP, a partner's price-list entry picked
' by the form's ID. Both constructors store the partner, the optional group and the mode, then
' call Nacist to fill the controls from that row. The form's own events then drive the rest:
' validation, saving through Ulozit, and deleting the row when a new entry is canceled. Saving
' also hands the entry to Minicross.Add when a group ID above zero was given.
Imports Ixleza.Controls, Ixleza, Core.NETCore, Core.NETCore.WorldRegions, Core.NETCore.Partneri, Core.NETCore.Prevodniky

Public Class frmPriceListEPItem
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Stays -1 unless the four-argument constructor sets it; only a value above zero makes Ulozit
    ''' call Minicross.Add.
    ''' </summary>
    Dim iIDGroup As Integer = -1
    Dim AddNewMode As Boolean = False
    Public Sub New(ID As Integer, IDPartner As Integer, AddNewMode As Boolean)
        Me.InitializeComponent()
        Me.ID = ID
        Me.iIDPartner = IDPartner
        Me.AddNewMode = AddNewMode
        Call Nacist()
    End Sub


    Public Sub New(ID As Integer, IDPartner As Integer, AddNewMode As Boolean, IDGroup As Integer)
        Me.InitializeComponent()
        Me.ID = ID
        Me.iIDPartner = IDPartner
        Me.iIDGroup = IDGroup
        Me.AddNewMode = AddNewMode
        Call Nacist()
    End Sub


    Private Sub Nacist()
        Try
            ' The currency label comes from the partner's price-list currency, not from the row
            ' itself.
            lblMena.Text = Currency.Currency(Partner.IDCurrencyPriceList(Me.iIDPartner)).Zkratka

            Dim comm As New SqlClient.SqlCommand("SELECT Cizi_Kod,Cizi_Nazev,Cena,ID_Mena, Znacka,MinMnozstvi, Prefix from SYSTEM_Kontakty_CenikEP where ID=" & Me.ID, Core.NETCore.Database.Connection)
            Dim rtd As SqlClient.SqlDataReader = comm.ExecuteReader
            ' When no row has this ID, the controls keep the values they already had.
            If rtd.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim.
                TxtCiziKod.Text = Trim(rtd("Cizi_Kod") & "")
                nm_Cena.Value = Core.NETCore.Database.cSysnum(rtd("Cena") & "")
                txtZnacka.Text = Trim(rtd("Znacka") & "")
                txtPrefix.Text = Trim(rtd("Prefix") & "")
                Me.nmMinOdber.Value = Core.NETCore.Database.cSysnum(rtd("MinMnozstvi") & "")
                ' A stored minimum quantity of 0 is shown as 1, so the next save writes 1.
                If Me.nmMinOdber.Value = 0 Then Me.nmMinOdber.Value = 1

                TxtNazev.Text = Trim(rtd("Cizi_Nazev") & "")

            End If
            Database.Close(rtd, comm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod, Me)
        End Try
    End Sub

    Sub Ulozit()
        Dim lFeedback As Boolean = True
        ' Both branches update the existing row by ID. An edit stamps Datum_Akt, while add-new
        ' mode stamps Datum instead.
        Select Case AddNewMode
            Case False
                Dim comm As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_CenikEP SET ID_Kontakt=" & iIDPartner & ", Cizi_Kod=@CiziKod, Prefix=@Prefix, Cena=" & Core.NETCore.Database.cSQLnum(nm_Cena.Value) & ", MinMnozstvi=" & Core.NETCore.Database.cSQLnum(nmMinOdber.Value) & ", Znacka='" & Core.NETCore.Database.CorrectSQLString(txtZnacka.Text, 50) & "', Cizi_Nazev='" & Core.NETCore.Database.CorrectSQLString(TxtNazev.Text, 300) & "', Datum_Akt=getdate() " & _
                " where  ID = " & Me.ID, Core.NETCore.Database.Connection)
                ' Cizi_Kod and Prefix are sent as parameters. The other values are built into the
                ' SQL text through cSQLnum and CorrectSQLString.
                comm.Parameters.AddWithValue("@CiziKod", Me.TxtCiziKod.Text & "")
                comm.Parameters.AddWithValue("@Prefix", Me.txtPrefix.Text & "")
                comm.ExecuteNonQuery()
                Core.NETCore.Database.Close(comm)

            ' lFeedback is always True here, so this branch handles add-new mode.
            Case lFeedback
                Dim comm As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_CenikEP SET ID_Kontakt=" & iIDPartner & ", Cizi_Kod=@CiziKod, Prefix=@Prefix, Cena=" & Core.NETCore.Database.cSQLnum(nm_Cena.Value) & ", MinMnozstvi=" & Core.NETCore.Database.cSQLnum(nmMinOdber.Value) & ", Znacka='" & Core.NETCore.Database.CorrectSQLString(txtZnacka.Text, 50) & "', Cizi_Nazev='" & Core.NETCore.Database.CorrectSQLString(TxtNazev.Text, 300) & "', Datum=getdate() " & _
                " where  ID = " & Me.ID, Core.NETCore.Database.Connection)
                comm.Parameters.AddWithValue("@CiziKod", Me.TxtCiziKod.Text & "")
                comm.Parameters.AddWithValue("@Prefix", Me.txtPrefix.Text & "")
                comm.ExecuteNonQuery()
                Core.NETCore.Database.Close(comm)
        End Select
        If Me.iIDGroup > 0 Then
            ' The two literal arguments pass an empty string and 0 in those positions.
            Minicross.Add(Me.iIDPartner, Me.iIDGroup, Me.TxtCiziKod.Text, TxtNazev.Text, "", 0, Me.txtZnacka.Text, Me.txtPrefix.Text, Me.nmMinOdber.Value)
        End If
    End Sub

    ''' <summary>
    ''' Runs when a new entry is canceled and removes the row with this ID.
    ''' </summary>
    Private Sub frmPriceListEPItem_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim comm As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_CenikEP where ID=" & ID, Core.NETCore.Database.Connection)
        comm.ExecuteNonQuery()
        Core.NETCore.Database.Close(comm)
    End Sub

    Private Sub frmPriceListEPItem_OnSaveForm() Handles Me.OnSaveForm
        Call Ulozit()
    End Sub

    ''' <summary>
    ''' The checks run in order. The first failure shows a message, focuses its control and sets
    ''' Valid to False, so a zero price is only reported once the foreign code is filled in.
    ''' </summary>
    Private Sub frmPriceListEPItem_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If Trim(TxtCiziKod.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Cizí kód musí být uveden.", MsgBoxStyle.Information)
            TxtCiziKod.Focus()
            Valid = False
        ElseIf nm_Cena.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Cena musí být uvedena.", MsgBoxStyle.Information)
            nm_Cena.Focus()
            Valid = False
        Else
            Valid = True
        End If
    End Sub
End Class
