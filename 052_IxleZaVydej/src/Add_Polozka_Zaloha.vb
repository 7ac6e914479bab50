' Dialog for editing one Zaloha line of a document, stored as a DOKLADY_Polozky row with ID iID.
' The constructor keeps the IDs and rate, then Nacist fills the name and note boxes and loads
' CtlCeny1 from that row. In read-only mode editing is disabled until a supervisor unlocks it.
' Saving happens only in the Closing handler: an OK result validates the form and calls Ulozit,
' and the dialog stays open on failure. Any other result deletes the row when the dialog was
' opened to add a new line.
Imports Core.NETCore.Accounting
Imports Core.NETCore.Doklady.Vydane
Imports System.ComponentModel
Imports System.Windows.Forms
Public Class Add_Polozka_Zaloha
    ''' <summary>
    ''' When True, the row already exists under iID and is deleted unless the dialog closes with OK;
    ''' Nacist also sets the quantity to 1.
    ''' </summary>
    Dim AddNewMode As Boolean = False

#Region "Declarations"

    Dim Loaded As Boolean = False

    Dim iIDDoklad As Integer = -1

    Dim iID As Integer = -1

    ''' <summary>
    ''' Starts as the constructor's rate and is overwritten by Nacist whenever the row is found.
    ''' </summary>
    Dim iKurz As Double = 1

    Dim iIDMenaCizi As Integer = -1

    Dim iIDMena As Integer = -1

    Dim iIDKontakt As Integer = -1

    Dim iReadOnly As Boolean = False

    Dim iReadOnlyMsg As String = ""

    ''' <summary>
    ''' Ulozit sets this to False first and to True only after both the row UPDATE and
    ''' CtlCeny1.Ulozit return without an exception; the Closing handler reads it.
    ''' </summary>
    Dim SaveOK As Boolean = False


#End Region

    Public Sub New(ByVal ID As Integer, IDDoklad As Integer, IDMena As Integer, IDMenaCizi As Integer, IDKontakt As Integer, Kurz As Double, ByVal AddNewMode As Boolean, isReadOnly As Boolean, isReadOnlyMsg As String)
        ' Volání, požadované Návrhářem formulářů Windows.
        InitializeComponent()


        NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        iID = ID
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt

        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg

        'načtu položku dokladu
        Call Nacist()

        ' Read-only disables the price control and both confirming buttons, so only BtnStorno can
        ' close the dialog from here.
        If iReadOnly = True Then

            ' Only supervisors get the unlock button; using it raises OnUlock.
            If CurrentConnection.mdCurrent.User.IsSupervisor = True Then
                Me.InfoLabel1.UnlockButton = True
            End If
            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Locked
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            Me.CtlCeny1.Enabled = False
            Me.BtnOK.Enabled = False
            Me.BtnRetry.Enabled = False
        Else

            Me.CtlCeny1.Enabled = True
            Me.InfoLabel1.ResetInfoText()
            Me.BtnOK.Enabled = True
            Me.BtnRetry.Enabled = True

        End If
        Loaded = True

    End Sub

    ''' <summary>
    ''' Re-enables what the read-only branch disabled; iReadOnly stays True but nothing later reads
    ''' it.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        Me.CtlCeny1.Enabled = True
        Me.InfoLabel1.ResetInfoText()
        Me.BtnOK.Enabled = True
        Me.BtnRetry.Enabled = True
    End Sub

    Private Sub Nacist()
        '-----------------------------------------------
        'Popis:
        'Načte údaje o vybrané pooložce
        '-----------------------------------------------

        Dim cm As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try
            ' If no row has this ID, the text boxes stay empty and CtlCeny1 is never loaded,
            ' because its Nacist call is inside the If.
            cm.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            cm.Connection = NETCore.Database.Connection
            dr = cm.ExecuteReader
            If dr.Read Then
                With Me
                    .TxtPolozka.Text = Trim(dr("Nazev_2") & "")

                    ' The stored rate replaces the one passed to the constructor before the price
                    ' control is loaded with it.
                    iKurz = NETCore.Database.cSysnum(dr("Kurz") & "")
                    Me.CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, Me.AddNewMode, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, -1, Enums.TypPolozky.Zaloha)
                    .TxtPoznamka.Text = Trim(dr("Poznamka") & "")

                End With
            End If
        Catch ex As Exception
            ' The error is reported and the constructor carries on, so the dialog still opens.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(dr, cm)
        End Try


        ' Runs after loading, so a new line always starts with quantity 1 whatever the control
        ' loaded, which passes the zero-quantity check in ValidateForm.
        If AddNewMode = True Then
            Me.CtlCeny1.Mnozstvi = 1
        End If
    End Sub
    Private Sub Ulozit()
        '-----------------------------------------------
        'Popis:
        'Uloží údaje o položce dokladu
        '-----------------------------------------------

        Dim cm As New SqlClient.SqlCommand

        cm.Connection = NETCore.Database.Connection

        SaveOK = False
        Try
            ' Writes fixed values for this line type: type Zaloha, movement Prijem, product -1,
            ' both stock flags 0 and rounding flag 0. Both text fields go through CorrectSQLString
            ' with a length argument of 80.
            cm.CommandText = "UPDATE		DOKLADY_Polozky SET			ID_Doklad=" & iIDDoklad & ", 					ID_Typ=" & Enums.TypPolozky.Zaloha & ", 					ID_DruhPohybu=" & Enums.TypPohybu.Prijem & ", 					ID_Produkt=-1 ,					PrijmoutNaSklad=" & 0 & ", 					PrijmutoNaSklad=" & 0 & ", 					Poznamka= '" & NETCore.Database.CorrectSQLString(Me.TxtPoznamka.Text, 80) & "', 					Nazev_2= '" & NETCore.Database.CorrectSQLString(Me.TxtPolozka.Text, 80) & "', 					Je_Zaokrouhleni=" & 0 & " WHERE		ID=" & iID
            cm.ExecuteNonQuery()
            ' Prices are saved by the price control under the same line ID after the line's own
            ' fields, only when their UPDATE succeeded.
            Me.CtlCeny1.Ulozit(iID, False, 0)
            ' Not reached if either statement above throws, so SaveOK stays False and the Closing
            ' handler cancels the close.
            SaveOK = True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(cm)
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The save is not done here; setting OK makes the Closing handler validate and save before
        ' the form actually closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        ' Behaves exactly like BtnOK, so it also validates and saves.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in order and the first failure shows its message and returns False. For
    ''' example, a name "X" with quantity 0 shows text 1048 and moves focus to the quantity field.
    ''' The price check runs only when quantity is non-zero.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        '-----------------------------------------------
        'Popis:
        'Provádí základní kontrolu položek formuláře
        '-----------------------------------------------

        If Trim(Me.TxtPolozka.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1050), MsgBoxStyle.Information, Nothing, "")
            Me.TxtPolozka.Focus()
            Return False
        End If

        If Me.CtlCeny1.Mnozstvi = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1048), MsgBoxStyle.Information, Nothing, "")
            Me.CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If

        If Me.CtlCeny1.CenaMO = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1049), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        '-----------------------------------------------
        'Popis:
        'Při přidávání nové položky ze storna smaže položku z databáze
        '-----------------------------------------------

        NETCore.Database.DeleteRecord("DOKLADY_Polozky", Me.iID, False, "")
    End Sub

    ''' <summary>
    ''' With OK, a failed validation or save sets e.Cancel, so the form stays open for correction.
    ''' With any other result no save is made.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Me.ValidateForm Then
                Ulozit()
                If Not SaveOK Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            ' When an existing line is edited and the dialog is cancelled, nothing is written to
            ' the database.
            If AddNewMode Then
                Me.DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every activation moves focus back to the name box; exceptions from Focus are ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            Me.TxtPolozka.Focus()
        Catch
        End Try
    End Sub

    Private Sub BtnPredkontace_Click(sender As Object, e As System.EventArgs)
        ' Passes this line's ID, so the row is expected to exist under iID.
        UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    Private Sub BtnCleneniDPH_Click(sender As Object, e As System.EventArgs)
        VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub
End Class
