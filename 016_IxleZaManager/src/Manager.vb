' Keeps one shared contact-center form for the application and also opens extra independent ones.
' Each creation shows a progress task while the form is built, hides it, then registers the form
' with the main form. The default instance is created lazily and rebuilt whenever it has been
' disposed. ShowDefaultManagerInterface and the DefaultManagerInterface property use the same
' create-or-rebuild checks, so either one can be called first.
Imports UI = Core.NETCore.UserInterface.UI
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports IxleZa.Cross
Imports IxleZa.Partneri
Imports IxleZa.Produkty
Imports IxleZa.Sklad
Imports Core.Dopravci
Imports Core.StatickyKeny
Imports Core.NETCore.Tecdoc
Imports Core.NETCore.UserInterface
Imports IxleZa.Poptavky
Imports IxleZa.Nabidky
Imports IxleZa.Objednavky
Imports IxleZa.Vydej
Imports IxleZa.Doprava
Imports IxleZa.Reklamace
Imports Infragistics.Win.UltraWinDock


Public Module Manager

    ''' <summary>
    ''' Nothing until first use, and replaced when found disposed, so callers should read
    ''' DefaultManagerInterface rather than this field.
    ''' </summary>
    Private iDefaultManagerInterface As frmContactCenter

#Region "UI Interface"

    ''' <summary>
    ''' Push the manager interafce to the screen
    ''' </summary>
    Public Sub ShowDefaultManagerInterface()
        If (iDefaultManagerInterface Is Nothing) Then
            UI.TaskShow(Nothing, _LS(498), _LS(499), _LS(503))
            iDefaultManagerInterface = New frmContactCenter()
            UI.TaskHide()
            MainForm.GetNew().AddForm(iDefaultManagerInterface)
        End If
        ' A closed form is disposed but not Nothing, so the first test alone would return a dead
        ' window. When the block above has just created a form, this test fails, so at most one
        ' form is built per call.
        If (iDefaultManagerInterface.IsDisposed) Then
            UI.TaskShow(Nothing, _LS(498), _LS(499), _LS(503))
            iDefaultManagerInterface = New frmContactCenter()
            UI.TaskHide()
            MainForm.GetNew().AddForm(iDefaultManagerInterface)
        End If
        ' The property repeats the checks, but the field is already live here, so no second form
        ' is created.
        DefaultManagerInterface.Show()
        DefaultManagerInterface.BringToFront()
    End Sub

    ''' <summary>
    ''' Allaways create new form
    ''' </summary>
    Public Sub ShowNewManagerInterface()
        ' The new form is never stored in the field, so each call opens an independent window and
        ' the default instance stays as it is.
        UI.TaskShow(Nothing, _LS(498), _LS(499), _LS(503))
        Dim frmMI As New frmContactCenter()
        MainForm.GetNew().AddForm(frmMI)
        UI.TaskHide()
        frmMI.Show()
    End Sub

    ''' <summary>
    ''' Pristup k default instanci, pokud nebyla vytvořena automaticky ji kreuje
    ''' </summary>
    Public ReadOnly Property DefaultManagerInterface() As frmContactCenter
        Get
            If (iDefaultManagerInterface Is Nothing) Then
                UI.TaskShow(Nothing, _LS(498), _LS(499), _LS(503))
                iDefaultManagerInterface = New frmContactCenter()
                UI.TaskHide()
                MainForm.GetNew().AddForm(iDefaultManagerInterface)
            End If
            ' Same rebuild rule as in ShowDefaultManagerInterface, so any caller that reads the
            ' property after the user closed the window gets a fresh, registered form.
            If (iDefaultManagerInterface.IsDisposed) Then
                UI.TaskShow(Nothing, _LS(498), _LS(499), _LS(503))
                iDefaultManagerInterface = New frmContactCenter()
                UI.TaskHide()
                MainForm.GetNew().AddForm(iDefaultManagerInterface)
            End If
            Return iDefaultManagerInterface
        End Get
    End Property

#End Region

End Module
