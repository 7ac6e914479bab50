' Extends the toolbars manager so tool captions and menu descriptions are replaced by text loaded
' through TSaver. On the first Translate call that finds tools, the original caption and
' description of each tool are stored by key. Later calls look up text under keys built from
' iTranslationID and the tool key, using the stored originals as defaults, or in write mode save
' those originals. The container passed to each TSaver load or save and to frmTranslator comes
' from DockWithinContainer when that property changes. In on-demand mode, Ctrl+click on a tool
' opens frmTranslator for its caption, and keys added through DynamicKeysAdd are left out of all
' translation.
Imports Infragistics.Win.UltraWinToolbars

Public Class IToolbar : Inherits UltraToolbarsManager : Implements ITranslatable

#Region "Property's"
	''' <summary>
	''' Prefix shared by every translation key this class builds. Changing it makes lookups use
	''' different keys from those already saved.
	''' </summary>
	Private iTranslationID As String = "IXLEZA_TOOLBAR"
	Dim _AutoTranslate As Boolean = True

	Public Property AutoTranslate() As Boolean
		Get
			Return Me._AutoTranslate
		End Get
		Set(ByVal Value As Boolean)
			Me._AutoTranslate = Value
		End Set
	End Property

	''' <summary>
	''' Assigned from DockWithinContainer in the PropertyChanged handler and passed as the first
	''' argument of each TSaver load or save and of frmTranslator. It stays Nothing until that
	''' property changes.
	''' </summary>
	Private WithEvents di As Control = Nothing
	''' <summary>
	''' Original captions by tool key, captured once. They are the default text when loading and the
	''' text written in write mode.
	''' </summary>
	Dim TransTools As New SortedList(Of String, String)
	''' <summary>
	''' Original menu descriptions by tool key, used as the fallback in the same way.
	''' </summary>
	Dim TransDescriptions As New SortedList(Of String, String)
	Dim TransToolsLoaded As Boolean = False
	''' <summary>
	''' Tool keys that Translate and the Ctrl+click handlers skip. DynamicKeysAdd ignores
	''' duplicates, and the list is emptied when the toolbar is disposed.
	''' </summary>
	Dim DynamicKeys As New List(Of String)

#End Region

#Region "Sub's"

	Public Sub DynamicKeysAdd(ByVal Key As String)
		If Not DynamicKeys.Contains(Key) Then
			DynamicKeys.Add(Key)
		End If
	End Sub

	Private Sub Me_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
		If TransTools IsNot Nothing Then
			TransTools.Clear()
		End If
	End Sub

#End Region

#Region "Translation"

	Public Sub Translate() Implements ITranslatable.Translate
		Try
			If DesignMode Or Not AutoTranslate Then
				Exit Sub
			End If

			' The snapshot is taken only while TransTools is empty, so it records the untranslated
			' text before any caption is replaced. Tools added after that first snapshot are never
			' stored and, failing the ContainsKey test, are never translated.
			If TransTools.Count = 0 And Me.Tools.Count > 0 Then
				Dim Tool As Infragistics.Win.UltraWinToolbars.ToolBase
				For Each Tool In Me.Tools
					If Not TransTools.ContainsKey(Tool.Key.ToString) Then TransTools.Add(Tool.Key.ToString, Tool.SharedProps.Caption)
					If Not TransDescriptions.ContainsKey(Tool.Key.ToString) Then TransDescriptions.Add(Tool.Key.ToString, Tool.SharedProps.DescriptionOnMenu)
				Next
			End If

			If TransTools.Count > 0 Then

				Try

					' The first case loads text for all four listed modes, while
					' _WriteUntranslated saves the stored originals under the same keys. Any other
					' mode leaves the tools untouched, and an exception in either loop silently
					' stops the remaining tools.
					Select Case TSaver.EnableTranslationMode

						Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand

							For Each ToolX In Me.Tools

								If TransTools.ContainsKey(ToolX.Key.ToString) And Not DynamicKeys.Contains(ToolX.Key.ToString) Then
									' For example, key "Save" becomes
									' "IXLEZA_TOOLBAR_Tool_Save", and its menu description
									' becomes "IXLEZA_TOOLBAR_MD_Tool_Save".
									ToolX.SharedProps.Caption = TSaver.LoadObject(di, iTranslationID & "_Tool_" & ToolX.Key, TransTools(ToolX.Key.ToString))
									ToolX.SharedProps.DescriptionOnMenu = TSaver.LoadObject(di, iTranslationID & "_MD_Tool_" & ToolX.Key, TransDescriptions(ToolX.Key.ToString))
								End If

							Next

						Case TSaver.TranslatorMode._WriteUntranslated

							For Each ToolX In Me.Tools

								If TransTools.ContainsKey(ToolX.Key.ToString) And Not DynamicKeys.Contains(ToolX.Key.ToString) Then
									TSaver.SaveObject(di, iTranslationID & "_Tool_" & ToolX.Key, TransTools(ToolX.Key.ToString))
									TSaver.SaveObject(di, iTranslationID & "_MD_Tool_" & ToolX.Key, TransDescriptions(ToolX.Key.ToString))
								End If

							Next
					End Select

				Catch

				End Try

			End If

		Catch ex As Exception

		End Try

	End Sub

