' Edits one customer-specific price row in SYSTEM_Kontakty_Indivceny, identified by the form's ID.
' The constructor settles which contact the price belongs to, then Nacist loads the row into the
' product selector, price box and checkboxes, and GetCeny shows the catalogue prices for the
' chosen subproduct. Saving happens only while the form closes with OK: ValidateForm must pass
' first, or closing is cancelled. The row already exists in add mode too, so Ulozit always updates
' by ID, and a cancelled add deletes it.
Imports Core
Imports Core.NETCore
Public Class Add_IndivCena
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Contact the price is stored under; replaced by the head office when the passed contact is a
    ''' branch.
    ''' </summary>
    Private iIDKontakt As Integer = -1 'IDKontakt
    ''' <summary>
    ''' Stays -1 unless the passed contact is a branch; it then holds that branch and is passed to
    ''' the price lookup as recipient.
    ''' </summary>
    Private iIDPrijemce As Integer = -1 'IDKontakt
    ''' <summary>
    ''' In add mode an empty row with this ID already exists; OK fills it and Cancel deletes it.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        iIDKontakt = IDKontakt
        ' Example: branch 57 of head office 12 gives iIDPrijemce = 57 and iIDKontakt = 12, so
        ' prices are saved against 12. Nacist runs after this so lookups use the resolved IDs.
        If Core.NETCore.Partneri.Partner.JeProvozovna(IDKontakt) Then
            iIDPrijemce = IDKontakt
            iIDKontakt = Core.NETCore.Partneri.Partner.IDSidla(IDKontakt)
        End If
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

#Region " Local functions "
    ''' <summary>
    ''' If no row matches ID, the controls keep their defaults but prices and button state are still
    ''' refreshed.
    ''' </summary>
    Private Sub Nacist()
        Dim sSQL As String = "SELECT *  FROM  SYSTEM_Kontakty_Indivceny where ID=" & ID
        Dim mCmd As New SqlClient.SqlCommand(sSQL, Database.Connection)
        Dim mRead As SqlClient.SqlDataReader = Nothing
        Try
            mRead = mCmd.ExecuteReader
            If mRead.Read Then
                ' A stored subproduct wins and the group is used only when none is set; appending
                ' "" turns DBNull into an empty string, which Val reads as 0.
                If Val(mRead("ID_Podprodukt") & "") > 0 Then
                    CtlProductGroup1.IDPodprodukt = Val(mRead("ID_Podprodukt") & "")
                Else
                    CtlProductGroup1.IDSkupina = Val(mRead("ID_Skupina") & "")
                End If
                nm_Cena.Value = cSysnum(mRead("Cena") & "")
                ' NaSkupinu is inverted: 0 means the single-supplier box is checked, and Ulozit
                ' writes it back the same way.
                chkJedenDodavatel.Checked = IIf(Val(mRead("NaSkupinu") & "") = 0, True, False)
                chkVypnoutMinMarzi.Checked = IIf(Val(mRead("VypnoutMinMarzi") & "") = 1, True, False)
            End If
            ' Runs after the selector is filled so the lookup uses the loaded subproduct.
            GetCeny(CtlProductGroup1.IDPodprodukt)
            ' New rows default to single supplier whatever the row held; SetTlacitka then switches
            ' the selector to match.
            If AddNewMode Then chkJedenDodavatel.Checked = True
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(mRead, mCmd)
        End Try

    End Sub
    ''' <summary>
    ''' Both branches write the same price fields and reset Sleva and ID_Typ to 0; add mode also
    ''' stamps the current user, the server date and the resolved contact.
    ''' </summary>
    Private Sub Ulozit()
        Dim bReloadTable As Boolean = True
        If Not AddNewMode Then
            Dim mCMD As New SqlClient.SqlCommand("UPDATE	SYSTEM_Kontakty_Indivceny SET " _
                    & "				ID_Podprodukt=" & CtlProductGroup1.IDPodprodukt & ", " _
                    & "				ID_Skupina=" & CtlProductGroup1.IDSkupina & ", " _
                    & "					NaSkupinu=" & IIf(chkJedenDodavatel.Checked = False, 1, 0) & ", " _
                    & "					VypnoutMinMarzi=" & IIf(chkVypnoutMinMarzi.Checked, 1, 0) & ", " _
                    & "				Cena=" & cSQLnum(nm_Cena.Value) & ", " _
                    & "				Sleva=0.0 , " _
                    & "				ID_Typ=0  " _
                    & "where		ID=" & ID, Database.Connection)
            mCMD.ExecuteNonQuery()
            Database.Close(mCMD)
        Else
            If AddNewMode = bReloadTable Then
                Dim mCMD As New SqlClient.SqlCommand("UPDATE		SYSTEM_Kontakty_Indivceny SET " _
                        & "					ID_Podprodukt=" & CtlProductGroup1.IDPodprodukt & ", " _
                        & "					ID_Skupina=" & CtlProductGroup1.IDSkupina & ", " _
                        & "					NaSkupinu=" & IIf(chkJedenDodavatel.Checked = False, 1, 0) & ", " _
                        & "					VypnoutMinMarzi=" & IIf(chkVypnoutMinMarzi.Checked, 1, 0) & ", " _
                        & "					Cena=" & cSQLnum(nm_Cena.Value) & ", " _
                        & "					Sleva=0.0 , " _
                        & "					ID_Typ=0, " _
                        & "					ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                        & "					Datum=getdate(), " _
                        & "					ID_Kontakt=" & iIDKontakt & " " _
                        & "where			ID=" & ID, Database.Connection)

                mCMD.ExecuteNonQuery()
                Database.Close(mCMD)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any ID below 1 zeroes the labels. Tag keeps the raw counter price, because Text is formatted
    ''' with spaces and is not meant to be parsed back.
    ''' </summary>
    Private Sub GetCeny(ByVal IDPodprodukt As Integer)
        If IDPodprodukt < 1 Then
            lbl_PultovaCena.Text = "0.00"
            lbl_PultovaCena.Tag = 0.0
            LblCenaZakaznika.Text = "0.00"
            LblRabatZakaznika.Text = "0 %"
        Else
            ' Both contact and recipient are passed so a branch can get a price of its own.
            Dim mDBc As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, IDPodprodukt, False)
            lbl_PultovaCena.Text = Format(mDBc.CenaPultova, "# ### ##0.00")
            lbl_PultovaCena.Tag = mDBc.CenaPultova
            LblRabatZakaznika.Text = Format(mDBc.RabatCelkem, "#0.00")
            LblCenaZakaznika.Text = mDBc.CenaProdejni
        End If
        GetRabatAktual()
    End Sub

    ''' <summary>
    ''' Percent difference of the entered price from the counter price; e.g. counter 200 and entered
    ''' 150 give 50, and 100 / 200 * 50 = 25.
    ''' </summary>
    Private Sub GetRabatAktual()
        Try
            Dim dPultovacena As Double, dZakaznickaCena As Double
            dPultovacena = cSysnum(lbl_PultovaCena.Tag & "")
            dZakaznickaCena = nm_Cena.Value
            Dim dRozdil As Double = dPultovacena - dZakaznickaCena
            Dim dProcento As Double = (100 / dPultovacena) * dRozdil
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nm_Cena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena.ValueChanged
        GetRabatAktual()
    End Sub
