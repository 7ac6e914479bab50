' Shows a supplier's delivery-time rows from DELIVERY_Times in a read-only grid that fills the
' control. Each Nacist call runs a new query and replaces the grid's data source. The kind _NA
' drops the type filter, so rows of every kind are shown.
Imports InterfaceDefinition.DeliveryTerms.Enums

''' <summary>
''' Casy dodani dodavatele (DELIVERY_Times): Nacist ukaze radky dodavatele daneho druhu
''' (_NA = vsechny druhy).
''' </summary>
Public Class ctlDeliveryTimes
    Inherits System.Windows.Forms.UserControl

    Private Grd As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Grd)
    End Sub

    Public Sub Nacist(ByVal IDDodavatel As Integer, ByVal Typ As DeliveryTimeTypes)
        Dim cm As New SqlCommand("SELECT IDTyp, IDStredisko, TimeFromHour, TimeFromMinute, DeliveryHour, DeliveryMinute FROM DELIVERY_Times WHERE IDDodavatel=@ID" & If(Typ = DeliveryTimeTypes._NA, "", " AND IDTyp=@Typ"), NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDDodavatel)
        ' @Typ is added in both cases. When Typ is _NA the query text has no @Typ, so the value is
        ' not used to filter.
        cm.Parameters.AddWithValue("@Typ", CInt(Typ))
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(cm)
            da.Fill(dt)
        End Using
        ' Assigning a new DataTable replaces the grid's previous contents; nothing is merged.
        Grd.DataSource = dt
    End Sub

End Class
