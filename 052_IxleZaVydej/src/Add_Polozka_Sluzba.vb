' Edits one service line of an issued document, stored as a row in DOKLADY_Polozky. That row
' already exists when the form opens, because cancelling in add-new mode deletes it by its ID. The
' constructor stores the document context and loads the row into the service picker and the
' pricing control. It then either locks the form read-only or unlocks it. While the form is open,
' picking another service reloads the unit and VAT data into the pricing control. Closing with OK
' validates and saves the line, and the form stays open if either step fails.
Imports Ixleza.Controls
Imports Core.NETCore

Public Class Add_Polozka_Sluzba

#Region " Deklarace "

	''' <summary>
	''' Read-only flag and the warning text that the info label shows when the flag is set.
	''' </summary>
	Dim iReadOnly As Boolean = False
	Dim iReadOnlyMsg As String = ""

    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False while Nacist fills the controls, so the picker's change events do not reload
    ''' prices over the stored values.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iIDDoklad As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Exchange rate handed on, together with both currency IDs, to CtlCeny1.Nacist.
    ''' </summary>
    Private iKurz As Double = 1.0#
    Private iIDMenaCizi As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDKontakt As Integer = -1
  Private iJeDobropis As Boolean = False
  ''' <summary>
  ''' Set True only when both the UPDATE and the pricing save in Ulozit finish without an exception;
  ''' the Closing handler reads it to decide whether the form may close.
  ''' </summary>
  Private iUlozeno As Boolean = False

#End Region

#Region " Konstruktory "

  ''' <summary>
  ''' Konstruktor formu pro otevreni existujici polozky.
  ''' </summary>
  Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal JeDobropis As Boolean)
        ' Toto volani je vyzadovano Windows Form Designerem.
        InitializeComponent()

        ' Pridat veskery kod po volani metody InitializeComponent().
        iID = ID
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        Me.AddNewMode = AddNewMode
		iReadOnly = isReadOnly
		iReadOnlyMsg = isReadOnlyMsg
    iJeDobropis = JeDobropis

    ' Inicializace .....
    Synaptic_Vydej_Sluzba1.IDPartner = iIDKontakt

    Nacist()

    If iReadOnly = True Then

      ' Pokud je záznam v Readonly, vypnout možnost editace...
      If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
        InfoLabel1.UnlockButton = True
      End If
      InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Varovani
      InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)

      Me.CtlCeny1.Enabled = False
      chkMinusem.Enabled = False
      Me.BtnOK.Enabled = False
      Me.BtnRetry.Enabled = False
      Me.BtnPredkontace.Enabled = False
      Me.BtnCleneniDPH.Enabled = False

    Else
      Me.CtlCeny1.Enabled = True
      chkMinusem.Enabled = True

      InfoLabel1.ResetInfoText()

      Me.BtnOK.Enabled = True
      Me.BtnRetry.Enabled = True
      Me.BtnPredkontace.Enabled = True
      Me.BtnCleneniDPH.Enabled = True
    End If

    ' A credit note always records the line with a minus sign, so the checkbox is forced on and
    ' hidden; this runs after Nacist and overrides the sign read from the row.
    If iJeDobropis = True Then
      chkMinusem.Checked = True
      chkMinusem.Visible = False
    End If

    Loaded = True
  End Sub

#End Region

