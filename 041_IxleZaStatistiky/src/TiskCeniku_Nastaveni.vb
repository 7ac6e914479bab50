''' <summary>
''' Edits the print settings for a price list: page margins, maximum columns per page, column
''' widths, header text, a page-number footer switch, and the font, size, bold and italic for three
''' kinds of text. The constructor fills the controls from the shared Core.Setting.SettingForOther
''' store through Nacist. Values go back to that store only through Ulozit, which the FormClosing
''' handler runs when DialogResult is OK. The OK and Cancel buttons set DialogResult before closing,
''' so that choice alone decides whether edits are kept. Errors while loading or saving are
''' swallowed without notice.
''' </summary>
Public Class TiskCeniku_Nastaveni

    ''' <summary>
    ''' Nacist runs once here, after the designer has created the controls, so the dialog shows the
    ''' values stored when it was built and later changes to the store do not reach it.
    ''' </summary>
    Public Sub New()

        ' Toto volání je požadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolný kód inicializace po volání funkce InitializeComponent().
        Nacist()
    End Sub

    ''' <summary>
    ''' Copies each stored value into its control inside one Try with an empty Catch. The first
    ''' failing assignment stops loading silently and leaves the remaining controls at their
    ''' designer defaults. For example, a stored margin outside a NumericUpDown's Minimum..Maximum
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub Nacist()
        Try

            ' The four margins are loaded first, so one out-of-range margin skips every later
            ' setting, header text and fonts included.
            nm_LevyOkraj.Value = Core.Setting.SettingForOther.seting_TiskCeniku_OkrajLevy
            nm_PravyOkraj.Value = Core.Setting.SettingForOther.seting_TiskCeniku_OkrajPravy
            nm_HorniOkraj.Value = Core.Setting.SettingForOther.seting_TiskCeniku_OkrajHorni
            nm_SpodniOkraj.Value = Core.Setting.SettingForOther.seting_TiskCeniku_OkrajSpodni

            nm_PocetSloupcuNaStrane.Value = Core.Setting.SettingForOther.seting_TiskCeniku_MaxPocetSloupceNaStrance
            nm_SirkaOE.Value = Core.Setting.SettingForOther.seting_TiskCeniku_SirkaOECisla
            nm_SirkaCena.Value = Core.Setting.SettingForOther.seting_TiskCeniku_SirkaSloupceCeny

            txtZahlavi.Text = Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi

            ' Each If/Else sets the checkbox to exactly the stored Boolean, True giving checked
            ' and False giving unchecked.
            If Core.Setting.SettingForOther.seting_TiskCeniku_ZobrazitVZapatiCisloStranky = True Then
                chkZobrazitCisloStrany.Checked = True
            Else
                chkZobrazitCisloStrany.Checked = False
            End If

            ' Font face, size, bold and italic are held in separate settings and controls for each
            ' text kind, so they are loaded one by one rather than as one font object.
            fnt_FontPismaOECisla.Value = Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Font
            fnt_FontPismaMCCena.Value = Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Font
            fnt_FontPismaZahlavi.Value = Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Font

            nm_VelikostPismaOECisla.Value = Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_VelikostPisma
            nm_VelikostPismaMCCena.Value = Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_VelikostPisma
            nm_VelikostPismaZahlavi.Value = Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_VelikostPisma

            If Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Bold = True Then
                chkFontBoldOECisla.Checked = True
            Else
                chkFontBoldOECisla.Checked = False
            End If

            If Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Bold = True Then
                chkFontBoldMCCena.Checked = True
            Else
                chkFontBoldMCCena.Checked = False
            End If

            If Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Bold = True Then
                chkFontBoldZahlavi.Checked = True
            Else
                chkFontBoldZahlavi.Checked = False
            End If



            If Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Italic = True Then
                chkFontItalicOECisla.Checked = True
            Else
                chkFontItalicOECisla.Checked = False
            End If

            If Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Italic = True Then
                chkFontItalicMCCena.Checked = True
            Else
                chkFontItalicMCCena.Checked = False
            End If

            If Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Italic = True Then
                chkFontItalicZahlavi.Checked = True
            Else
                chkFontItalicZahlavi.Checked = False
            End If

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Writes every control back to the shared store, in the reverse direction of Nacist. As there,
    ''' an exception stops the remaining writes quietly, so settings written before it stay changed
    ''' while later ones keep their old values.
    ''' </summary>
    Private Sub Ulozit()

        ' pravda is always True and serves as the second Case label, so each Select Case below
        ' maps checked to True and unchecked to False.
        Dim pravda As Boolean = True

        Try
            Core.Setting.SettingForOther.seting_TiskCeniku_OkrajLevy = nm_LevyOkraj.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_OkrajPravy = nm_PravyOkraj.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_OkrajHorni = nm_HorniOkraj.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_OkrajSpodni = nm_SpodniOkraj.Value

            Core.Setting.SettingForOther.seting_TiskCeniku_MaxPocetSloupceNaStrance = nm_PocetSloupcuNaStrane.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_SirkaOECisla = nm_SirkaOE.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_SirkaSloupceCeny = nm_SirkaCena.Value

            Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi = txtZahlavi.Text


            ' Checked is a Boolean, so exactly one of the two cases matches and the setting is
            ' always written.
            Select Case chkZobrazitCisloStrany.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_ZobrazitVZapatiCisloStranky = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_ZobrazitVZapatiCisloStranky = True
            End Select


            Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Font = fnt_FontPismaOECisla.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Font = fnt_FontPismaMCCena.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Font = fnt_FontPismaZahlavi.Value

            Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_VelikostPisma = nm_VelikostPismaOECisla.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_VelikostPisma = nm_VelikostPismaMCCena.Value
            Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_VelikostPisma = nm_VelikostPismaZahlavi.Value

            ' Bold and italic are saved independently for each text kind, pairing the six
            ' checkboxes read back in Nacist.
            Select Case chkFontBoldOECisla.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Bold = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Bold = True
            End Select

            Select Case chkFontItalicOECisla.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Italic = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextOECislo_Italic = True
            End Select

            Select Case chkFontBoldMCCena.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Bold = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Bold = True
            End Select

            Select Case chkFontItalicMCCena.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Italic = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextMCCena_Italic = True
            End Select

            Select Case chkFontBoldZahlavi.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Bold = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Bold = True
            End Select

            Select Case chkFontItalicZahlavi.Checked
                Case False
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Italic = False
                Case pravda
                    Core.Setting.SettingForOther.seting_TiskCeniku_TextZahlavi_Italic = True
            End Select



        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Setting DialogResult before Close lets the FormClosing handler see OK and save. A caller
    ''' using ShowDialog also receives OK.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' With Cancel, FormClosing skips Ulozit, so edits made in the controls are discarded and the
    ''' store keeps the values Nacist loaded.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Saving happens during closing rather than in the button handler, so it runs only once
    ''' DialogResult is set. Closing by any other route saves only if DialogResult is already OK.
    ''' </summary>
    Private Sub TiskCeniku_Nastaveni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub

End Class
