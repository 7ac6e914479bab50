' Draws extra decoration over an explorer bar's group headers and items after the library has
' painted them. GetPhasesToFilter asks only for the after-draw phase of those two element types.
' DrawElement then adds a gray separator line above each header and the item count at the right of
' collapsed headers. For items it draws either a top separator or, on the active item, an arrow
' image with darker top and bottom lines. No state is kept between calls: the active item is read
' from the bar on each item draw.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Drawing.drawing2d
Public Class IFormNavigatorDrawFilter
	Implements IUIElementDrawFilter

	Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement

		Dim groupHeaderUIElement As UltraExplorerBarGroupHeaderUIElement
		If (drawPhase = Infragistics.Win.DrawPhase.AfterDrawElement) And TypeOf drawParams.Element Is UltraExplorerBarGroupHeaderUIElement Then

			groupHeaderUIElement = DirectCast(drawParams.Element, UltraExplorerBarGroupHeaderUIElement)
			Dim isLastGroup As Boolean = groupHeaderUIElement.Group.Index >= groupHeaderUIElement.ExplorerBar.Groups.Count - 1
			Dim isGroupExpanded As Boolean = groupHeaderUIElement.Group.Expanded

			Dim inExpandMode As Boolean = Not (isLastGroup Or isGroupExpanded)

			If Not groupHeaderUIElement.Group.Expanded Then
				' The count goes in a 30-pixel strip measured from the inner rectangle's width.
				' With width 200, Y 10 and height 24, the strip is X 170, Y 10, 30 by 24, and the
				' text box below is shifted 5 pixels right to X 175 with the text centred in it.
				Dim itemCount As New Rectangle(groupHeaderUIElement.RectInsideBorders.Width - 30, groupHeaderUIElement.RectInsideBorders.Y, 30, groupHeaderUIElement.RectInsideBorders.Height)

				Using numberBitmap = My.Resources.M_numb
				End Using

				Using numFont = New SolidBrush(Color.DimGray)
					Using strFormatProperty As New StringFormat()
						strFormatProperty.Alignment = StringAlignment.Center
						strFormatProperty.LineAlignment = StringAlignment.Center
						strFormatProperty.Trimming = StringTrimming.EllipsisCharacter
						Dim drawRectangleF As New RectangleF(itemCount.X + 5, itemCount.Y, itemCount.Width, itemCount.Height)

						' Anti-aliasing is switched on only for the count text and set to
						' SystemDefault after it is drawn, so the hint does not stay changed on
						' the Graphics for the lines drawn next.
						drawParams.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
						Using countFont As Font = Me.GetFont()
							drawParams.Graphics.DrawString(groupHeaderUIElement.Group.Items.Count, countFont, numFont, drawRectangleF, strFormatProperty)
						End Using
					End Using
				End Using

				drawParams.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault

			End If

			Using iFlowPen As New Pen(Color.FromArgb(227, 227, 227))
				' The header separator runs 3 pixels above the header's rectangle, from 2 pixels
				' left of it to Width + 4, in the same 227 gray as the item separators.
				drawParams.Graphics.DrawLine(iFlowPen, New Point(groupHeaderUIElement.Rect.X - 2, groupHeaderUIElement.Rect.Y - 3), New point(groupHeaderUIElement.Rect.Width + 4, groupHeaderUIElement.Rect.Y - 3))
			End Using

			Return True

		ElseIf (drawPhase = Infragistics.Win.DrawPhase.AfterDrawElement) And TypeOf drawParams.Element Is ItemUIElement Then

			' -1 stands for no active item. Group and item indexes start at 0, so with no active
			' item, item 0 matches the index test below (-1 = 0 - 1) but fails the group test.
			' Every inactive item then gets its top line.
			Dim lastActiveItem As Integer = -1
			Dim lastActiveGroupIndex As Integer = -1

			Dim itemElement As ItemUIElement = DirectCast(drawParams.Element, ItemUIElement)

			If Not itemElement.Item.ExplorerBar.ActiveItem Is Nothing Then
				lastActiveItem = itemElement.Item.ExplorerBar.ActiveItem.Index
				lastActiveGroupIndex = itemElement.Item.ExplorerBar.ActiveItem.Group.Index
			End If

			' The active item gets the arrow in a 20-pixel strip at the right of its inner
			' rectangle. It also gets lines at its top (Y - 1) and bottom (Y + Height - 1) in 215
			' gray, one shade darker than the 227 separators.
			If itemElement.Item.Active Then
				Using arrow As Bitmap = My.Resources.IFormNavigator_ArrowActive
					Dim iWide = itemElement.RectInsideBorders
					Dim itemCount As New Rectangle(iWide.Width - 20, itemElement.RectInsideBorders.Y, 20, itemElement.RectInsideBorders.Height)
					drawParams.DrawImage(CType(arrow, Image), itemCount, False, Nothing)
				End Using
				Using iFlowPen As New Pen(Color.FromArgb(227 - 12, 227 - 12, 227 - 12))
					drawParams.Graphics.DrawLine(iFlowPen, New Point(itemElement.Rect.X, itemElement.Rect.Y - 1), New Point(itemElement.Rect.Width, itemElement.Rect.Y - 1))
					drawParams.Graphics.DrawLine(iFlowPen, New Point(itemElement.Rect.X, itemElement.Rect.Y + itemElement.Rect.Height - 1), New Point(itemElement.Rect.Width, itemElement.Rect.Y + itemElement.Rect.Height - 1))
				End Using
			Else
				' Skipping the top line for the item right after the active one in the same group
				' keeps the active item's darker bottom line, on the same pixel row, from being
				' drawn over in the lighter gray. With the active item at index 2 of group 0, item
				' 3 of group 0 draws nothing here and item 4 draws its line.
				If (lastActiveItem = (itemElement.Item.Index - 1)) And (itemElement.Item.Group.Index = lastActiveGroupIndex) Then
				Else
					Using iFlowPen As New Pen(Color.FromArgb(227, 227, 227))
						drawParams.Graphics.DrawLine(iFlowPen, New Point(itemElement.Rect.X, itemElement.Rect.Y - 1), New Point(itemElement.Rect.Width, itemElement.Rect.Y - 1))
					End Using
				End If
			End If
			Return False
		End If

		Return True

	End Function

	''' <summary>
	''' Sets ClearTypeGridFit on the Graphics before the element draws, so the stock header and item
	''' text uses it. Every other element type gets DrawPhase.None and is never passed to
	''' DrawElement.
	''' </summary>
	Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter

		If (TypeOf drawParams.Element Is UltraExplorerBarGroupHeaderUIElement) Or (TypeOf drawParams.Element Is ItemUIElement) Then
			drawParams.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
			Return DrawPhase.AfterDrawElement
		End If
		Return DrawPhase.None
	End Function

	''' <summary>
	''' Returns a new Font on each call, so the caller owns it and must dispose it, as DrawElement
	''' does with Using.
	''' </summary>
	Private Function GetFont() As Font
		Dim style As FontStyle = FontStyle.Regular
		Return New Font("Calibri", 10, style, GraphicsUnit.Point)

	End Function

End Class
