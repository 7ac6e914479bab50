' A dialog that edits one row of SMLOUVY_Dodatky, chosen by the ID passed to the constructor. The
' constructor stores the IDs and mode, then loads the row's date, number, subject and text into
' the controls. OK and Storno set DialogResult and close the form. The Closing handler then
' validates and writes the controls back with an UPDATE, or deletes the row when in AddNewMode, so
' the row must already exist when the dialog opens.
Imports Ixleza.Controls
Public Class AddPrilohaSmlouvy

    ''' <summary>
    ''' When True, any close without an OK result deletes row iID.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Written into ID_Smlouva on save, so saving can also move the row to another parent.
    ''' </summary>
    Private iIDSmlouva As Int32 = -1
    Private iID As Int32 = -1

    Public Sub New(ByVal ID As Integer, ByVal IDSmlouva As Int32, ByVal AddNewMode As Boolean)
        MyBase.New()

        ' Tento kód je vyžadován platformou Windows Form Designer.
        InitializeComponent()
        ' These must be set before Nacist, whose query is built from iID.
        iID = ID
        iIDSmlouva = IDSmlouva
        Me.AddNewMode = AddNewMode
        Nacist()

    End Sub

#Region "Načte dodatek smlouvy z databáze"

    Private Sub Nacist()
        ' If no row matches, the controls keep their designer values.
        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT Datum,Cislo,Predmet,Text from SMLOUVY_Dodatky where ID=" & iID, Core.NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = SQLcmd.ExecuteReader()
        If dr.Read Then
            DT_Datum.Value = dr.Item("Datum")
            ' Appending "" turns a DBNull value into an empty string before Trim.
            TxtCislo.Text = Trim(dr.Item("Cislo") & "")
            TxtPredmet.Text = Trim(dr.Item("Predmet") & "")
            TxtText.Text = Trim(dr.Item("Text") & "")
        End If
        Core.NETCore.Database.Close(dr, SQLcmd)
    End Sub

#End Region

#Region "Uloží dodatek smlouvy do databáze"
    Private Sub Ulozit()

        ' Overwrites every edited column. The ID and the date, formatted by cSQLDat, are
        ' concatenated into the SQL, while the three texts are passed as parameters.
        Dim sql As String = "UPDATE SMLOUVY_Dodatky " & _
                            "SET ID_Smlouva=" & iIDSmlouva & ", " & _
                            "Datum=" & Core.NETCore.Database.cSQLDat(DT_Datum.Value) & ", " & _
                            "Cislo=@Cislo, " & _
                            "Predmet=@Predmet, " & _
                            "Text=@Text " & _
                            "where ID=" & iID

        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, Core.NETCore.Database.Connection)
        ' A Nothing text is sent as an empty string.
        SQLcmd.Parameters.AddWithValue("@Cislo", If(TxtCislo.Text, ""))
        SQLcmd.Parameters.AddWithValue("@Predmet", If(TxtPredmet.Text, ""))
        SQLcmd.Parameters.AddWithValue("@Text", If(TxtText.Text, ""))
        SQLcmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(SQLcmd)

    End Sub
#End Region

#Region "Validate form before save"

    ''' <summary>
    ''' Checks in order and stops at the first failure, showing its localized message and focusing
    ''' the field. For example, with an empty subject, message 190 is shown and False is returned.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If DT_Datum.Value Is Nothing Then
            UI.MsgboxTranslated(Translator.LocalizedString(189), vbInformation, Nothing, "")
            DT_Datum.Focus()
            Return False
        End If

        ' Not trimmed, so a subject of only spaces passes.
        If TxtPredmet.Text = "" Then
            UI.MsgboxTranslated(Translator.LocalizedString(190), vbInformation, Nothing, "")
            TxtPredmet.Focus()
            Return False
        End If

        Return True

    End Function

#End Region

#Region "Vymaže dodatek smlouvy z databáze"
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("SMLOUVY_Dodatky", iID, False, "")
    End Sub
#End Region

#Region "Akce při zavření dialogového okna"
    ''' <summary>
    ''' A close from the window's close box also lacks an OK result, so it takes the cancel path.
    ''' </summary>
    Private Sub AddSmlouvaPolozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'zjistíme zda stiskl OK
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then


            'Jestli stiskl tak validujem formulář
            If ValidateForm() = True Then

                'Jestli je OK tak uložíme
                Ulozit()

            Else

                'jestli validace selže, zrušíme zavření okna
                e.Cancel = True

            End If

        Else            'jestli nestiskl OK ale Storno:
            'a zároveň nový, tak jej smažem
            If AddNewMode Then
                DeleteOnCancelNew()
            End If

        End If

    End Sub
#End Region

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting the result before Close sends the Closing handler down the validate-and-save
        ' path.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