#Region " Metody "

  ''' <summary>
  ''' Repeats the editable branch of the constructor; chkMinusem stays hidden for a credit note even
  ''' after it is re-enabled here.
  ''' </summary>
  Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
    ' Zrušení nastavení readonly pro section
    Me.CtlCeny1.Enabled = True
    chkMinusem.Enabled = True

    InfoLabel1.ResetInfoText()

    Me.BtnOK.Enabled = True
    Me.BtnRetry.Enabled = True
    Me.BtnPredkontace.Enabled = True
    Me.BtnCleneniDPH.Enabled = True

  End Sub

  ''' <summary>
  ''' Reads the item row by iID; if no row matches, the controls keep their defaults. A null
  ''' ID_Produkt concatenates to an empty string, which Val turns into 0.
  ''' </summary>
  Private Sub Nacist()
		Dim oComm As New SqlClient.SqlCommand
		Dim oData As SqlClient.SqlDataReader = Nothing

		oComm.Connection = Database.Connection

		Try
			oComm.CommandText = "SELECT * FROM DOKLADY_Polozky with (nolock) where ID=" & iID
			oData = oComm.ExecuteReader

            If oData.Read Then
                Me.Synaptic_Vydej_Sluzba1.IDSluzba = Val(oData.Item("ID_Produkt") & "")

                ' The sign of the stored quantity sets the minus checkbox: a Mnozstvi_Vydej of -2
                ' checks it, and 3 or 0 clears it.
                If Core.NETCore.Database.cSysnum(oData.Item("Mnozstvi_Vydej") & "") < 0 Then
                    chkMinusem.Checked = True
                Else
                    chkMinusem.Checked = False
                End If

                Me.CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, Me.Synaptic_Vydej_Sluzba1.IDSluzba, CType(Core.NETCore.Enums.Doklady.TypPolozky.Sluzba, Core.NETCore.Doklady.Vydane.Enums.TypPolozky))

                Me.TxtPoznamka.Text = Trim(oData.Item("Poznamka") & "")
            End If

            oData.Close()

            ' A new line starts with a quantity of 1, then Upresnit is called on the picker.
            If AddNewMode = True Then
                Me.CtlCeny1.nmeMnozstvi.Value = 1
                Synaptic_Vydej_Sluzba1.Upresnit()
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Loaded is raised in Finally, so the picker's events are handled even if loading
            ' threw.
            Database.Close(oData, oComm)
            Loaded = True
        End Try


    End Sub

  ''' <summary>
  ''' Writes the fixed type, movement and stock flags plus the note, which passes through
  ''' CorrectSQLString with a limit of 80. Any exception is reported by HandleErr and leaves
  ''' iUlozeno False.
  ''' </summary>
  Private Sub Ulozit()
    Dim ocmdSQLCommand As New SqlClient.SqlCommand
    ocmdSQLCommand.Connection = Database.Connection
    iUlozeno = False
    '********************************************************************************************
    Try
      ocmdSQLCommand.CommandText = "UPDATE		DOKLADY_Polozky SET				" & _
                                      "ID_Doklad=" & iIDDoklad & ", 					" & _
                                      "ID_Typ=" & Core.NETCore.Enums.Doklady.DokladTyp.Sluzba & ", 					" & _
                                      "ID_DruhPohybu=" & Core.NETCore.Enums.Doklady.DruhPohybu.Vydej & ", 					" & _
                                      "PrijmoutNaSklad=" & Core.NETCore.Enums.Doklady.Prijem_Na_Sklad.Nedefinovano & ", 					" & _
                                      "PrijmutoNaSklad=" & Core.NETCore.Enums.Doklady.Prijmuto_Na_Sklad.Nedefinovano & ", 					" & _
                                      "Poznamka= '" & Core.NETCore.Database.CorrectSQLString(Me.TxtPoznamka.Text, 80) & "', 					" & _
                                      "Je_Zaokrouhleni=" & Core.NETCore.Enums.Doklady.Je_Zaokrouhleni.Ne & " WHERE		ID=" & iID
      ocmdSQLCommand.ExecuteNonQuery()
      ' Price, quantity and sign are written by CtlCeny1 only after the UPDATE above succeeded.
      ' The minus flag is passed here.
      CtlCeny1.Ulozit(iID, chkMinusem.Checked, 0)
      iUlozeno = True
      '********************************************************************************************
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    Finally
      Core.NETCore.Database.Close(ocmdSQLCommand)
    End Try
  End Sub

  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  ''' <summary>
  ''' Retry acts exactly like OK: it sets the OK result, and the Closing handler does the validation
  ''' and saving.
  ''' </summary>
  Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
    DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  ''' <summary>
  ''' Checks three things in order: a service is chosen (IDSluzba is not -1), the quantity is not
  ''' zero, and the unit price is not zero. The first failure shows a message and returns False;
  ''' negative values pass.
  ''' </summary>
  Private Function ValidateForm() As Boolean
    If Synaptic_Vydej_Sluzba1.IDSluzba = -1 Then
      Global.Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1047), MsgBoxStyle.Information, Nothing, "")
      Synaptic_Vydej_Sluzba1.TxtKodZbozi.Focus()
      Return False
    End If

    If CtlCeny1.Mnozstvi = 0 Then
      Global.Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1048), MsgBoxStyle.Information, Nothing, "")
      CtlCeny1.nmeMnozstvi.Focus()
      Return False
    End If

    If CtlCeny1.CenaMO = 0 Then
      Global.Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1049), MsgBoxStyle.Information, Nothing, "")
      Return False
    End If

    Return True
  End Function

  ''' <summary>
  ''' Removes the pre-created row when a new line is abandoned.
  ''' </summary>
  Private Sub DeleteOnCancelNew()
    Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
  End Sub

  ''' <summary>
  ''' Any close without the OK result counts as a cancel, and in add-new mode that deletes the row.
  ''' A failed validation or save cancels the close, so the user can correct the input.
  ''' </summary>
  Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
      If ValidateForm() Then
        Ulozit()
        If Not iUlozeno Then e.Cancel = True
      Else
        e.Cancel = True
      End If
    Else
      If AddNewMode Then
        DeleteOnCancelNew()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Puts focus in the service code box each time the form is activated; any exception from
  ''' focusing is ignored.
  ''' </summary>
  Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    Try
      Synaptic_Vydej_Sluzba1.TxtKodZbozi.Focus()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Ignored until loading ends. Otherwise it reloads the base unit and the VAT rate for the chosen
  ''' service and partner, then takes the counter price and the total discount from the new catalog
  ''' price.
  ''' </summary>
  Private Sub Synaptic_Vydej_Sluzba1_event_OnCenaChange(ByVal NovaCena As InterfaceDefinition.RALMETEC.CatalogItemPrice) Handles Synaptic_Vydej_Sluzba1.event_OnCenaChange
    Try
      If Loaded = False Then
        Exit Sub
      End If

      CtlCeny1.Nacist(Produkty.Sluzba.MernaJednotka_Zakladni(Synaptic_Vydej_Sluzba1.IDSluzba), Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).IDSazba, Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).Sazba, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, Synaptic_Vydej_Sluzba1.IDSluzba, CType(Core.NETCore.Enums.Doklady.TypPolozky.Sluzba, Core.NETCore.Doklady.Vydane.Enums.TypPolozky))

      CtlCeny1.CenaMO = NovaCena.CenaPultova
      CtlCeny1.DiscountPercent = NovaCena.RabatCelkem

      CtlCeny1.nmeMnozstvi.Focus()

    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
    ' The posting editor works on the stored row by iID, so a new line is saved first. Clearing
    ' AddNewMode keeps a later cancel from deleting that row.
    If AddNewMode Then
      If Global.Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(844), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
        Exit Sub
      Else
        Ulozit()
        AddNewMode = False
      End If
    End If
    Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
  End Sub

  Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
    ' Same save-first rule as the posting button, applied before opening the VAT breakdown editor.
    If AddNewMode Then
      If Global.Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(845), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
        Exit Sub
      Else
        Ulozit()
        AddNewMode = False
      End If
    End If
    Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
  End Sub

  ''' <summary>
  ''' Reloads the unit and VAT data when the service card changes, reading the picker's IDSluzba;
  ''' like the price event, it does nothing while Loaded is False.
  ''' </summary>
  Private Sub Synaptic_Vydej_Sluzba1_OnKartaChange(ByVal cSluzbaID As Integer) Handles Synaptic_Vydej_Sluzba1.OnKartaChange
    If Loaded = False Then
      Exit Sub
    End If

    CtlCeny1.Nacist(Produkty.Sluzba.MernaJednotka_Zakladni(Synaptic_Vydej_Sluzba1.IDSluzba), Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).IDSazba, Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).Sazba, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, Synaptic_Vydej_Sluzba1.IDSluzba, CType(Core.NETCore.Enums.Doklady.TypPolozky.Sluzba, Core.NETCore.Doklady.Vydane.Enums.TypPolozky))
  End Sub

  Private Sub Synaptic_Vydej_Sluzba1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Synaptic_Vydej_Sluzba1.Load

  End Sub

#End Region

End Class
