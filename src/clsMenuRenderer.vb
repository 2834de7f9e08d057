' Paints menus and toolstrips with gradient fills, borders and black text, using colour values
' imported from clsColors. Each override lets the base ToolStripRenderer run first and then paints
' over its output, except OnRenderArrow, which must set the arrow colour before the base call
' draws it. Menu-item highlights tell top-level items apart from drop-down items, and a separate
' look is painted over a top-level highlight while its drop-down is open. Text is set to black
' when the strip and its items are initialised, and again whenever a highlight is painted.
Imports Pnp.clsColors

Public Class clsMenuRenderer
    Inherits ToolStripRenderer
    Protected Overrides Sub InitializeItem(ByVal item As ToolStripItem)
        MyBase.InitializeItem(item)
        item.ForeColor = Color.Black
    End Sub

    Protected Overrides Sub Initialize(ByVal toolStrip As ToolStrip)
        MyBase.Initialize(toolStrip)
        toolStrip.ForeColor = Color.Black
    End Sub

    Protected Overrides Sub OnRenderToolStripBackground(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        MyBase.OnRenderToolStripBackground(e)
        ' The horizontal gradient fills the whole affected area, so it covers whatever the base
        ' call painted there; the brush is disposed when the Using block ends.
        Using dBrush = New Drawing2D.LinearGradientBrush(e.AffectedBounds, clrHorBG_GrayBlue, clrHorBG_White, Drawing2D.LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(dBrush, e.AffectedBounds)
        End Using
    End Sub

    Protected Overrides Sub OnRenderImageMargin(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        MyBase.OnRenderImageMargin(e)
        'Gradient behind Images 
        Using sbBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(e.AffectedBounds, clrImageMarginWhite, clrImageMarginBlue, Drawing2D.LinearGradientMode.Horizontal)
            Using imgLineBrush As SolidBrush = New SolidBrush(clrImageMarginLine)
                Using highlightBrush As SolidBrush = New SolidBrush(Color.White)
                    ' The margin line is one pixel wide, placed at an x equal to the margin width
                    ' and starting at y 2; for example, a 24-pixel margin puts it at column 24,
                    ' with its white highlight at column 25.
                    Dim imgMarginLine As New Rectangle(e.AffectedBounds.Width, 2, 1, e.AffectedBounds.Height)
                    Dim imgMarginLineHighlight As New Rectangle(e.AffectedBounds.Width + 1, 2, 1, e.AffectedBounds.Height)

                    'Gradient behind menu 
                    Using backgroundBrush As SolidBrush = New SolidBrush(clrSubmenuBG)
                        ' tsRect spans the whole strip, not just the image margin, so the submenu
                        ' background is also painted from this method.
                        Dim tsRect As New Rectangle(0, 0, e.ToolStrip.Width, e.ToolStrip.Height)
                        Using borderPen As New Pen(clrMenuBorder)
                            ' One pixel is taken off the width and two off the height because
                            ' DrawRectangle outlines width+1 by height+1 pixels; a 150x100 strip
                            ' gets an outline over x 0..149 and y 1..99, inside the strip.
                            Dim tsRectBorder As New Rectangle(0, 1, e.ToolStrip.Width - 1, e.ToolStrip.Height - 2)

                            ' The order matters: the full background goes first, then the margin
                            ' gradient over it, then the line and its highlight, and the border
                            ' last so that no fill covers it.
                            e.Graphics.FillRectangle(backgroundBrush, tsRect)
                            e.Graphics.FillRectangle(sbBrush, e.AffectedBounds)
                            e.Graphics.FillRectangle(imgLineBrush, imgMarginLine)
                            e.Graphics.FillRectangle(highlightBrush, imgMarginLineHighlight)
                            e.Graphics.DrawRectangle(borderPen, tsRectBorder)
                        End Using
                    End Using
                End Using
            End Using
        End Using
    End Sub

    Protected Overrides Sub OnRenderItemCheck(ByVal e As System.Windows.Forms.ToolStripItemImageRenderEventArgs)
        MyBase.OnRenderItemCheck(e)
        ' Both branches draw the same 20x20 outline square at (3,1), an 18x18 fill inset by one
        ' pixel, and the check image at (5,3), one pixel inside the fill; only the outline colour
        ' depends on selection. These positions are fixed and do not scale with the item size.
        If e.Item.Selected Then
            Dim outlineRect As New Rectangle(3, 1, 20, 20)
            Dim fillRect As New Rectangle(4, 2, 18, 18)

            Using outlineBrush As SolidBrush = New SolidBrush(clrToolstripBtn_Border)
                Using fillBrush As SolidBrush = New SolidBrush(clrCheckBG)
                    e.Graphics.FillRectangle(outlineBrush, outlineRect)
                    e.Graphics.FillRectangle(fillBrush, fillRect)
                    e.Graphics.DrawImage(e.Image, New Point(5, 3))
                End Using
            End Using
        Else
            Dim outlineRect As New Rectangle(3, 1, 20, 20)
            Dim fillRect As New Rectangle(4, 2, 18, 18)
            Using outlineBrush As SolidBrush = New SolidBrush(clrSelectedBG_Drop_Border)
                Using fillBrush As SolidBrush = New SolidBrush(clrCheckBG)
                    e.Graphics.FillRectangle(outlineBrush, outlineRect)
                    e.Graphics.FillRectangle(fillBrush, fillRect)
                    e.Graphics.DrawImage(e.Image, New Point(5, 3))
                End Using
            End Using
        End If
    End Sub

    Protected Overrides Sub OnRenderSeparator(ByVal e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
        MyBase.OnRenderSeparator(e)
        Using separator As SolidBrush = New SolidBrush(clrImageMarginLine)
            Using lineHighlight As SolidBrush = New SolidBrush(Color.White)
                ' The lines start at x 32, which leaves the image-margin area clear; a 200-pixel
                ' item gets a 168-pixel line at y 3 with a white highlight directly below it at y
                ' 4.
                Dim separatorLine As New Rectangle(32, 3, e.Item.Width - 32, 1)
                Dim separatorHighlightLine As New Rectangle(32, 4, e.Item.Width - 32, 1)
                e.Graphics.FillRectangle(separator, separatorLine)
                e.Graphics.FillRectangle(lineHighlight, separatorHighlightLine)
            End Using
        End Using
    End Sub

    Protected Overrides Sub OnRenderArrow(ByVal e As System.Windows.Forms.ToolStripArrowRenderEventArgs)
        ' This is set before the base call because the base draws the arrow with e.ArrowColor.
        e.ArrowColor = Color.Black

        MyBase.OnRenderArrow(e)
    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        MyBase.OnRenderMenuItemBackground(e)
        ' Disabled items keep only what the base call painted.
        If (e.Item.Enabled) Then
            If (Not e.Item.IsOnDropDown AndAlso e.Item.Selected) Then
                'Toolstrip item
                Dim menuBounds As Rectangle = New Rectangle(3, 2, e.Item.Width - 6, e.Item.Height - 4)
                Using gradient As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(menuBounds, clrSelectedBG_White, clrSelectedBG_Header_Blue, Drawing2D.LinearGradientMode.Vertical)
                    Using outlineBrush As SolidBrush = New SolidBrush(clrToolstripBtn_Border)
                        e.Graphics.FillRectangle(gradient, menuBounds)

                        ' The first call passes the bounds moved one pixel up and left in the
                        ' border colour; the second passes bounds one further pixel out on every
                        ' side in white.
                        DrawRoundedRectangle(e.Graphics, menuBounds.Left - 1, menuBounds.Top - 1, menuBounds.Width, menuBounds.Height + 1, 4, clrToolstripBtn_Border)
                        DrawRoundedRectangle(e.Graphics, menuBounds.Left - 2, menuBounds.Top - 2, menuBounds.Width + 2, menuBounds.Height + 3, 4, Color.White)
                        e.Item.ForeColor = Color.Black
                    End Using
                End Using
            ElseIf (e.Item.IsOnDropDown AndAlso e.Item.Selected) Then
                'Submenu item
                Dim menuBounds As Rectangle = New Rectangle(4, 2, e.Item.Width - 6, e.Item.Height - 4)
                ' Drop-down items use the same size but start at x 4. They get a single rounded
                ' outline with a corner argument of 6 and no white outer call.
                Using gradient As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(menuBounds, clrSelectedBG_White, clrSelectedBG_Blue, Drawing2D.LinearGradientMode.Vertical)
                    Using outlineBrush As SolidBrush = New SolidBrush(clrSelectedBG_Border)
                        e.Graphics.FillRectangle(gradient, menuBounds)

                        DrawRoundedRectangle(e.Graphics, menuBounds.Left - 1, menuBounds.Top - 1, menuBounds.Width, menuBounds.Height + 1, 6, clrSelectedBG_Border)
                        e.Item.ForeColor = Color.Black
                    End Using
                End Using
            End If

            ' This check runs after the selection branches, so for a top-level item whose
            ' drop-down is open, this fill replaces the selection highlight at the same bounds.
            If (CType(e.Item, ToolStripMenuItem).DropDown.Visible AndAlso Not e.Item.IsOnDropDown) Then
                Dim menuBounds As Rectangle = New Rectangle(3, 2, e.Item.Width - 6, e.Item.Height - 4)
                Using gradient As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(menuBounds, Color.White, clrSelectedBG_Drop_Blue, Drawing2D.LinearGradientMode.Vertical)
                    Using outlineBrush As SolidBrush = New SolidBrush(clrSelectedBG_Drop_Border)
                        e.Graphics.FillRectangle(gradient, menuBounds)

                        DrawRoundedRectangle(e.Graphics, menuBounds.Left - 1, menuBounds.Top - 1, menuBounds.Width, menuBounds.Height + 1, 4, clrSelectedBG_Drop_Border)
                        DrawRoundedRectangle(e.Graphics, menuBounds.Left - 2, menuBounds.Top - 2, menuBounds.Width + 2, menuBounds.Height + 3, 4, Color.White)
                        e.Item.ForeColor = Color.Black
                    End Using
                End Using
            End If
        End If
    End Sub

End Class
