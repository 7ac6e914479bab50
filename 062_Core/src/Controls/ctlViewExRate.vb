''' <summary>
''' Kurzy men k poslednimu dni kurzovniho listku (GLOBAL_KurzyMen); s ViewTools i tlacitko, ktere
''' kurzy nacte znovu.
''' </summary>
Public Class ctlViewExRate
    Inherits UserControl

    Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                                                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .Name = "Grid"}
    Private WithEvents BtnRefresh As New Button With {.Dock = DockStyle.Bottom, .Text = "Obnovit", .Name = "BtnRefresh"}

    Public Sub New()
        Controls.Add(Grid)
        ' Added after the grid so it docks to the bottom first and the Fill grid takes the rest.
        Controls.Add(BtnRefresh)
    End Sub

    Public Property ViewTools As Boolean
        Get
            Return BtnRefresh.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnRefresh.Visible = value
        End Set
    End Property

    ''' <summary>Nacte kurzy men k poslednimu dni, ke kteremu jsou zapsany.</summary>
    Public Sub InitControl()
        Dim dt As New DataTable
        ' Only rates dated with the latest Datum in the whole table are listed, so a currency with
        ' no rate on that day is left out; the LEFT JOIN still lists a rate whose ID_Mena has no
        ' a_Ciselnik row, with Mena empty.
        Dim da As New SqlDataAdapter("SELECT M.Val_2 AS Mena, K.Kurz_Mnozstvi AS Mnozstvi, K.Kurz, K.Datum FROM GLOBAL_KurzyMen K LEFT JOIN a_Ciselnik M ON M.ID=K.ID_Mena " &
                                     "WHERE K.Datum=(SELECT max(Datum) FROM GLOBAL_KurzyMen) ORDER BY M.Val_2", NETCore.Database.Connection)
        Try
            da.Fill(dt)
        Finally
            ' There is no Catch, so a Fill failure reaches the caller after this runs and the grid
            ' stays bound to its previous table.
            NETCore.Database.Close(da.SelectCommand)
        End Try
        Grid.DataSource = dt
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRefresh.Click
        InitControl()
    End Sub
End Class
