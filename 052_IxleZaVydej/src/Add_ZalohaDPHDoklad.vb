Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports Core.Enums
Imports Core.[Shared].Database
Imports Core.NETCore


Public Class Add_ZalohaDPHDoklad
    Inherits Ixleza.Controls.IForm
    Private iID As Integer = -1         'ID záznamu
    Private iIDZaloha As Integer = -1        'ID záznamu záloha
    Private AddNewMode As Boolean = False   'Volba módu okna

    ''' <summary>
    ''' Nacist must run after InitializeComponent and after iID is set, since it fills the controls
    ''' by that ID.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDZaloha As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'Podpora Designeru
        InitializeComponent()

        'Registrace formuláře do Resource manageru
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        'Přesun hodnot
        iID = ID
        iIDZaloha = IDZaloha
        Me.AddNewMode = AddNewMode

        'Načtení dat
        Nacist()
    End Sub

    ''' <summary>
    ''' If no row matches iID, the controls keep their designer values. Appending "" turns a DBNull
    ''' column into an empty string before Trim or cSysnum sees it.
    ''' </summary>
    Private Sub Nacist()
        Dim Prikaz As New SqlClient.SqlCommand
        Dim Cursor As SqlClient.SqlDataReader = Nothing
        Prikaz.Connection = Database.Connection
        Try
            'Načtení
            Prikaz.CommandText = "SELECT * FROM DOKLADY_Zalohy_DPHDoklady WHERE ID=" & iID
            Cursor = Prikaz.ExecuteReader
            If Cursor.Read Then
                DDZaloha_Datum.Value = Cursor.Item("Datum")
                DDZaloha_Platba.Value = Cursor.Item("Datum_Platby")
                DDZaloha_Cislo.Text = Trim(Cursor.Item("Cislo") & "")
                DDZaloha_Zaklad_Osvobozena.Value = cSysnum(Cursor.Item("O_Castka_Zaklad") & "")
                DDZaloha_Zaklad_Snizena.Value = cSysnum(Cursor.Item("S_Castka_Zaklad") & "")
                DDZaloha_DPH_Snizena.Value = cSysnum(Cursor.Item("S_Castka_DPH") & "")
                DDZaloha_Celkem_Snizena.Value = cSysnum(Cursor.Item("S_Castka_Celkem") & "")
                DDZaloha_Zaklad_Zakladni.Value = cSysnum(Cursor.Item("Z_Castka_Zaklad") & "")
                DDZaloha_DPH_Zakladni.Value = cSysnum(Cursor.Item("Z_Castka_DPH") & "")
                DDZaloha_Celkem_Zakladni.Value = cSysnum(Cursor.Item("Z_Castka_Celkem") & "")
            End If
            Cursor.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(Cursor, Prikaz)
        End Try
    End Sub


    ''' <summary>
    ''' Errors go to HandleErr and are rethrown, so the caller can keep the form open after a failed save.
    ''' Only Cislo is sent as a parameter; dates and amounts are written into the SQL text by
    ''' cSQLDat and cSQLnum.
    ''' </summary>
    Private Sub Ulozit()
        Dim Prikaz As New SqlClient.SqlCommand
        Prikaz.Connection = Database.Connection
        Try
            Prikaz.CommandText = "UPDATE" & _
                "		DOKLADY_Zalohy_DPHDoklady " & _
                "SET" & _
                "		ID_Zaloha=" & iIDZaloha & ", " & _
                "			Datum=" & cSQLDat(DDZaloha_Datum.Value) & ", " & _
                "			Datum_Platby=" & cSQLDat(DDZaloha_Platba.Value) & ", " & _
                "			Cislo=@Cislo, " & _
                "			O_Castka_Zaklad=" & cSQLnum(DDZaloha_Zaklad_Osvobozena.Value) & ", " & _
                "			S_Castka_Zaklad=" & cSQLnum(DDZaloha_Zaklad_Snizena.Value) & ", " & _
                "			S_Castka_DPH=" & cSQLnum(DDZaloha_DPH_Snizena.Value) & ", " & _
                "			S_Castka_Celkem=" & cSQLnum(DDZaloha_Celkem_Snizena.Value) & ", " & _
                "			Z_Castka_Zaklad=" & cSQLnum(DDZaloha_Zaklad_Zakladni.Value) & ", " & _
                "			Z_Castka_DPH=" & cSQLnum(DDZaloha_DPH_Zakladni.Value) & ", " & _
                "			Z_Castka_Celkem=" & cSQLnum(DDZaloha_Celkem_Zakladni.Value) & " " & _
                "WHERE" & _
                "		ID=" & iID
            Prikaz.Parameters.AddWithValue("@Cislo", Trim(DDZaloha_Cislo.Text))
            Prikaz.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Throw
        Finally
            Database.Close(Prikaz)
        End Try
    End Sub

    ''' <summary>
    ''' BtnPrint also has DialogResult.OK, so after printing the form closes through the OK branch
    ''' and saves; the print itself saves first as well. Storno, the window's close box and every other
    ''' non-OK close take Case Else.
    ''' </summary>
    Private Sub Add_ZalohaDPHDoklad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Try
                        Ulozit()
                    Catch ex As Exception
                        e.Cancel = True     'Nepovolit zavření
                    End Try
                Else
                    e.Cancel = True     'Nepovolit zavření
                End If

            Case Else
                ' In AddNewMode the row with iID already exists when the dialog opens, so any
                ' close without OK deletes it.
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        Dim Prikaz As New SqlClient.SqlCommand
        Prikaz.Connection = Database.Connection
        Try
            Prikaz.CommandText = "DELETE DOKLADY_Zalohy_DPHDoklady WHERE ID=" & iID
            Prikaz.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(Prikaz)
        End Try

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' The report is limited to the row iID together with the print_Faktury row iIDZaloha;
        ' iIDZaloha also picks the customer passed to the print dialog.
        Try
            Ulozit()
        Catch ex As Exception
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Exit Sub
        End Try
        Dim sFormule As String = "{DOKLADY_Zalohy_DPHDoklady.ID} = " & iID & " and {print_Faktury.ID} = " & iIDZaloha
        Core.Printing.UI.PrintDialog(301, sFormule, Translator.LocalizedString(193), Me, Doklady.Vydane.Doklad.IDOdberatel(iIDZaloha))
    End Sub
End Class
