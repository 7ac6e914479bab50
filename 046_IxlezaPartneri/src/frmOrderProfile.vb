' Edits one order profile: its stored name, five on/off switches for order kinds, and one
' configuration control per kind. The constructor stores the profile ID and open mode, then loads
' the name from SYSTEM_Kontakty_Settings_Profiles and loads the switches and control settings
' through Partner, always keyed by the negated ID. Saving writes the same pieces back in the same
' order. Cancelling a new profile deletes its row. Each load and each checkbox change recomputes
' which tabs show, so a kind's tab is visible only while its switch is on.
Imports Core.NETCore.Constants
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.DataTypes
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Ixleza.Controls.Enums
Imports Ixleza.Controls
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class frmOrderProfile

#Region "---------------------------PROMENNE---------------------------"
    Public Sub New(ByVal ID As Integer, ByVal Mode As OpenModeList)
        MyBase.New()

        InitializeComponent()
        ' ID and OpenMode must be set before LoadConfiguration runs, because it reads ID to build
        ' its query and its Partner keys.
        Me.ID = ID
        Me.OpenMode = Mode

        LoadConfiguration()
    End Sub
#End Region

#Region "-------------------------UDALOSTI----------------------------"

    ''' <summary>
    ''' Reads the profile name, then the five switches and the five control configurations. Partner
    ''' settings are keyed by the negated profile ID, so profile 7 is read with key -7. If any step
    ''' throws, the handler reports it and the later steps are skipped, but Finally still closes the
    ''' reader and command and refreshes the tabs.
    ''' </summary>
    Private Sub LoadConfiguration()
        Dim Source As New SqlCommand
        Dim R As SqlDataReader = Nothing

        Source.Connection = Database.Connection
        'Process
        Try

            Source.CommandText = "SELECT * FROM SYSTEM_Kontakty_Settings_Profiles WHERE ID=" & ID
            R = Source.ExecuteReader
            ' If no row matches the ID, the name box keeps its current text.
            If R.Read Then
                ' Appending "" turns a database null into an empty string before trimming.
                txtNazevProfilu.Text = Trim(R("ProfileName") & "")
            End If
            R.Close()

            'polozky konfigurace
            chkBezne.Checked = Partner.CustomOrder_BasicAllow(ID * -1)
            chkIntradenni.Checked = Partner.CustomOrder_IntradayAllow(ID * -1)
            chkSkladove.Checked = Partner.CustomOrder_StockAllow(ID * -1)
            chkSkladoveVyrobce.Checked = Partner.CustomOrder_StockProducentAllow(ID * -1)
            chkOsobni.Checked = Partner.CustomOrder_PersonalFastAllow(ID * -1)

            'volby pro zadavani typu objednavky
            CtlOrderConfigStandard1.LoadConfiguration(ID * -1)
            CtlOrderConfigIntraday1.LoadConfiguration(ID * -1)
            CtlOrderConfigStock1.LoadConfiguration(ID * -1)
            CtlOrderConfigStockProducent1.LoadConfiguration(ID * -1)
            CtlOrderConfigPersonalFast1.LoadConfiguration(ID * -1)
        Catch ex As Exception

            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            'close connection
            Database.Close(R, Source)
            Me.SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a newly created profile is cancelled and deletes its row by ID, so an abandoned
    ''' new profile leaves no record behind.
    ''' </summary>
    Private Sub frmOrderProfile_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim Source As New SqlCommand
        Source.Connection = Database.Connection

        Try
            Source.CommandText = "DELETE SYSTEM_Kontakty_Settings_Profiles WHERE ID=" & ID
            Source.ExecuteNonQuery()

        Catch ex As Exception
            'set error
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            'close connection
            Database.Close(Source)
        End Try
    End Sub
#End Region

#Region "-----------------------NETOVE UDALOSTI-----------------------"
    ''' <summary>
    ''' Writes the name, then the switches, then each control's own save. The switches use the same
    ''' negated-ID keys as LoadConfiguration, so a value saved here is the one read back on the next
    ''' open.
    ''' </summary>
    Private Sub frmSlucovaniSkladu_OnSaveForm() Handles Me.OnSaveForm
        Dim Source As New SqlCommand
        Source.Connection = Database.Connection

        Try
            Source.CommandText = "UPDATE " & _
                                        "SYSTEM_Kontakty_Settings_Profiles " & _
                                     "SET " & _
                                        "ProfileName=@ProfileName " & _
                                     "WHERE " & _
                                        "ID=" & ID
            ' Names longer than 80 characters are cut to their first 80. Shorter names are stored
            ' unchanged.
            Source.Parameters.AddWithValue("@ProfileName", Strings.Left(txtNazevProfilu.Text, 80))
            Source.ExecuteNonQuery()

            'polozky konfigurace
            Partner.CustomOrder_BasicAllow(ID * -1) = chkBezne.Checked
            Partner.CustomOrder_IntradayAllow(ID * -1) = chkIntradenni.Checked
            Partner.CustomOrder_StockAllow(ID * -1) = chkSkladove.Checked
            Partner.CustomOrder_StockProducentAllow(ID * -1) = chkSkladoveVyrobce.Checked
            Partner.CustomOrder_PersonalFastAllow(ID * -1) = chkOsobni.Checked

            'volby pro zadavani typu objednavky
            CtlOrderConfigStandard1.SaveOrderConfigForm()
            CtlOrderConfigIntraday1.SaveOrderConfigForm()
            CtlOrderConfigStock1.SaveOrderConfigForm()
            CtlOrderConfigStockProducent1.SaveOrderConfigForm()
            CtlOrderConfigPersonalFast1.SaveOrderConfigForm()

        Catch ex As Exception
            'set error
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            'close connection
            Database.Close(Source)
        End Try
    End Sub

#End Region

#Region "-------------------------METODY------------------------------"

    ''' <summary>
    ''' Shows each order kind's tab only while its checkbox is checked. Infotab is the reverse case:
    ''' with all five boxes off, only Infotab is visible. With any one box on, Infotab is hidden.
    ''' </summary>
    Private Sub SetTlacitka()
        tbDefault.Tabs("Bezne").Visible = chkBezne.Checked
        tbDefault.Tabs("Skladove").Visible = chkSkladove.Checked
        tbDefault.Tabs("Intradenni").Visible = chkIntradenni.Checked
        tbDefault.Tabs("SkladoveVyrobce").Visible = chkSkladoveVyrobce.Checked
        tbDefault.Tabs("Osobni").Visible = chkOsobni.Checked

        If Not chkBezne.Checked And Not chkSkladove.Checked And Not chkIntradenni.Checked And Not chkSkladoveVyrobce.Checked And Not chkOsobni.Checked Then
            tbDefault.Tabs("Infotab").Visible = True
        Else
            tbDefault.Tabs("Infotab").Visible = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Each checkbox handler calls SetTlacitka, so tab visibility follows the box as soon as it
    ''' changes, not only after loading.
    ''' </summary>
    Private Sub chkBezne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBezne.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSkladove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkladove.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkIntradenni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIntradenni.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub grd_OnSelectionChange()
        SetTlacitka()
    End Sub

    Private Sub chkSkladoveVyrobce_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkladoveVyrobce.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSkladoveOsobni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOsobni.CheckedChanged
        SetTlacitka()
    End Sub
End Class
