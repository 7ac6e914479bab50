' A dialog edits the row with ID iID in DOKLADY_VAZBY_DodaciListy, which ties document iIDDoklad
' to the delivery note chosen in AX_Doklad1. The constructor stores the IDs, limits the picker to
' the contact iIDDodavatel, loads the row with Nacist and, in add mode, opens the picker at once.
' Picking a document copies its date into DT_Od. Saving happens only in the Closing handler, and
' only when DialogResult is OK and ValidateForm passes. Cancelling in add mode deletes the row, so
' the row must already exist when the form opens.
Imports Core
Imports Core.NETCore


''' <summary>Formulář pro zadání vazby dokladu na dodací list</summary>
''' <remarks></remarks>
Public Class AddDodak


#Region "Properties"

    ''' <summary>ID záznamu vazby v DB</summary>
    ''' <remarks></remarks>
    Private iID As Integer = -1
    ''' <summary>ID dokladu, ke kterému je dodací list přiřazen</summary>
    ''' <remarks></remarks>
    Private iIDDoklad As Integer = -1

#End Region


#Region "Constructors"

    ''' <summary>Konstruktor pro zadání vazby na dodací list</summary>
    ''' <param name="ID">ID záznamu vazby v DB</param>
    ''' <param name="IDDoklad">ID dokladu, ke kterému je dodací list přiřazen</param>
    ''' <param name="AddNewMode">mód pro přidání nového záznamu</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal IDMenaCizi As Integer, ByVal AddNewMode As Boolean)
        'Inicializace komponent
        InitializeComponent()

        ' Set before anything else, because the Closing handler uses it to decide whether a non-OK
        ' close deletes the row.
        Me.AddNewMode = AddNewMode

        'Nastaveni ID a dokladu
        Me.iID = ID
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        iIDMenaCizi = IDMenaCizi

        'Nastaveni ovladacu
        AX_Doklad1.ViewFactoring = False
        AX_Doklad1.ViewVydaneDoklady = False
        AX_Doklad1.ViewZapocty = False
        AX_Doklad1.IDKontakt = iIDDodavatel

        'Nacteni dat
        Nacist()

        ' Forces the form's handle to be created and pending messages to be processed before
        ' GetDoklad opens the picker from inside the constructor.
        Me.CreateControl()
        Application.DoEvents()

        'Pokud jde o novy zaznam, rovnou nabidni vyber dokladu
        If Me.AddNewMode Then AX_Doklad1.GetDoklad()
    End Sub

#End Region

#Region "Nacteni"

    ''' <summary>
    ''' If no row matches iID, for example when iID is -1, the controls keep their defaults.
    ''' </summary>
    Public Sub Nacist()
        Dim SqlRead As SqlClient.SqlDataReader = Nothing
        Try
            Dim SqlComm As New SqlClient.SqlCommand("SELECT * from DOKLADY_VAZBY_DodaciListy WHERE ID=" & iID, NETCore.Database.Connection)
            SqlRead = SqlComm.ExecuteReader

            If SqlRead.Read Then
                ' Appending "" turns a DBNull into "", which Val turns into 0, so a missing
                ' delivery note reads as 0 and later fails the "< 1" check in ValidateForm.
                AX_Doklad1.IDDoklad = Val(SqlRead("ID_DodaciList") & "")
                DT_Od.Value = SqlRead("Datum")
                TxtPoznamka.Text = Trim(SqlRead("Poznamka") & "")
            End If

            NETCore.Database.Close(SqlRead, SqlComm)

        Catch
            If SqlRead IsNot Nothing AndAlso Not SqlRead.IsClosed Then SqlRead.Close()
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & Err.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

#End Region

#Region "Ulozeni"

    ''' <summary>
    ''' Both UPDATE statements use the delivery note ID currently shown in AX_Doklad1. They run as
    ''' separate commands, so an error in the second one leaves the first already applied. Any error
    ''' sets DialogResult to None, which the Closing handler reads as a failed save.
    ''' </summary>
    Private Sub Ulozit()
        Try
            Dim SqlComm As SqlClient.SqlCommand

            SqlComm = New SqlClient.SqlCommand("UPDATE DOKLADY_VAZBY_DodaciListy SET " & _
                                                                            "ID_Doklad=" & iIDDoklad & ", " & _
                                                                            "ID_DodaciList=" & AX_Doklad1.IDDoklad & ", " & _
                                                                            "Datum=" & NETCore.Database.cSQLDat(DT_Od.Value) & ", " & _
                                                                            "Poznamka=@Poznamka " & _
                                                                            "WHERE ID=" & iID, NETCore.Database.Connection)
            ' The note is passed as a parameter, and If turns a Nothing text into an empty string.
            SqlComm.Parameters.AddWithValue("@Poznamka", If(TxtPoznamka.Text, ""))
            SqlComm.ExecuteNonQuery()
            NETCore.Database.Close(SqlComm)

            'Update všech polozek, který mají vazbu na dodací list
            'Vazbu dle doklad -> vazba dodací list
            SqlComm = New SqlClient.SqlCommand("UPDATE DOKLADY_Polozky SET ID_Doklad=" & iIDDoklad & " WHERE ID_DodaciList=" & Me.AX_Doklad1.IDDoklad, NETCore.Database.Connection)
            SqlComm.ExecuteNonQuery()
            NETCore.Database.Close(SqlComm)

        Catch
            Me.DialogResult = DialogResult.None
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & Err.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub


#End Region

#Region "Validate"

    ''' <summary>
    ''' The checks run in order: date, then duplicate use of the delivery note, then whether a note
    ''' is selected. The first failing check shows its message and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If DT_Od.Value Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(910), MsgBoxStyle.OkOnly, Nothing, "")
            DT_Od.Focus()
            Return False
        End If

        ' The duplicate check is skipped when no note is chosen, and the next check reports that
        ' case instead.
        If AX_Doklad1.IDDoklad > 0 Then
            If MaDokladJinouVazbu() Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(911), MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
        End If

        If AX_Doklad1.IDDoklad < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastavena vazba na dodací list.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Button Handling"



    ''' <summary>
    ''' Only sets the result. Validation and saving run in the Closing handler triggered by Close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


#End Region

#Region "Form Handling"

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                'Validace
                If ValidateForm() Then
                    Ulozit()
                    ' Ulozit resets DialogResult to None on error, so this keeps the form open
                    ' after a failed save.
                    If Me.DialogResult <> DialogResult.OK Then e.Cancel = True
                Else
                    ' Cancelling the close and clearing OK lets the user correct the input and
                    ' press OK again.
                    Me.DialogResult = DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                ' Any non-OK close, including Storno, removes the row when the form is in add
                ' mode.
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub


    Private AddNewMode As Boolean = False

    Private Sub DeleteOnCancelNew()
        Try
            Dim SqlComm As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE FROM DOKLADY_VAZBY_DodaciListy WHERE ID=" & iID, NETCore.Database.Connection)
            SqlComm.ExecuteNonQuery()
            NETCore.Database.Close(SqlComm)

        Catch
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & Err.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' If DOKLADY has no row with this ID, DT_Od keeps its previous value.
    ''' </summary>
    Private Sub AX_Doklad1_SelectDoklad(ByVal ID As Integer) Handles AX_Doklad1.SelectDoklad
        Try
            Dim SqlComm As New SqlClient.SqlCommand("SELECT Datum from DOKLADY where ID=" & ID, NETCore.Database.Connection)
            Dim SqlRead As SqlClient.SqlDataReader = SqlComm.ExecuteReader

            If SqlRead.Read Then
                DT_Od.Value = SqlRead("Datum")
            End If

            NETCore.Database.Close(SqlRead, SqlComm)

        Catch
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & Err.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when some other row, one whose ID differs from iID, already uses the selected
    ''' delivery note. Excluding iID lets the current row be saved again without counting as a
    ''' conflict.
    ''' </summary>
    Private Function MaDokladJinouVazbu() As Boolean
        Try
            Dim SqlComm As New SqlClient.SqlCommand("SELECT * from DOKLADY_VAZBY_DodaciListy WHERE      ID<>" & iID & " AND            ID_DodaciList=" & AX_Doklad1.IDDoklad, NETCore.Database.Connection)
            Dim SqlRead As SqlClient.SqlDataReader = SqlComm.ExecuteReader

            If SqlRead.Read Then
                MaDokladJinouVazbu = True
            Else
                MaDokladJinouVazbu = False
            End If

            NETCore.Database.Close(SqlRead, SqlComm)

        Catch
            ' A failed query counts as a conflict, so ValidateForm blocks the save instead of
            ' letting it through.
            MaDokladJinouVazbu = True
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & Err.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Function

    Private iIDDodavatel As Integer = -1
    Private iIDMenaCizi As Integer = -1

    Private Sub AddDodak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub AX_Doklad1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles AX_Doklad1.Load

    End Sub
End Class
