' A dialog for editing one quantity-range price row in SYSTEM_Kontakty_Indivceny_Ms, keyed by the
' number in the form's Tag. The caller sets the public ID fields and calls Nacist. Nacist loads
' the row, then GetCeny fetches the product's counter and customer prices. The price and discount
' boxes are then kept in step, with one derived from the other depending on which option is
' checked. Closing with OK validates and saves through Ulozit, and closing with Cancel in
' AddNewMode deletes the row. Both save branches issue an UPDATE, so a row with the Tag's ID must
' already exist.
Imports Ixleza.Controls
Imports System.Data.sqlclient
Public Class Add_MnozstevSleva
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Selects which UPDATE Ulozit runs, and makes Cancel delete the row.
    ''' </summary>
    Public AddNewMode As Boolean = False
    ''' <summary>
    ''' Passed to the customer price lookup and, in new mode, stored as ID_Kontakt.
    ''' </summary>
    Public iIDKontakt As Integer = -1
    Public iIDPrijemce As Integer = -1
    ''' <summary>
    ''' A value below 1 means no product: GetCeny zeroes the labels and ValidateForm refuses to
    ''' save.
    ''' </summary>
    Public iIDPodprodukt As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist()

        ' Val(Me.Tag) yields 0 for a non-numeric Tag, so the query then looks up ID 0.
        Dim Sql As New SqlCommand("SELECT MJ_Od,MJ_Do,ID_Typ,Cena,Sleva from SYSTEM_Kontakty_Indivceny_Ms where ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        Dim reader As SqlDataReader = Sql.ExecuteReader()
        If reader.Read Then
            nm_Od.Value = Core.NETCore.Database.cSysnum(reader("MJ_Od") & "")
            nm_Do.Value = Core.NETCore.Database.cSysnum(reader("MJ_Do") & "")
            ' ID_Typ 0 is a fixed price and 1 is a discount. Any other value loads only the
            ' quantity range and leaves both options as they were.
            If Val(reader("ID_Typ") & "") = 0 Then
                OptCena.Checked = True
                nm_Cena.Value = Core.NETCore.Database.cSysnum(reader("Cena") & "")
            End If
            If Val(reader("ID_Typ") & "") = 1 Then
                OptSleva.Checked = True
                nm_Sleva.Value = Core.NETCore.Database.cSysnum(reader("Sleva") & "")
            End If
        End If

        Core.NETCore.Database.Close(reader, Sql)

        ' Runs after the row is loaded, so the recalculation at the end of GetCeny works from the
        ' stored price or discount.
        GetCeny(iIDPodprodukt)

    End Sub


    Private Sub GetDefMJ()

    End Sub
    Public Sub Ulozit()
        Dim AddNew As Boolean = True
        Dim iTyp As Integer

        ' If neither option is checked, iTyp keeps its default of 0 and is saved as a fixed price.
        If OptCena.Checked Then
            iTyp = 0
        End If
        If OptSleva.Checked Then
            iTyp = 1
        End If

        ' Case False matches a false AddNewMode, and Case AddNew, which is always True, matches a
        ' true one.
        Select Case AddNewMode
            Case False
                Dim Sql As New SqlCommand("UPDATE SYSTEM_Kontakty_Indivceny_Ms SET ID_Podprodukt=" & iIDPodprodukt & ", Cena=" & Core.NETCore.Database.cSQLnum(nm_Cena.Value) & ", Sleva=" & Core.NETCore.Database.cSQLnum(nm_Sleva.Value) & ", MJ_Od=" & Core.NETCore.Database.cSQLnum(nm_Od.Value) & ", MJ_Do=" & Core.NETCore.Database.cSQLnum(nm_Do.Value) & ", ID_Typ=" & iTyp & " where ID = " & Val(Me.Tag), Core.NETCore.Database.Connection)
                Sql.ExecuteNonQuery()
                Core.NETCore.Database.Close(Sql)

            Case AddNew
                ' In addition to the edit fields, this branch stamps the current user, the server
                ' date and the contact onto the row.
                Dim Sql As New SqlCommand("UPDATE SYSTEM_Kontakty_Indivceny_Ms SET ID_Podprodukt=" & iIDPodprodukt & ", Cena=" & Core.NETCore.Database.cSQLnum(nm_Cena.Value) & ", Sleva=" & Core.NETCore.Database.cSQLnum(nm_Sleva.Value) & ", MJ_Od=" & Core.NETCore.Database.cSQLnum(nm_Od.Value) & ", MJ_Do=" & Core.NETCore.Database.cSQLnum(nm_Do.Value) & ", ID_Typ=" & iTyp & ", ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", Datum=getdate(), ID_Kontakt=" & iIDKontakt & " where ID = " & Val(Me.Tag), Core.NETCore.Database.Connection)
                Sql.ExecuteNonQuery()
                Core.NETCore.Database.Close(Sql)


        End Select

    End Sub

    Private Sub GetCeny(IDPodprodukt As Integer)
        If IDPodprodukt < 1 Then
            lbl_PultovaCena.Text = "0.00"
            ' Tag holds the unformatted counter price that both recalculation methods read, while
            ' Text is only for display.
            lbl_PultovaCena.Tag = 0.0
            nm_Sleva.Value = 0
            LblCenaZakaznika.Text = "0.00"
            LblRabatZakaznika.Text = "0 %"
        Else

            Dim Cenova As InterfaceDefinition.RALMETEC.CatalogItemPrice
            Cenova = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, IDPodprodukt, False)


            lbl_PultovaCena.Text = Format(Cenova.CenaPultova, "# ### ##0.00")
            lbl_PultovaCena.Tag = Cenova.CenaPultova
            LblRabatZakaznika.Text = Cenova.RabatCelkem
            LblCenaZakaznika.Text = Cenova.CenaProdejni

        End If
        ' Re-derives the dependent box against the freshly loaded counter price.
        If OptCena.Checked Then
            GetRabatAktual()
        End If
        If OptSleva.Checked Then
            GetCenaAktual()
        End If
    End Sub

    Private Sub GetRabatAktual()
        Try
            Dim CenaPultova As Double = Core.NETCore.Database.cSysnum(lbl_PultovaCena.Tag & "")
            Dim CenaZakaznika As Double = nm_Cena.Value

            Dim Rozdil As Double
            Dim Rabat As Double
            Rozdil = CenaPultova - CenaZakaznika
            ' Discount in percent of the counter price, e.g. counter 200 and customer 150 give
            ' 100/200*50 = 25. A counter price of 0 makes the division non-finite; any resulting
            ' exception is swallowed and nm_Sleva keeps its value.
            Rabat = (100 / CenaPultova) * Rozdil


            nm_Sleva.Value = Rabat

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GetCenaAktual()
        Try
            Dim CenaPultova As Double = Core.NETCore.Database.cSysnum(lbl_PultovaCena.Tag & "")
            Dim Rabat As Double = nm_Sleva.Value
            Dim CenaZakaznika As Double
            ' Inverse of GetRabatAktual, e.g. counter 200 at 25 % gives 200 - 2*25 = 150.
            CenaZakaznika = CenaPultova - ((CenaPultova / 100) * Rabat)

            nm_Cena.Value = CenaZakaznika

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Price edits always recompute the discount, whereas discount edits recompute the price only
    ''' in discount mode.
    ''' </summary>
    Private Sub nm_Cena_ValueChanged(sender As Object, e As EventArgs) Handles nm_Cena.ValueChanged
        GetRabatAktual()
    End Sub

    Private Sub nm_Sleva_ValueChanged(sender As Object, e As EventArgs) Handles nm_Sleva.ValueChanged
        If OptSleva.Checked Then
            GetCenaAktual()
        End If

    End Sub

    Private Function ValidateForm() As Boolean
        If iIDPodprodukt < 1 Then
            MsgboxTranslated("Není zadán produkt.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        ' A zero price is rejected even in discount mode, where the price is derived from the
        ' discount.
        If nm_Cena.Value = 0 Then
            MsgboxTranslated("Není zadána cena.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        ' TestExist always returns False, so this check never blocks a save.
        If TestExist(iIDPodprodukt) Then
            MsgboxTranslated("Taková položka již existuje.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function
    Private Sub DeleteOnCancelNew()
        Dim Sql As New SqlCommand("DELETE SYSTEM_Kontakty_Indivceny_Ms where ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        Sql.ExecuteNonQuery()
        Core.NETCore.Database.Close(Sql)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Add_IndivCena_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()

            Else
                ' Keeps the dialog open so the user can correct the input.
                e.Cancel = True
            End If
        End If
        If DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then
                ' Removes the row that was pre-created for the new entry, since nothing is saved
                ' on cancel.
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Public Function TestExist(ByVal IDPodprodukt As Integer) As Boolean

        Return False
    End Function

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles OptCena.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Enables only the box matching the chosen mode. If neither option is checked, both keep their
    ''' current state.
    ''' </summary>
    Private Sub SetTlacitka()
        If OptCena.Checked Then
            nm_Cena.Enabled = True
            nm_Sleva.Enabled = False
        End If
        If OptSleva.Checked Then
            nm_Cena.Enabled = False
            nm_Sleva.Enabled = True
        End If

    End Sub

    Private Sub OptSleva_CheckedChanged(sender As Object, e As EventArgs) Handles OptSleva.CheckedChanged
        SetTlacitka()
    End Sub
End Class
