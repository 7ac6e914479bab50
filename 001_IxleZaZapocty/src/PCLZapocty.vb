''' <summary>
''' Creates a new document of type Zapocet for a partner and optionally shows it in FrmZapocet, or
''' opens an existing one by ID. Add gets an ID from Core.NETCore.Database.NewID("DOKLADY") and runs
''' an UPDATE on the DOKLADY row with that ID. The update sets the partner, the currencies, the
''' exchange rate and the session defaults. Add then imports supplier info for that row and, if
''' asked, shows the form. Both Add and Open decide where the form appears from a per-user setting
''' and the current active form.
''' </summary>
Public Class PCLZapocty
    Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Zapocty

    ''' <summary>
    ''' Each read builds a new instance; nothing is cached or shared.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCLZapocty
        Get
            Return New PCLZapocty
        End Get
    End Property

    Public Function Add(ByVal IDPartner As Integer, Optional ByVal OpenImmediately As Boolean = True) As Integer Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Zapocty.Add
        ' With no partner given, the user picks one from the partner list. If the pick is not
        ' positive, Exit Function returns the default 0, so 0 means nothing was created.
        If IDPartner < 1 Then
            IDPartner = Core.NETCore.Partneri.Partner.GetNew.List()
            If Not IDPartner > 0 Then Exit Function
        End If

        Dim cmd As SqlClient.SqlCommand
        ' id_MenaNew is the default currency and id_Mena is the partner's. @Je_Zahranicni is 1
        ' only when they differ, e.g. 1 versus 2 gives 1.
        Dim id_MenaNew As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
        Dim id_Mena As Integer = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrency(IDPartner)).ID
        Dim curRate As Double = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Default_AutoMLOKdePrvnimZnakuJeHlavniMena, id_Mena, -1).exRate
        Dim lngID As Integer = Core.NETCore.Database.NewID("DOKLADY")
        ' The date fields and the accounting month and year all use the database server's GetDate,
        ' not the client clock. Je_Uhrazeno always starts at 0.
        cmd = New SqlClient.SqlCommand("UPDATE		DOKLADY " _
& " SET				Cislo_Dokladu=@Cislo_Dokladu, " _
& "					ID_TypDokladu=@ID_TypDokladu, " _
& "					ID_DruhDokladu=@ID_DruhDokladu, " _
& "					ID_Kontakt=@ID_Kontakt, " _
& "					ID_Mena=@ID_Mena, " _
& "					ID_Mena_Cizi=@ID_Mena_Cizi, " _
& "					Kurz=@Kurz, " _
& "					ID_Uzivatel=@ID_Uzivatel, " _
& "					UCT_Mesic = Month(GetDate()), " _
& "					UCT_Rok = Year(GetDate()), " _
& "					Datum = GetDate(), " _
& "					Datum_Vytvoreni = GetDate() , " _
& "					Datum_Splatnost = GetDate(), " _
& "					Je_Zahranicni=@Je_Zahranicni, " _
& "					Je_Uhrazeno=0, " _
& "					ID_Sklad=@ID_Sklad, " _
& "					ID_Stredisko=@ID_Stredisko, " _
& "					Zaokrouhleni_Styl=@Zaokrouhleni_Styl, " _
& "					Zaokrouhleni_Typ=@Zaokrouhleni_Typ " _
& "WHERE		ID=@ID", Core.NETCore.Database.Connection)
        ' The document number comes from the temporary series for the Zapocet document type.
        cmd.Parameters.AddWithValue("@Cislo_Dokladu", Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo(), Core.NETCore.DocumentSeries.Enums.DocumentType.Zapocet))
        cmd.Parameters.AddWithValue("@ID_TypDokladu", 3)
        cmd.Parameters.AddWithValue("@ID_DruhDokladu", CInt(Core.NETCore.DocumentSeries.Enums.DocumentType.Zapocet))
        cmd.Parameters.AddWithValue("@ID_Kontakt", IDPartner)
        cmd.Parameters.AddWithValue("@ID_Mena", Core.NETCore.WorldRegions.Currency.Currency.ID)
        cmd.Parameters.AddWithValue("@ID_Mena_Cizi", id_Mena)
        cmd.Parameters.AddWithValue("@Kurz", curRate)
        cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        cmd.Parameters.AddWithValue("@Je_Zahranicni", IIf(id_MenaNew <> id_Mena, 1, 0))
        cmd.Parameters.AddWithValue("@ID_Sklad", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad)
        cmd.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        cmd.Parameters.AddWithValue("@Zaokrouhleni_Styl", Core.Config.Global.Documents.Output.O.RoundStyle(-1))
        cmd.Parameters.AddWithValue("@Zaokrouhleni_Typ", Core.Config.Global.Documents.Output.O.RoundType(-1))
        cmd.Parameters.AddWithValue("@ID", lngID)
        cmd.ExecuteNonQuery()
        ' ImportInfoDodavatel is called only after this UPDATE has executed and the command has
        ' been closed.
        Core.NETCore.Database.Close(cmd)
        'nacte informace o dodavateli
        Core.NETCore.Doklady.Vydane.Doklad.ImportInfoDodavatel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, lngID, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
        'otevreni formulare
        If OpenImmediately Then
            ' True is passed in the position Open fills with NewMode.
            Dim FormZapocet As New IxleZa.Zapocty.FrmZapocet(lngID, True)
            ' The per-user setting chooses docking inside the main window over a separate window.
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(FormZapocet)
            Else
                If Not System.Windows.Forms.Form.ActiveForm Is Nothing Then
                    ' A modal active form needs a modal child it owns. ShowDialog blocks until the
                    ' form closes, so Add returns only then, and Dispose follows. Show returns at
                    ' once and is not disposed here.
                    If System.Windows.Forms.Form.ActiveForm.Modal Then
                        FormZapocet.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                        FormZapocet.Dispose()
                    Else
                        FormZapocet.Show(System.Windows.Forms.Form.ActiveForm)
                    End If
                Else
                    ' With no active form, the form is shown as an ownerless dialog.
                    FormZapocet.ShowDialog()
                    FormZapocet.Dispose()
                End If
            End If
        End If

        ' The ID is returned whether or not the form was opened.
        Return lngID
    End Function

    ''' <summary>
    ''' Passing -1 makes the user pick a partner, and the form opens immediately.
    ''' </summary>
    Public Function Add() As Integer Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Zapocty.Add
        Return Add(-1)
    End Function
    ''' <summary>
    ''' Form placement follows the same rules as Add. NewMode defaults to False for existing
    ''' documents.
    ''' </summary>
    Public Sub Open(ByVal ID As Integer, Optional ByVal NewMode As Boolean = False) Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Zapocty.Open
        Dim FormZapocet As New IxleZa.Zapocty.FrmZapocet(ID, NewMode)
        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
            Core.NETCore.UserInterface.MainForm.GetNew.AddForm(FormZapocet)
        Else
            If Not System.Windows.Forms.Form.ActiveForm Is Nothing Then
                If System.Windows.Forms.Form.ActiveForm.Modal Then
                    FormZapocet.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                Else
                    FormZapocet.Show(System.Windows.Forms.Form.ActiveForm)
                End If
            Else
                FormZapocet.ShowDialog()
            End If
        End If
    End Sub
End Class
