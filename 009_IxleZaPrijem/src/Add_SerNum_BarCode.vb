Imports Core.NETCore.Database
Imports Core.NETCore.UI.ErrorHandler
Imports VB = Microsoft.VisualBasic

Public Class Add_SerNum_BarCode

    ''' <summary>
    ''' Indikuje zda jde o add nebo Edit mode
    ''' </summary>
    Private AddNewMode As Boolean = False

    Private iIDPolozka As Integer = -1
    Private iIDProdukt As Integer = -1
    Private iIDSkupina As Integer = -1
    Private iIDDoklad As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Parametrický konstruktor
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDPolozka As Integer, ByVal IDProdukt As Integer, ByVal IDSkupina As Integer, ByVal IDDoklad As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()

        Me.AddNewMode = AddNewMode
        iIDPolozka = IDPolozka
        iIDProdukt = IDProdukt
        iIDSkupina = IDSkupina
        iIDDoklad = IDDoklad
        iID = ID
    End Sub

    Private Sub Ulozit()

        Dim mdSC As New System.Data.SqlClient.SqlCommand
        mdSC.Connection = Core.NETCore.Database.Connection

        Try
            Dim strSQL As String

            ' The row with ID iID must already exist. This only updates it, and no row changes if
            ' it is missing.
            strSQL = "UPDATE DOKLADY_Polozky_Sernum " & _
                     "SET " & _
                     "Cislo=@Cislo, " & _
                     "ID_Doklad_In=" & iIDDoklad & ", " & _
                     "ID_Polozka_In=" & iIDPolozka & ", " & _
                     "ID_Produkt=" & iIDProdukt & ", " & _
                     "ID_Skupina=" & iIDSkupina & ", " & _
                     "ID_SkladKarta=" & Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True) & _
                     " WHERE ID=" & iID

            mdSC.CommandText = strSQL
            ' Only the scanned text is a parameter. The IDs are integers joined into the SQL.
            mdSC.Parameters.AddWithValue("@Cislo", Trim(CtlBarCode1.BarCode))
            mdSC.ExecuteNonQuery()

        Catch ex As Exception
            ' A failed save is reported here and not rethrown. The form still closes, but as
            ' cancelled, and in add mode the pending row is deleted.
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            If AddNewMode Then DeleteOnCancelNew()
        Finally

            Core.NETCore.Database.Close(mdSC)

        End Try

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        'Zavření okna
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub On_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Focus returns to the barcode control on each activation so scanner input lands
            ' there.
            CtlBarCode1.Focus()

        Catch
            'akorát nastane chyba, když nastavuji focus na něco, co je Disposed (nemělo by),
            'ale nevadí, proto nelze jednoduše testnou například pomocí If.. Then (vlákna)
        End Try

    End Sub

    Private Sub Add_SerNum_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.Retry

                If ValidateForm() Then
                    Me.Ulozit()
                Else
                    e.Cancel = True
                    Exit Sub
                End If

            Case Else 'dialogresult = None, Cancel
                ' Any result other than Retry, including None from the window's close box, deletes
                ' the pending row in add mode, so a cancelled new entry leaves nothing behind.
                If AddNewMode Then DeleteOnCancelNew()
        End Select

    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        If AddNewMode Then DeleteRecord("DOKLADY_Polozky_Sernum", iID, False, "")
    End Sub

    Private Sub On_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            CtlBarCode1.Focus()
        Catch
            'akorát nastane chyba, když nastavuji focus na něco, co je Disposed (nemělo by),
            'ale nevadí, proto nelze jednoduše testnou například pomocí If.. Then (vlákna)
        End Try
    End Sub

    Private Sub CtlBarCode1_BarCodeReaded(ByVal BarCode As String) Handles CtlBarCode1.BarCodeReaded
        ' A scan ends the dialog. Retry marks it as a save, and FormClosing performs that save
        ' before the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub
End Class
