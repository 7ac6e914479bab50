' Edits the web login and password stored on one supplier contact row, plus a flag that switches
' to per-centre logins kept in the SetLoginStrediska1 control. The constructor loads the row and
' the flag, and SetTlacitka enables either the shared text boxes or the per-centre control.
' Nothing is written until the form closes with an OK result, when FormClosing calls Ulozit.
' GetDeliveryAdresesFromWs uses the typed credentials to fetch ship-to addresses from the web
' service and turns each one into a DeliveryAdress inside a DeliveryAdreses list.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Public Class frmEDILogins

    ''' <summary>
    ''' Stays -1 until the constructor assigns it; every query and the flag calls address the
    ''' contact with this ID.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    Public Sub New(ByVal IDDodavatel As Integer)
        InitializeComponent()
        iIDDodavatel = IDDodavatel
        ' InitializeComponent must run first because Nacist writes straight into the controls.
        Call Nacist()
        Call SetTlacitka()
    End Sub
    Private Sub Ulozit()
        Dim sql As New SqlClient.SqlCommand
        sql.Connection = Core.NETCore.Database.Connection
        Dim sSQL As String
        Try
            sSQL = "UPDATE  SYSTEM_Kontakty  SET " _
            & "WEB2_Login=@WEB2_Login , " _
            & "WEB2_Pass=@WEB2_Pass  " _
            & "where ID = " & iIDDodavatel

            sql.CommandText = sSQL
            ' Strings.Left keeps at most 50 characters, so a 60-character login is saved as its
            ' first 50; shorter or empty text is passed unchanged.
            sql.Parameters.AddWithValue("@WEB2_Login", Strings.Left(txtWEB2Login.Text, 50))
            sql.Parameters.AddWithValue("@WEB2_Pass", Strings.Left(txtWEB2Pass.Text, 50))
            sql.ExecuteNonQuery()
            ' The flag is saved only after the UPDATE succeeds; if the UPDATE throws, control
            ' jumps to Catch and the flag keeps its old value.
            Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseStrediskoLogin(iIDDodavatel) = chkUseDiffLogin.Checked

        Catch ex As Exception
            ' The error is reported and not rethrown, so the form still closes even when saving
            ' fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(sql)
        End Try
    End Sub
    Private Sub Nacist()
        Dim sql As New SqlClient.SqlCommand
        Dim r As SqlClient.SqlDataReader = Nothing
        sql.Connection = Core.NETCore.Database.Connection
        Dim sSQL As String
        Try
            ' The flag is read before the query, so if reading it throws, the text boxes and the
            ' per-centre control are not loaded.
            chkUseDiffLogin.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseStrediskoLogin(iIDDodavatel)

            sSQL = "SELECT * from SYSTEM_Kontakty WHERE ID=" & iIDDodavatel
            sql.CommandText = sSQL
            r = sql.ExecuteReader
            ' If no row has this ID, the text boxes keep their current contents.
            If r.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim.
                txtWEB2Login.Text = Trim(r("WEB2_Login") & "")
                txtWEB2Pass.Text = Trim(r("WEB2_Pass") & "")
            End If
            r.Close()

            SetLoginStrediska1.Nacist(iIDDodavatel)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after an error, so the reader and command are closed and the enabled state
            ' still matches the checkbox.
            Core.NETCore.Database.Close(r, sql)
            SetTlacitka()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkUseSameLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseDiffLogin.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
        ' When checked, per-centre logins apply, so the shared login boxes are locked and the
        ' per-centre control is enabled.
        If chkUseDiffLogin.Checked Then
            SetLoginStrediska1.Enabled = True

            txtWEB2Login.Enabled = False
            txtWEB2Pass.Enabled = False
        Else
            SetLoginStrediska1.Enabled = False

            txtWEB2Login.Enabled = True
            txtWEB2Pass.Enabled = True
        End If
    End Sub

    Private Sub frmEDILogins_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any result other than OK closes the form without saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Call Ulozit()
        End If
    End Sub

    Public Sub FillDeliverys(ByVal Cbo As UltraComboEditor)
        For i As Integer = 1 To 10
        Next
    End Sub


    Public Class DeliveryAdress
        Private iId As Integer
        Private iName As String
        Private iStreet As String
        Private iCity As String

        Public Sub New(ByVal Id As Integer, ByVal Name As String, ByVal Street As String, ByVal City As String)
            iId = Id
            iName = Name
            iStreet = Street
            iCity = City
        End Sub

        Public Property Id() As Integer
            Get
                Return iId
            End Get
            Set(ByVal value As Integer)
                iId = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return iName
            End Get
            Set(ByVal value As String)
                iName = value
            End Set
        End Property

        Public Property Street() As String
            Get
                Return iStreet
            End Get
            Set(ByVal value As String)
                iStreet = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return iCity
            End Get
            Set(ByVal value As String)
                iCity = value
            End Set
        End Property
    End Class

    Public Class DeliveryAdreses
        ''' <summary>
        ''' An untyped list; GetColection returns this same instance, so callers who change it
        ''' change this object's contents.
        ''' </summary>
        Private iListOfAdress As New ArrayList

        Public Sub New()

        End Sub

        Public Sub AddAdres(ByVal item As DeliveryAdress)
            iListOfAdress.Add(item)
        End Sub

        Public Function GetAdresOnIndex(ByVal index As Integer) As DeliveryAdress
            ' An index outside 0 to Count-1 makes ArrayList throw ArgumentOutOfRangeException.
            Return CType(iListOfAdress.Item(index), DeliveryAdress)
        End Function

        Public Function GetColection() As ArrayList
            Return iListOfAdress
        End Function

        Public Function Count() As Integer
            Return iListOfAdress.Count
        End Function

    End Class

    Public Function GetDeliveryAdresesFromWs() As DeliveryAdreses
        Dim Da As DeliveryAdress
        Dim Das As DeliveryAdreses
        Dim Request As Xml.XmlNode
        Dim aciWs As New Core.AciWS.I6WebService

        ' Uses whatever is currently typed in the boxes, even when it has not been saved.
        aciWs.Credentials = New System.Net.NetworkCredential(txtWEB2Login.Text, txtWEB2Pass.Text)

        Das = New DeliveryAdreses
        Request = aciWs.GetResult("ComShipTo")
        Using reader = Xml.XmlReader.Create(New System.IO.StringReader(Request.OuterXml))
            ' ReadToFollowing visits every ComShipTo element in document order, at any depth. A
            ' missing Id attribute gives Nothing, which CInt turns into 0.
            Do While reader.ReadToFollowing("ComShipTo")
                Da = New DeliveryAdress(CInt(reader.GetAttribute("Id")), reader.GetAttribute("Name"), reader.GetAttribute("Street"), reader.GetAttribute("City"))
                Das.AddAdres(Da)
            Loop
        End Using
        Return Das
    End Function

End Class
