' Single-row control for picking, showing, editing and clearing a reference to one disposal record
' in the Majetek_Likvidace table. Setting IDDoklad runs nacist, which reads the record's number
' and date, writes them into LblDoklad and sets the Get, Edit and Clear buttons to match;
' IsReadOnly then overrides that button state. Get opens a list dialog and Clear resets the ID,
' both go through IDDoklad and then raise SelectDoklad so the host form learns of the change.
' Assigning IDDoklad from code reloads the label but raises no event.
Imports Core.DateTime.mdDateTime
Imports Core.NETCore
Imports Infragistics.Win
Imports Core.Data
Public Class AX_DokladLikvidace

    ''' <summary>
    ''' Selected record ID; -1 means none, and nacist treats any value below 1 as empty.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Raised with the chosen ID after a pick in the list dialog, or with -1 after Clear; setting
    ''' IDDoklad directly never raises it.
    ''' </summary>
    Public Event SelectDoklad(ByVal ID As Integer)

    ''' <summary>
    ''' ID partnera, ke kterému zobrazuji doklady
    ''' </summary>
    ''' <remarks></remarks>
    Private iIDKontakt As Integer = -1
    Public Property IDKontakt() As Integer
        Get
            Return iIDKontakt
        End Get
        Set(ByVal value As Integer)
            iIDKontakt = value
        End Set
    End Property

    ''' <summary>
    ''' Mám zobrazit doklady z tabulky přijaté faktury, nebo ne.
    ''' </summary>
    ''' <remarks></remarks>
    Private iViewPrijateDoklady As Boolean = True
    Public Property VeiwPrijateDoklady() As Boolean
        Get
            Return iViewPrijateDoklady
        End Get
        Set(ByVal value As Boolean)
            iViewPrijateDoklady = value
        End Set
    End Property

    ''' <summary>
    ''' Mám zobrazit doklady z tabulky vydané faktury, nebo ne.
    ''' </summary>
    ''' <remarks></remarks>
    Private iViewVydaneDoklady As Boolean = True
    Public Property ViewVydaneDoklady() As Boolean
        Get
            Return iViewVydaneDoklady
        End Get
        Set(ByVal value As Boolean)
            iViewVydaneDoklady = value
        End Set
    End Property

    Private iViewZapocty As Boolean = True
    Public Property ViewZapocty() As Boolean
        Get
            Return iViewZapocty
        End Get
        Set(ByVal value As Boolean)
            iViewZapocty = value
        End Set
    End Property

    Private iViewFactoring As Boolean = True
    Public Property ViewFactoring() As Boolean
        Get
            Return iViewFactoring
        End Get
        Set(ByVal value As Boolean)
            iViewFactoring = value
        End Set
    End Property

    Private iViewInterniDoklady As Boolean = True
    Public Property ViewInterniDoklady() As Boolean
        Get
            Return iViewInterniDoklady
        End Get
        Set(ByVal value As Boolean)
            iViewInterniDoklady = value
        End Set
    End Property
    Private iReadOnly As Boolean = False
    Public Property IsReadOnly() As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value

            ' Only Get and Clear are locked; Edit keeps the state nacist gave it, so an existing
            ' record can still be opened while read-only.
            If value = False Then
                Me.BtnGet.Enabled = True
                Me.btnClear.Enabled = True
            Else
                Me.BtnGet.Enabled = False
                Me.btnClear.Enabled = False
            End If

        End Set
    End Property

    Public Property View_GetButton() As Boolean
        Get
            Return BtnGet.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnGet.Visible = value
        End Set
    End Property

    Public Property View_EditButton() As Boolean
        Get
            Return BtnEdit.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnEdit.Visible = value
        End Set
    End Property

    Public Property View_ClearButton() As Boolean
        Get
            Return btnClear.Visible
        End Get
        Set(ByVal value As Boolean)
            btnClear.Visible = value
        End Set
    End Property


    Public Property BackColor_Label() As Color
        Get
            Return LblDoklad.BackColor
        End Get
        Set(ByVal value As Color)
            LblDoklad.BackColor = value
        End Set
    End Property

    Public Property ForeColor_Label() As Color
        Get
            Return LblDoklad.ForeColor
        End Get
        Set(ByVal value As Color)
            LblDoklad.ForeColor = value
        End Set
    End Property
    ''' <summary>
    ''' ID vybraného dokladu
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IDDoklad() As Integer
        Get
            Return iIDDoklad
        End Get
        Set(ByVal value As Integer)
            ' For an Integer, Nothing equals 0, so assigning 0 is ignored: the previous ID stays
            ' and nothing is reloaded. Assign -1 to clear.
            If value = Nothing Then Exit Property
            iIDDoklad = value
            nacist()
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds label and button states from iIDDoklad: with no record Get is the enabled action,
    ''' with a record Edit and Clear are.
    ''' </summary>
    Private Sub nacist()

        Try

            If iIDDoklad < 1 Then
                LblDoklad.Text = "<není>"
                btnClear.Enabled = False
                BtnEdit.Enabled = False
                BtnGet.Enabled = True

                Exit Sub

            End If

            Dim Command As New SqlClient.SqlCommand("SELECT  Cislo,Datum FROM  Majetek_Likvidace WHERE ID=@ID", Database.Connection)
            Command.Parameters.AddWithValue("@ID", iIDDoklad)
            Dim Dr As SqlClient.SqlDataReader = Command.ExecuteReader()
            If Dr.Read Then
                ' Appending an empty string turns a DBNull column into text before Trim; e.g.
                ' Cislo " 15 " gives "Likvidace 15 ze dne " followed by the date as dd.MM.yyyy.
                Dim vCislo As String = Trim(Dr("Cislo") & "")
                Dim VDatum As String = Format(DateTimeFromString(Dr("Datum") & ""), "dd.MM.yyyy")
                LblDoklad.Text = "Likvidace " & vCislo & " ze dne " & VDatum
                btnClear.Enabled = True
                BtnEdit.Enabled = True
                BtnGet.Enabled = False

            Else
                ' An ID that matches no row is reset to -1 and shown as "<--->", distinct from
                ' "<není>" for no ID at all.
                iIDDoklad = -1
                LblDoklad.Text = "<--->"
                btnClear.Enabled = False
                BtnEdit.Enabled = False
                BtnGet.Enabled = True
            End If

            Database.Close(Dr, Command)

            ' Applied after both branches so read-only wins over the states set above; Edit is
            ' re-enabled only when a record was found.
            If iReadOnly = True Then
                Me.BtnGet.Enabled = False
                Me.btnClear.Enabled = False
                If iIDDoklad <> -1 Then Me.BtnEdit.Enabled = True
            End If
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    Private Sub BtnGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGet.Click

        ' Stays -1 unless exactly one row is selected when the dialog closes; then nothing changes
        ' and no event is raised.
        Dim ID As Integer = -1

        Dim frmSeznamLikvidace As New f_Seznam_Likvidace

        frmSeznamLikvidace.ShowDialog()
        ' The protocol chosen is the row left selected in the list when the dialog closes.
        If frmSeznamLikvidace.Majetek_Likvidace1.Grd.Selected.Rows.Count = 1 Then ID = CInt(frmSeznamLikvidace.Majetek_Likvidace1.Grd.Selected.Rows(0).Cells("ID").Value)

        If Not ID = -1 Then
            ' Setting the property reloads the label before listeners hear of the new ID.
            IDDoklad = ID
            RaiseEvent SelectDoklad(ID)
        End If


    End Sub

    ''' <summary>
    ''' Lets the host open the pick dialog from code; does nothing while read-only.
    ''' </summary>
    Public Sub GetDoklad()
        If Me.iReadOnly = False Then
            BtnGet_Click(New Object, New System.EventArgs)
        End If
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click

        ' Opens the detail form modally for the current record; Edit is enabled only when nacist
        ' found that record.
        Dim FrmL As New FrmLikvidace(Me.iIDDoklad, False)
        FrmL.ShowDialog()
        FrmL = Nothing

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' -1 passes the zero check in IDDoklad, so nacist runs and shows "<není>".
        Me.IDDoklad = -1
        RaiseEvent SelectDoklad(-1)
    End Sub

    Private Sub clt_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Pins the control to a single-row height of 22 pixels whatever size docking or the
            ' designer requests; any exception here is ignored.
            Me.Height = 22

        Catch ex As Exception

        End Try
    End Sub
End Class
