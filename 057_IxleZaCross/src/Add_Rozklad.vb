' Dialog that edits one row of CROSS_Rozklady, which links a part (ID_Dil, picked in AxProdukt1)
' to a whole of a given type. Both constructors set the mode and then call Nacist. In edit mode
' the whole's type and ID are read from the row; in add mode they come from the caller, and the
' row iID is expected to exist already. Closing with OK runs ValidateForm and then Ulozit, which
' updates that row. Any other close in add mode deletes the row, so an abandoned new entry leaves
' nothing behind.
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class Add_Rozklad
    Inherits Ixleza.Controls.IForm

    Private iID As Integer = -1
    Private iIDTypCelku As Enums.TypKartyCross = CROSS.Enums.TypKartyCross._NA
    Private iIDCelek As Integer = -1
    ''' <summary>
    ''' Decides whether Nacist reads the row and whether a non-OK close deletes it.
    ''' </summary>
    Private AddNewMode As Boolean = False

#Region "Loading"
    Public Sub New(ByVal ID As Integer, ByVal IDTypCelku As Enums.TypKartyCross, ByVal IDCelek As Integer)
        MyBase.New()
        InitializeComponent()
        iID = ID
        iIDTypCelku = IDTypCelku
        iIDCelek = IDCelek
        AddNewMode = True
        Nacist()
    End Sub

    Public Sub New(ByVal ID As Integer)
        MyBase.New()
        InitializeComponent()
        iID = ID
        AddNewMode = False
        Nacist()
    End Sub

    Public Sub Nacist()
        If Not AddNewMode Then
            Me.Text = "Přidat díl celku..."

            ' This path runs only when editing. The type and whole ID are overwritten from the
            ' stored row, so Ulozit writes them back unchanged.
            Dim sqlcmd As New SqlClient.SqlCommand("SELECT * FROM CROSS_Rozklady with (nolock) where ID=" & iID, Database.Connection)
            Dim rdr As SqlClient.SqlDataReader = sqlcmd.ExecuteReader

            If rdr.Read Then
                ' Concatenating with "" turns a DBNull column into an empty string, which Val
                ' reads as 0, so a null column yields 0 instead of throwing.
                iIDTypCelku = CType(CInt(Val(rdr("ID_Typ_Celek") & "")), Enums.TypKartyCross)
                iIDCelek = Val(rdr("ID_Celek") & "")
                Me.AxProdukt1.IDSkupina = Val(rdr("ID_Dil") & "")
                Me.txtPrivlastek.Text = Trim(rdr("Privlastek") & "")
            End If

            Database.Close(rdr, sqlcmd)
        Else
            Me.Text = "Díl celku..."
        End If
    End Sub
#End Region

#Region "Ukladani a rusici funkce"
    Public Sub Ulozit()
        Try
            ' ID_Typ_Dil is always written as 1, matching the filter in ValidateForm's duplicate
            ' count. The caption text passes through Database.CorrectSQLString before it is placed
            ' inside the quoted literal.
            Dim SqlCmd As New SqlClient.SqlCommand("UPDATE         CROSS_Rozklady " & _
                                                    "SET            ID_Typ_Celek=" & iIDTypCelku & "," & _
                                                    "                ID_Typ_Dil=1 ," & _
                                                    "                ID_Celek=" & iIDCelek & "," & _
                                                    "                ID_Dil=" & Me.AxProdukt1.IDSkupina & "," & _
                                                    "                Privlastek='" & Database.CorrectSQLString(Me.txtPrivlastek.Text, 25) & "'" & _
                                                    "                WHERE          ID=" & iID, Database.Connection)
            SqlCmd.ExecuteNonQuery()
            Database.Close(SqlCmd)

        Catch err As Exception
            ' The error is reported and the result reset, so the close is cancelled and the caller never sees OK.
            ErrorHandler.HandleErr(err, System.Reflection.MethodBase.GetCurrentMethod)
            Me.DialogResult = Windows.Forms.DialogResult.None
        End Try
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Add_Rozklad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    ' Ulozit reports failure only by resetting DialogResult to None, so this check
                    ' keeps the dialog open after a failed save.
                    If Me.DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                ' Reached for Cancel and for any close that leaves DialogResult other than OK,
                ' such as the close box when nothing set a result.
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    'Validuje zadane hodnoty ve formulari
    Private Function ValidateForm() As Boolean
        'Validuje zda je zadan produkt
        If Me.AxProdukt1.IDSkupina = -1 Then
            ' A value of -1 means no group is selected in AxProdukt1.
            Ixleza.Controls.UI.MsgboxTranslated("Skupina je povinná.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        'Validuje zda byl produkt v obsahu jen jednou
        Dim cmd As New SqlClient.SqlCommand("SELECT count(*) as cid from CROSS_Rozklady with (nolock) " & _
                                            "WHERE      ID_Typ_Celek=" & iIDTypCelku & " AND " & _
                                            "           ID_Typ_Dil=1 AND " & _
                                            "           ID_Celek=" & iIDCelek & " AND " & _
                                            "           ID_Dil=" & Me.AxProdukt1.IDSkupina & " AND ID<>" & iID, Database.Connection)
        ' The row's own ID is excluded, so re-saving it unchanged is not a duplicate. For example,
        ' if row 10 already links part 7 to whole 5, editing row 12 to part 7 counts 1 and is
        ' refused, while saving row 10 counts 0.
        If Val(cmd.ExecuteScalar & "") > 0 Then
            Database.Close(cmd)
            Ixleza.Controls.UI.MsgboxTranslated("Zadaný díl již je v tomto celku obsažen.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If
        Database.Close(cmd)

        Return True
    End Function

    ''' <summary>
    ''' Removes the row whose ID was passed to the add constructor. It is called only from
    ''' FormClosing, in add mode.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim sqlCmd As New SqlClient.SqlCommand("DELETE CROSS_Rozklady WHERE ID=" & iID, Database.Connection)
        sqlCmd.ExecuteNonQuery()
        Database.Close(sqlCmd)
    End Sub
#End Region

End Class
