''' <summary>
''' Shows a single SKLAD_Produkty_Akce record chosen by the ID passed to the constructor. Nacist
''' puts the record's name, date range and description into the caption and the window title, then
''' has CtlAkceInfoPolozky1 load rows for the same ID. Any error while loading is shown in a message
''' box. Storno closes the dialog with Cancel.
''' </summary>
Public Class frmAkceInfo

    Private iID As Integer = -1

    Public Sub New(ByVal ID As Integer)
        InitializeComponent()
        'Toto volání je vyžadováno návrhářem.

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        'Přidat jakýkoli inicializační kód za voláním InitializeComponent().
        iID = ID

        Call Nacist()

    End Sub

    Public Sub Nacist()

        Try

            Dim Prikaz As New SqlClient.SqlCommand("SELECT * from SKLAD_Produkty_Akce" & _
                        " WHERE ID=@ID", Core.NETCore.Database.Connection)
            Prikaz.Parameters.AddWithValue("@ID", iID)

            Dim Data As SqlClient.SqlDataReader

            Data = Prikaz.ExecuteReader()
            ' If no row matches, the caption and title stay unchanged, but the item list is still
            ' loaded.
            If Data.Read Then
                ' Appending an empty string turns a DBNull name into text before Trim is applied.
                IxlezaCaption1.Caption = Trim(Data("Nazev") & "") & " (od " & Data("Datum_Od") & " do " & Data("Datum_Do") & ")"
                Me.Text = "Cenová akce: " & IxlezaCaption1.Caption

                IxlezaCaption1.Description = Trim(Data("Popis") & "")
            End If
            Core.NETCore.Database.Close(Data, Prikaz)

            Call CtlAkceInfoPolozky1.Nacist(iID)

        Catch
            Call Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
