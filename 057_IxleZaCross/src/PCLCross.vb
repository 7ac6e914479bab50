' Opens OEM cards and decompositions ("Rozklad") of the Cross module behind the base converter
' interface. Add and Open first check a user access right and show a wait cursor. They then build
' a Karta_Oem form and show it docked in the main window, owned by the active form, or as a plain
' dialog, depending on a per-user setting. The shared Rozklad methods use one access right for
' creating, opening and deleting. They show Add_Rozklad modally and report the resulting ID or -1,
' and DeleteRozklad removes the row with a direct SQL command.
Imports IxleZa.Cross.Enums
Imports Ixleza.Controls

Imports Core.CurrentConnection

Public Class PCLCross
    Inherits Core.NETCore.Prevodniky.IxlezaInterface_Cross
    Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Shadows the base's shared GetNew, so a call made through PCLCross yields an instance of this
    ''' subclass.
    ''' </summary>
    Public Shared Shadows ReadOnly Property GetNew() As PCLCross
        Get
            Return New PCLCross()
        End Get
    End Property
    ''' <summary>
    ''' The result is always 0: "Return Nothing" on an Integer gives 0, and the success path ends
    ''' without a Return. A new ID is reserved before the card is built, and True is passed where
    ''' Open passes False.
    ''' </summary>
    Public Overrides Function Add() As Integer

        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(220) Then ' Opravnìní vytvoøení nového kódu zboží
            Return Nothing
        Else
            ' DoEvents on both sides of SetCursor lets pending messages run, so the wait cursor
            ' shows before the form is constructed.
            Application.DoEvents()
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
            Application.DoEvents()

            Dim NewID As Integer
            NewID = Core.NETCore.Database.NewID("CROSS_Oem")

            Dim Kartaoem As Karta_Oem = New Karta_Oem(NewID, True)
            ' If the setting is on, the card is docked in the main window. Otherwise it is owned
            ' by the active form, and it is modal when that form is modal so it is not left behind
            ' a blocking dialog. With no active form it is a plain dialog.
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(mdCurrent.User.ID) Then
                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(Kartaoem)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        Kartaoem.ShowDialog(Form.ActiveForm)
                    Else
                        Kartaoem.Show(Form.ActiveForm)
                    End If
                Else
                    Kartaoem.ShowDialog()
                End If
            End If
            ' After Show this runs at once; after ShowDialog it runs only when the card closes.
            Application.DoEvents()
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End If

    End Function
    ''' <summary>
    ''' Same flow as Add(), except that NewOE goes to the Karta_Oem constructor as a third argument;
    ''' it also always returns 0.
    ''' </summary>
    Public Overrides Function Add(NewOE As String) As Integer

        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(220) Then ' Opravnìní vytvoøení nového kódu zboží
            Return Nothing
        Else
            Application.DoEvents()
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
            Application.DoEvents()

            Dim NewID As Integer
            NewID = Core.NETCore.Database.NewID("CROSS_Oem")

            Dim Kartaoem As Karta_Oem = New Karta_Oem(NewID, True, NewOE)
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(mdCurrent.User.ID) Then
                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(Kartaoem)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        Kartaoem.ShowDialog(Form.ActiveForm)
                    Else
                        Kartaoem.Show(Form.ActiveForm)
                    End If
                Else
                    Kartaoem.ShowDialog()
                End If
            End If
            Application.DoEvents()
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End If

    End Function

    ''' <summary>
    ''' Uses the existing ID with no new ID reserved, and exits silently when the right is missing.
    ''' </summary>
    Public Overrides Sub Open(ID As Integer)


        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(221) Then ' Opravnìní editace kódu zboží
            Exit Sub
        Else
            Application.DoEvents()
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
            Application.DoEvents()
            Dim Kartaoem As Karta_Oem = New Karta_Oem(ID, False)
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(mdCurrent.User.ID) Then
                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(Kartaoem)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        Kartaoem.ShowDialog(Form.ActiveForm)
                    Else
                        Kartaoem.Show(Form.ActiveForm)
                    End If
                Else
                    Kartaoem.ShowDialog()
                End If
            End If

            Application.DoEvents()
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()

        End If
    End Sub
    ''' <summary>
    ''' Always modal, with no owner, and ignoring the docking setting. For example, with NewID 57,
    ''' OK returns 57, while cancelling or lacking right 359 returns -1.
    ''' </summary>
    Public Shared Function AddRozklad(IDCelek As Integer, IDTypcelku As TypKartyCross) As Integer
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(359) Then ' Opravnìní vytvoøení nového 

            Return -1
        End If
        Dim NewID As Integer
        NewID = Core.NETCore.Database.NewID("CROSS_Rozklady")

    

        Dim karta As Add_Rozklad = New Add_Rozklad(NewID, IDTypcelku, IDCelek)

        If karta.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return NewID
        Else
            Return -1
        End If

    End Function
    ''' <summary>
    ''' Checks the same right as creation and, on OK, hands back the ID it was given.
    ''' </summary>
    Public Shared Function OpenRozklad(ID As Integer) As Integer
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(359) Then ' Opravnìní vytvoøení nového  
            Return -1
        End If
       

        Dim karta As Add_Rozklad = New Add_Rozklad(ID)

        If karta.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return ID
        Else
            Return -1
        End If

    End Function
    ''' <summary>
    ''' Returns True once ExecuteNonQuery finishes, even if no row matched; any exception is passed
    ''' to ErrorHandler and gives False.
    ''' </summary>
    Shared Function DeleteRozklad(ID As Integer) As Boolean
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(359) Then ' Opravnìní vytvoøení nového 

            Return False
        End If
       

        Dim SQLCommand As SqlClient.SqlCommand
        Try
            SQLCommand = New SqlClient.SqlCommand("DELETE CROSS_Rozklady WHERE ID=" & ID, Core.NETCore.Database.Connection)
            SQLCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLCommand)
            Return True
        Catch er As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(er, Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try

    End Function


End Class