#End Region

#Region "Disposed"

	''' <summary>
	''' Clears the small and large images on each tool, the container reference, the stored captions
	''' and the dynamic keys, so the disposed toolbar no longer holds them.
	''' </summary>
	Private Sub IToolbar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
		Dim TX As Infragistics.Win.UltraWinToolbars.ToolBase
		For Each TX In Me.Tools
			TX.SharedProps.AppearancesSmall.Appearance.Image = Nothing
			TX.SharedProps.AppearancesLarge.Appearance.Image = Nothing
		Next

		Me.di = Nothing
		Me.TransTools.Clear()
		Me.DynamicKeys.Clear()
	End Sub
#End Region

#Region "Property Changed"

	Private Sub IToolbar_PropertyChanged(ByVal sender As Object, ByVal e As Infragistics.Win.PropertyChangedEventArgs) Handles Me.PropertyChanged
		If AutoTranslate = False Then Exit Sub

		Try

			If Not Me.DesignMode = True Then
				' FindPropId finds the DockWithinContainer change anywhere in the change chain,
				' and the new container then becomes di. Nothing happens when AutoTranslate is off
				' or in design mode, and errors are swallowed.
				If (Not e.ChangeInfo.FindPropId(Infragistics.Win.UltraWinToolbars.PropertyIds.DockWithinContainer) Is Nothing) Then
					di = Me.DockWithinContainer
				End If
			End If

		Catch

		End Try

	End Sub

#End Region

	Private Sub IToolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Me.ToolClick
		If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
			' Equality with Keys.Control means Ctrl must be the only modifier held, so Ctrl+Shift
			' or Ctrl+Alt clicks do nothing here.
			If Control.ModifierKeys = Keys.Control Then
				If Not DynamicKeys.Contains(e.Tool.Key) Then

					Using WF As New frmTranslator(Me.di, iTranslationID & "_Tool_" & e.Tool.Key, e.Tool.SharedProps.Caption)

						If WF.ShowDialog() = Windows.Forms.DialogResult.OK Then
							' After OK the caption is reloaded for TSaver.ActiveLanguage with the
							' current caption as the default. Only the caption is handled here,
							' not the menu description.
							e.Tool.SharedProps.Caption = TSaver.LoadObjectOnDemand(di, iTranslationID & "_Tool_" & e.Tool.Key, e.Tool.SharedProps.Caption, TSaver.ActiveLanguage, True)
						End If

					End Using

				Else
					MsgBox("Cant translate dynamic control.", MsgBoxStyle.Information)
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Same flow as the click handler, run after a tool's dropdown opens, so tools with dropdowns
	''' can be translated with Ctrl held as well.
	''' </summary>
	Private Sub IToolbar_AfterToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles Me.AfterToolDropdown
		If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
			If Control.ModifierKeys = Keys.Control Then
				If Not DynamicKeys.Contains(e.Tool.Key) Then

					Using WF As New frmTranslator(Me.di, iTranslationID & "_Tool_" & e.Tool.Key, e.Tool.SharedProps.Caption)

						If WF.ShowDialog() = Windows.Forms.DialogResult.OK Then
							e.Tool.SharedProps.Caption = TSaver.LoadObjectOnDemand(di, iTranslationID & "_Tool_" & e.Tool.Key, e.Tool.SharedProps.Caption, TSaver.ActiveLanguage, True)
						End If

					End Using

				Else
					MsgBox("Cant translate dynamic control.", MsgBoxStyle.Information)
				End If
			End If
		End If
	End Sub


End Class