#End Region

#Region " Class methods "

#Region " Controls management "

    ''' <summary>
    ''' Checks run in order (selection, non-zero price, duplicate); the first failure shows a
    ''' message and the function returns its default False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' The checkbox decides which selection is required: a subproduct for a single supplier,
        ' otherwise a group.
        If chkJedenDodavatel.Checked Then
            If CtlProductGroup1.IDPodprodukt < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrána karta konkrétního dodavatele.", MsgBoxStyle.Information)
                Exit Function
            End If
        Else
            If CtlProductGroup1.IDSkupina < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrána karta.", MsgBoxStyle.Information)
                Exit Function
            End If
        End If
        If nm_Cena.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(530), MsgBoxStyle.Information)
            Exit Function
        End If
        ' Only add mode can hit this, since TestExist returns False when editing.
        If TestExist(CtlProductGroup1.IDSkupina, CtlProductGroup1.IDPodprodukt) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(531), MsgBoxStyle.Information)
            Exit Function
        End If
        Return True
    End Function
    ''' <summary>
    ''' Deletes the row whose ID is the numeric value of the form's Tag.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim mCMD As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Indivceny where ID=" & Val(Tag), Database.Connection)
        mCMD.ExecuteNonQuery()
        Database.Close(mCMD)
    End Sub

#End Region

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validation and saving sit here, not in BtnOK_Click, so a failed check can set e.Cancel and
    ''' keep the dialog open with its input.
    ''' </summary>
    Private Sub Add_IndivCena_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        End If
        If DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then DeleteOnCancelNew()
        End If
    End Sub

    ''' <summary>
    ''' Counts rows of the same contact with the same subproduct, or with the same group when no
    ''' subproduct is given; any count above 0 is a duplicate. If the query fails, the error is
    ''' handled and the function returns False.
    ''' </summary>
    Function TestExist(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer) As Boolean
        If AddNewMode = False Then Return False
        Dim mCMD As New SqlClient.SqlCommand
        mCMD.Connection = Database.Connection
        Try
            If IDProdukt > 0 Then
                mCMD.CommandText = "SELECT count(*) from SYSTEM_Kontakty_Indivceny WHERE" _
                        & "			ID_Podprodukt=" & IDProdukt & " AND " _
                        & "						ID_Kontakt=" & iIDKontakt
            Else
                mCMD.CommandText = "SELECT count(*) from SYSTEM_Kontakty_Indivceny WHERE" _
                        & "			ID_Skupina=" & IDSkupina & " AND " _
                        & "						ID_Kontakt=" & iIDKontakt
            End If
            Return IIf(Val(mCMD.ExecuteScalar & "") > 0, True, False)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(mCMD)
        End Try
    End Function

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Makes the selector offer subproducts when the single-supplier box is checked and groups
    ''' otherwise.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkJedenDodavatel.Checked = True Then
            CtlProductGroup1.GetPodprodukt = True
        Else
            CtlProductGroup1.GetPodprodukt = False
        End If
    End Sub

    Private Sub OptSleva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub
    Private Sub chkJedenDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJedenDodavatel.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' A new selection reloads the prices for its subproduct and reapplies the selector mode.
    ''' </summary>
    Private Sub CtlProductGroup_onIDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        GetCeny(CtlProductGroup1.IDPodprodukt)
        SetTlacitka()
    End Sub

#End Region
End Class
