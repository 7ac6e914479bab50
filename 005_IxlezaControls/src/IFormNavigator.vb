''' <summary>
''' Styles an explorer-bar control as a flat, light-gray list and keeps each group header's arrow
''' image in step with whether the group is expanded. The constructor installs
''' IFormNavigatorDrawFilter, which paints item counts, separator lines and the active-item arrow on
''' top of the stock rendering, and then applies setDesign. setDesign runs again when the window
''' handle is created, so the styling here replaces any values assigned to the same properties in
''' between. The expand and collapse handlers set each group's header arrow. RefreshHeaders resets
''' all of the arrows whenever a group or item is added or removed, so newly added groups start with
''' the right arrow.
''' </summary>
Public Class IFormNavigator
	Inherits IExplorerBar

	Public Sub New()
		MyBase.New()

		' The filter has no fields of its own and draws after the stock header and item elements,
		' so the settings in setDesign still decide the base look underneath its lines and text.
		Me.DrawFilter = New IFormNavigatorDrawFilter()
		Me.setDesign()

		Me.Refresh()

	End Sub

#Region "Private Functions and Subs"
	''' <summary>
	''' Can run more than once, from the constructor and from HandleCreated. Each step therefore
	''' assigns a fixed value instead of adjusting the current one, so repeated runs give the same
	''' result.
	''' </summary>
	Private Sub setDesign()

		'FormNavigator
		With Me
			.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.XPExplorerBar
			.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
			.AcceptsFocus = Infragistics.Win.DefaultableBoolean.False
			.Margins.Left = 0
			.Margins.Right = 0
			.Margins.Top = 0
			.Margins.Bottom = 0

			' The 241,241,241 gray is repeated for the normal and checked item backgrounds and the
			' item area, so items blend into the control. Change all four together to keep that
			' look.
			.Appearance.BackColor = Color.FromArgb(&HF1, &HF1, &HF1)
			.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

			.GroupSpacing = 0

			Me.Appearance.FontData.Name = "Calibri"
			Me.Appearance.FontData.SizeInPoints = 10

			Me.UseAppStyling = False
			Me.UseOsThemes = Infragistics.Win.DefaultableBoolean.False

			Me.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.False
			Me.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
			Me.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
			Me.AnimationEnabled = False
			Me.ImageSizeSmall = New Size(16, 16)
			Me.ImageSizeLarge = New Size(32, 32)
			Me.Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
		End With

		'Item Settings
		With Me.ItemSettings

			.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
			.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None

			.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.Glow
			.UseDefaultImage = Infragistics.Win.DefaultableBoolean.False

			.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.True

			With .AppearancesSmall

				With .Appearance
					.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
					.BackColor = Color.FromArgb(&HF1, &HF1, &HF1)
				End With

				' Hover and the active item both use 224 gray, while the checked appearance keeps
				' the normal 241 background. A checked but inactive item therefore looks like any
				' other, and the active item is marked further by the arrow the draw filter
				' paints.
				With .ActiveAppearance
					.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
					.BackColor = Color.FromArgb(224, 224, 224)
				End With

				With .CheckedAppearance
					.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

					.BackColor = Color.FromArgb(&HF1, &HF1, &HF1)
				End With


				With .HotTrackAppearance
					.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
					.FontData.Underline = Infragistics.Win.DefaultableBoolean.False
					.BackColor = Color.FromArgb(224, 224, 224)
				End With

				' With no images and ReserveImageSpace left True, each item keeps an empty image
				' column at its left, so captions stay aligned across items.
				.ActiveAppearance.Image = Nothing
				.Appearance.Image = Nothing

			End With

			' Items are 35 pixels tall. The draw filter takes its separator and arrow positions
			' from each element's rectangle, so they follow this value without change.
			.Height = 35
			.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.True
		End With

		'group Settings
		With Me.GroupSettings
			' Groups cannot be dragged, renamed or receive dropped items, and clicking a checked
			' item cannot uncheck it.
			.AllowDrag = Infragistics.Win.DefaultableBoolean.False
			.AllowEdit = Infragistics.Win.DefaultableBoolean.False
			.AllowItemDrop = Infragistics.Win.DefaultableBoolean.False
			.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.False
			.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None

			.ItemAreaInnerMargins.Left = 0
			.ItemAreaInnerMargins.Right = 0
			.ItemAreaInnerMargins.Top = 0
			.ItemAreaInnerMargins.Bottom = 0

			.ItemAreaOuterMargins.Left = 0
			.ItemAreaOuterMargins.Right = 0
			.ItemAreaOuterMargins.Top = 0
			.ItemAreaOuterMargins.Bottom = 0

			' The stock expansion indicator is hidden because the state is shown instead by the
			' arrow image that the handlers and RefreshHeaders place on each header.
			.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.False
			.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SmallImages
			.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
			.HotTracking = Infragistics.Win.DefaultableBoolean.True

			.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SmallImages

			'smallGroupHeaderApp
			With .AppearancesSmall.HeaderAppearance
				.BorderColor = Color.Transparent

				.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			End With

			With .AppearancesSmall.HeaderHotTrackAppearance
				.FontData.Underline = Infragistics.Win.DefaultableBoolean.False
				.BorderColor = Color.Transparent
				.BorderColor2 = Color.Transparent
				.BorderColor3DBase = Color.Transparent
				.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			End With

			With .AppearancesLarge.HeaderAppearance
				.BorderColor = Color.Transparent

				.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			End With

			With .AppearancesLarge.HeaderHotTrackAppearance
				.FontData.Underline = Infragistics.Win.DefaultableBoolean.False
				.BorderColor = Color.Transparent
				.BorderColor2 = Color.Transparent
				.BorderColor3DBase = Color.Transparent
				.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			End With

			.AppearancesSmall.ItemAreaAppearance.BackColor = Color.FromArgb(&HF1, &HF1, &HF1)

		End With


	End Sub


#End Region


	''' <summary>
	''' Only the small-appearance header image changes, which matches the SmallImages group style
	''' set in setDesign. The image is stored on the group's own Settings, not on the control-wide
	''' GroupSettings.
	''' </summary>
	Private Sub IFormNavigator_GroupCollapsed(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles Me.GroupCollapsed
		e.Group.Settings.AppearancesSmall.HeaderAppearance.Image = Global.Ixleza.Controls.My.Resources.Resources.IFormNavigator_ArrowCollapsed
	End Sub

	Private Sub IFormNavigator_GroupExpanded(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles Me.GroupExpanded
		e.Group.Settings.AppearancesSmall.HeaderAppearance.Image = Global.Ixleza.Controls.My.Resources.Resources.IFormNavigator_ArrowExpanded
	End Sub

	''' <summary>
	''' Sets every header arrow from each group's current Expanded flag; with no groups the loop
	''' does nothing. This is needed because the expand and collapse handlers only run on a state
	''' change, while a newly added group needs an arrow for the state it already has.
	''' </summary>
	Private Sub RefreshHeaders()
		Dim pGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		For Each pGroup In Me.Groups
			If pGroup.Expanded Then
				pGroup.Settings.AppearancesSmall.HeaderAppearance.Image = Global.Ixleza.Controls.My.Resources.Resources.IFormNavigator_ArrowExpanded
			Else
				pGroup.Settings.AppearancesSmall.HeaderAppearance.Image = Global.Ixleza.Controls.My.Resources.Resources.IFormNavigator_ArrowCollapsed
			End If
		Next
	End Sub

#Region "Event Handlers"
	''' <summary>
	''' Reapplies the full styling once the handle exists. Settings assigned after construction, for
	''' example by a hosting form's initialization code, are overwritten by the values in setDesign.
	''' </summary>
	Private Sub IFormNavigator_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
		setDesign()
	End Sub

	Private Sub IFormNavigator_GroupAdded(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles Me.GroupAdded
		Me.RefreshHeaders()
	End Sub

	Private Sub IFormNavigator_GroupRemoved(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles Me.GroupRemoved
		RefreshHeaders()
	End Sub

	''' <summary>
	''' An item change also changes the count the draw filter paints on collapsed headers. This
	''' handler only resets the arrows; the count is read again when the header next draws.
	''' </summary>
	Private Sub IFormNavigator_ItemAdded(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles Me.ItemAdded
		RefreshHeaders()
	End Sub

	Private Sub IFormNavigator_ItemRemoved(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles Me.ItemRemoved
		RefreshHeaders()
	End Sub

#End Region

  
End Class
