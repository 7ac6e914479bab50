''' <summary>
''' Cas spousteni naplanovane ulohy (GLOBAL_Tasks: DenTydne, Hodina, Minuta, Popis): InitEditor
''' nacte ulohu ID, SaveEditor ji zapise zpet.
''' </summary>
Public Class ctlTaskTimeEditor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' -1 until InitEditor. SaveEditor writes nothing while the ID is below 1.
    ''' </summary>
    Private iID As Integer = -1
    Private TxtDesc As New TextBox With {.Dock = DockStyle.Top}
    Private CboDen As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private DtCas As New DateTimePicker With {.Dock = DockStyle.Top, .Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True}

    Public Sub New()
        MyBase.New()
        ' Index 0 is "every day" and indexes 1 to 7 are the days Monday to Sunday. d Mod 7 maps 7
        ' to DayOfWeek 0, Sunday. The combo index is stored directly as DenTydne.
        CboDen.Items.Add(Ixleza.Controls.TSaver.TranslateObject("Každý den"))
        For d As Integer = 1 To 7
            CboDen.Items.Add(Globalization.CultureInfo.GetCultureInfo("cs-CZ").DateTimeFormat.GetDayName(CType(d Mod 7, DayOfWeek)))
        Next
        CboDen.SelectedIndex = 0
        ' Top-docked controls added later dock first, so from the top they show description, day,
        ' then time.
        Me.Controls.Add(DtCas)
        Me.Controls.Add(CboDen)
        Me.Controls.Add(TxtDesc)
    End Sub

    Public Property Description As String
        Get
            Return TxtDesc.Text
        End Get
        Set(ByVal value As String)
            TxtDesc.Text = value
        End Set
    End Property

    Public Property ViewDesc As Boolean
        Get
            Return TxtDesc.Visible
        End Get
        Set(ByVal value As Boolean)
            TxtDesc.Visible = value
        End Set
    End Property

    Public Property ViewDayOfWeekSelector As Boolean
        Get
            Return CboDen.Visible
        End Get
        Set(ByVal value As Boolean)
            CboDen.Visible = value
        End Set
    End Property

    Public Property ViewOperators As Boolean = True
    Public Property ViewTimeLimit As Boolean = True

    Public Sub InitEditor(ByVal ID As Integer)
        iID = ID
        Dim cm As New SqlCommand("SELECT Popis, DenTydne, Hodina, Minuta FROM GLOBAL_Tasks WHERE ID=@ID", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        If rd.Read() Then
            TxtDesc.Text = rd("Popis") & ""
            Dim den As Integer = CInt(Val(rd("DenTydne") & ""))
            ' DenTydne outside 1 to 7, including NULL (Val("") = 0), selects "every day".
            CboDen.SelectedIndex = If(den >= 1 AndAlso den <= 7, den, 0)
            ' The time is built on today's date. For example, Hodina 7 and Minuta 30 show 07:30.
            ' Only hour and minute are saved back, so the date part does not matter.
            DtCas.Value = Date.Today.AddHours(Val(rd("Hodina") & "")).AddMinutes(Val(rd("Minuta") & ""))
        End If
        NETCore.Database.Close(rd, cm)
    End Sub

    Public Sub SaveEditor()
        If iID < 1 Then Return
        ' Popis is written only while the description box is visible. A hidden box leaves the
        ' stored description unchanged.
        Dim cm As New SqlCommand("UPDATE GLOBAL_Tasks SET DenTydne=@Den, Hodina=@H, Minuta=@M" & If(ViewDesc, ", Popis=@Popis", "") & " WHERE ID=@ID", NETCore.Database.Connection)
        ' Saving uses the same index mapping as loading: 0 is every day, 1 is Monday, and 7 is
        ' Sunday.
        cm.Parameters.AddWithValue("@Den", CboDen.SelectedIndex)
        cm.Parameters.AddWithValue("@H", DtCas.Value.Hour)
        cm.Parameters.AddWithValue("@M", DtCas.Value.Minute)
        ' @Popis is always added, but the query uses it only when ViewDesc is set.
        cm.Parameters.AddWithValue("@Popis", TxtDesc.Text)
        cm.Parameters.AddWithValue("@ID", iID)
        cm.ExecuteNonQuery()
        NETCore.Database.Close(cm)
    End Sub

End Class
