' Draws shapes on the ImagePrincipale surface and runs the toolbar of paired buttons that choose
' the tool and the colour. Each tool and colour has a pair of controls whose names end in 1 and 2,
' and which one of the pair is visible is the only record of what is selected. The MouseUp handler
' reads those Visible flags to decide what to draw from PreviousPoint to the release point, using
' ThePen for outlines and fixed black or white brushes for fills. The click handlers flip the
' Visible flags and, for the colour pairs, also set ThePen.Color, so the colour shown and the pen
' colour move together. PreviousPoint is shared between releases and is moved to each release
' point after drawing.
Option Explicit

Imports CommBase.CmdDefinitions
Imports System.Environment
Imports CommBase.General

Partial Public Class Menu_General
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Made of separate If blocks rather than an If/ElseIf chain, so each block whose conditions
    ''' hold runs on the same release. Every drawing block also requires ImagePrincipale.Capture, so
    ''' it draws only while the control holds the mouse capture. The final block checks no capture
    ''' and only sets the cursor.
    ''' </summary>
    Public Sub imageprincipale_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImagePrincipale.MouseUp

        'DRAW STRIGHT LINE
        If editline2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            ' Picks the width from the first checked radio button in order 1 to 5; for example
            ' RadioButton3 checked gives a 3 pixel pen. If none is checked, ThePen keeps whatever
            ' width it already had.
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            ' e.X and e.Y are in ImagePrincipale client coordinates, the same space as the
            ' Graphics that CreateGraphics returns for that control, so no conversion is needed.
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            ' A new Graphics is obtained for each release and disposed straight after the one
            ' drawing call, so no drawing surface is held between events.
            grfx = ImagePrincipale.CreateGraphics()
            ' The segment runs from the stored start point to the release point, in ThePen's
            ' current colour and width.
            grfx.DrawLine(ThePen, PreviousPoint.X, PreviousPoint.Y, p2.X, p2.Y)
            grfx.Dispose()
            ' Moving PreviousPoint to the release point means the next shape starts from here
            ' unless PreviousPoint is set again before then.
            PreviousPoint = p2
            ' Puts the cursor back to the default arrow once the shape is drawn.
            ImagePrincipale.Cursor = Cursors.Default
        End If

        'DRAW RECTANGLE
        If editemptyrectangle2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            ' The release point becomes the second corner of the box.
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            grfx = ImagePrincipale.CreateGraphics()
            ' Width and height are the sizes of the drag offsets. For example, a press at (10,20) and a
            ' release at (50,80) give a 40 by 60 box. The box starts at the smaller corner when the
            ' release is above or left of the start point.
            grfx.DrawRectangle(ThePen, Math.Min(PreviousPoint.X, p2.X), Math.Min(PreviousPoint.Y, p2.Y), Math.Abs(p2.X - PreviousPoint.X), Math.Abs(p2.Y - PreviousPoint.Y))
            ' Releases the Graphics used for the outline before the shared start point is updated.
            grfx.Dispose()
            PreviousPoint = p2
            ImagePrincipale.Cursor = Cursors.Default
        End If

        'DRAW FULLRECTANGLE
        If editfullrectangle2.Visible = True And editblack2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            ' As with the outline, the release point is the opposite corner of the filled box.
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            ' The fill uses the same Math.Min and Math.Abs box as the outline rectangle, so the
            ' drag can go in any direction.
            grfx = ImagePrincipale.CreateGraphics()
            ' The brush colour is fixed to black in this branch.
            grfx.FillRectangle(Brushes.Black, Math.Min(PreviousPoint.X, p2.X), Math.Min(PreviousPoint.Y, p2.Y), Math.Abs(p2.X - PreviousPoint.X), Math.Abs(p2.Y - PreviousPoint.Y))
            ' The Graphics is freed before the start point moves to the release point.
            grfx.Dispose()
            PreviousPoint = p2
            ImagePrincipale.Cursor = Cursors.Default
        End If

        'DRAW FULLRECTANGLE
        If editfullrectangle2.Visible = True And editwhite2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            grfx = ImagePrincipale.CreateGraphics()
            ' Fills the normalised box in white. For example, a press at (50,80) and a release at
            ' (10,20) fill a 40 by 60 area whose top left corner is (10,20).
            grfx.FillRectangle(Brushes.White, Math.Min(PreviousPoint.X, p2.X), Math.Min(PreviousPoint.Y, p2.Y), Math.Abs(p2.X - PreviousPoint.X), Math.Abs(p2.Y - PreviousPoint.Y))
            grfx.Dispose()
            PreviousPoint = p2
            ImagePrincipale.Cursor = Cursors.Default
        End If

        'DRAW EMPTY CIRCLE
        If editemptycircle2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            grfx = ImagePrincipale.CreateGraphics()
            ' The ellipse is inscribed in a box whose top left corner is the press point and whose
            ' size is the raw drag offset, with no Math.Min or Math.Abs. For example, a press at
            ' (10,20) and a release at (50,80) give a 40 by 60 oval, and only equal offsets such
            ' as a release at (50,60) give a true circle.
            grfx.DrawEllipse(ThePen, PreviousPoint.X, PreviousPoint.Y, p2.X - PreviousPoint.X, p2.Y - PreviousPoint.Y)
            grfx.Dispose()
            PreviousPoint = p2
            ImagePrincipale.Cursor = Cursors.Default
        End If

        'DRAW FULL CIRCLE
        If editfullcircle2.Visible = True And editblack2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            grfx = ImagePrincipale.CreateGraphics()
            ' Uses the same box as the outline ellipse: the corner is at PreviousPoint and the
            ' size is the raw offset to the release point.
            grfx.FillEllipse(Brushes.Black, PreviousPoint.X, PreviousPoint.Y, p2.X - PreviousPoint.X, p2.Y - PreviousPoint.Y)
            grfx.Dispose()
            PreviousPoint = p2
            ImagePrincipale.Cursor = Cursors.Default
        End If

        'DRAW FULL CIRCLE
        If editfullcircle2.Visible = True And editwhite2.Visible = True AndAlso ImagePrincipale.Capture = True Then
            If RadioButton1.Checked = True Then
                ThePen.Width = 1
            Else : If RadioButton2.Checked = True Then
                    ThePen.Width = 2
                Else : If RadioButton3.Checked = True Then
                        ThePen.Width = 3
                    Else : If RadioButton4.Checked = True Then
                            ThePen.Width = 4
                        Else : If RadioButton5.Checked = True Then
                                ThePen.Width = 5
                            End If
                        End If
                    End If
                End If
            End If
            Dim p2 As Point
            p2 = New Point(e.X, e.Y)
            Dim grfx As Graphics
            grfx = ImagePrincipale.CreateGraphics()
            ' Fills the same press-anchored box as the black filled ellipse, but in white.
            grfx.FillEllipse(Brushes.White, PreviousPoint.X, PreviousPoint.Y, p2.X - PreviousPoint.X, p2.Y - PreviousPoint.Y)
            grfx.Dispose()
            PreviousPoint = p2
            ImagePrincipale.Cursor = Cursors.Default
        End If

        ' The filling tool draws nothing here. It only shows the cross cursor after a release,
        ' whether or not the control holds the mouse capture.
        If editfilling2.Visible = True Then
            ImagePrincipale.Cursor = Cursors.Cross
        End If

    End Sub

    ''' <summary>
    ''' Selects the pencil: hides editpencil1, shows editpencil2, and resets every other pair,
    ''' including erase, to its 1 control shown and its 2 control hidden. Afterwards pencil is the
    ''' only pair whose 2 control is visible, so none of the shape blocks in the MouseUp handler
    ''' match.
    ''' </summary>
    Public Sub editpencil1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editpencil1.Click
        editpencil1.Visible = False
        editpencil2.Visible = True
        editerase1.Visible = True
        editerase2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False
    End Sub

    ''' <summary>
    ''' Sets every pair to the exact opposite of what editpencil1_Click sets: editpencil1 shown
    ''' again, and the 2 control of each other pair shown with its 1 control hidden.
    ''' </summary>
    Public Sub editpencil2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editpencil2.Click
        editpencil1.Visible = True
        editpencil2.Visible = False
        editerase1.Visible = False
        editerase2.Visible = True
        editline1.Visible = False
        editline2.Visible = True
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
        editfilling1.Visible = False
        editfilling2.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the filling tool the same way: filling shows its 2 control and every other pair,
    ''' pencil and erase included, goes back to 1 shown. The MouseUp handler then matches only the
    ''' block that sets the cross cursor.
    ''' </summary>
    Public Sub editfilling1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editfilling1.Click
        editerase1.Visible = True
        editerase2.Visible = False
        editfilling1.Visible = False
        editfilling2.Visible = True
        editpencil1.Visible = True
        editpencil2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
    End Sub

    ''' <summary>
    ''' Exact opposite of editfilling1_Click: editfilling1 shown again, and the 2 control of every
    ''' other pair shown.
    ''' </summary>
    Public Sub editfilling2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editfilling2.Click
        editerase1.Visible = False
        editerase2.Visible = True
        editfilling1.Visible = True
        editfilling2.Visible = False
        editpencil1.Visible = False
        editpencil2.Visible = True
        editline1.Visible = False
        editline2.Visible = True
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the straight line: after this, editline2 is the only visible 2 control, so only the
    ''' line block in the MouseUp handler can match.
    ''' </summary>
    Public Sub editline1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editline1.Click
        editline1.Visible = False
        editline2.Visible = True
        editerase1.Visible = True
        editerase2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False
        editpencil1.Visible = True
        editpencil2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
    End Sub

    ''' <summary>
    ''' Opposite of editline1_Click: editline1 returns, and every other pair has its 2 control
    ''' shown.
    ''' </summary>
    Public Sub editline2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editline2.Click
        editline1.Visible = True
        editline2.Visible = False
        editerase1.Visible = False
        editerase2.Visible = True
        editfilling1.Visible = False
        editfilling2.Visible = True
        editpencil1.Visible = False
        editpencil2.Visible = True
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the outline rectangle, leaving editemptyrectangle2 as the only visible 2 control so
    ''' that just the DrawRectangle block qualifies on release.
    ''' </summary>
    Public Sub editemptyrectangle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editemptyrectangle1.Click
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editerase1.Visible = True
        editerase2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False
        editpencil1.Visible = True
        editpencil2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
    End Sub

    ''' <summary>
    ''' Opposite of editemptyrectangle1_Click: editemptyrectangle1 shown again, and the 2 control of
    ''' every other pair made visible.
    ''' </summary>
    Public Sub editemptyrectangle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editemptyrectangle2.Click
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editerase1.Visible = False
        editerase2.Visible = True
        editline1.Visible = False
        editline2.Visible = True
        editfilling1.Visible = False
        editfilling2.Visible = True
        editpencil1.Visible = False
        editpencil2.Visible = True
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the filled rectangle. Whether the black or the white fill block runs then depends on
    ''' which of editblack2 and editwhite2 is visible, not on ThePen.Color.
    ''' </summary>
    Public Sub editfullrectangle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editfullrectangle1.Click
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editerase1.Visible = True
        editerase2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False
        editpencil1.Visible = True
        editpencil2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
    End Sub

    ''' <summary>
    ''' Opposite of editfullrectangle1_Click: editfullrectangle1 is restored, and every other pair
    ''' has its 2 control shown.
    ''' </summary>
    Public Sub editfullrectangle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editfullrectangle2.Click
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editerase1.Visible = False
        editerase2.Visible = True
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editline1.Visible = False
        editline2.Visible = True
        editfilling1.Visible = False
        editfilling2.Visible = True
        editpencil1.Visible = False
        editpencil2.Visible = True
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the outline ellipse, leaving editemptycircle2 as the only visible 2 control; it
    ''' draws with ThePen, so the colour pair and the radio buttons both apply.
    ''' </summary>
    Public Sub editemptycircle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editemptycircle1.Click
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editerase1.Visible = True
        editerase2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False
        editpencil1.Visible = True
        editpencil2.Visible = False
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
    End Sub

    ''' <summary>
    ''' Opposite of editemptycircle1_Click: editemptycircle1 is shown, and the 2 control of every
    ''' other pair is made visible.
    ''' </summary>
    Public Sub editemptycircle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editemptycircle2.Click
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editerase1.Visible = False
        editerase2.Visible = True
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editline1.Visible = False
        editline2.Visible = True
        editfilling1.Visible = False
        editfilling2.Visible = True
        editpencil1.Visible = False
        editpencil2.Visible = True
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the filled ellipse. The fill colour comes from whichever of editblack2 and
    ''' editwhite2 is visible.
    ''' </summary>
    Public Sub editfullcircle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editfullcircle1.Click
        editfullcircle1.Visible = False
        editfullcircle2.Visible = True
        editerase1.Visible = True
        editerase2.Visible = False
        editemptycircle1.Visible = True
        editemptycircle2.Visible = False
        editfullrectangle1.Visible = True
        editfullrectangle2.Visible = False
        editemptyrectangle1.Visible = True
        editemptyrectangle2.Visible = False
        editline1.Visible = True
        editline2.Visible = False
        editfilling1.Visible = True
        editfilling2.Visible = False
        editpencil1.Visible = True
        editpencil2.Visible = False
    End Sub

    ''' <summary>
    ''' Opposite of editfullcircle1_Click: editfullcircle1 is restored, and every other pair has its
    ''' 2 control shown.
    ''' </summary>
    Public Sub editfullcircle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editfullcircle2.Click
        editfullcircle1.Visible = True
        editfullcircle2.Visible = False
        editerase1.Visible = False
        editerase2.Visible = True
        editemptycircle1.Visible = False
        editemptycircle2.Visible = True
        editfullrectangle1.Visible = False
        editfullrectangle2.Visible = True
        editemptyrectangle1.Visible = False
        editemptyrectangle2.Visible = True
        editline1.Visible = False
        editline2.Visible = True
        editfilling1.Visible = False
        editfilling2.Visible = True
        editpencil1.Visible = False
        editpencil2.Visible = True
    End Sub

    ''' <summary>
    ''' Chooses white: shows editwhite2 and hides editblack2, which selects the white fill blocks,
    ''' and sets ThePen to white for lines, outlines and outline ellipses.
    ''' </summary>
    Public Sub editwhite1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editwhite1.Click
        editwhite1.Visible = False
        editwhite2.Visible = True
        editblack1.Visible = True
        editblack2.Visible = False
        ThePen.Color = Color.White
    End Sub

    ''' <summary>
    ''' Clicking the shown white control switches to black. editblack2 becomes the visible one and
    ''' ThePen turns black, so the visible 2 control still matches the pen colour.
    ''' </summary>
    Public Sub editwhite2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editwhite2.Click
        editwhite1.Visible = True
        editwhite2.Visible = False
        editblack1.Visible = False
        editblack2.Visible = True
        ThePen.Color = Color.Black
    End Sub

    ''' <summary>
    ''' Chooses black: shows editblack2 and hides editwhite2, which selects the black fill blocks,
    ''' and sets ThePen to black.
    ''' </summary>
    Public Sub editblack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editblack1.Click
        editblack1.Visible = False
        editblack2.Visible = True
        editwhite1.Visible = True
        editwhite2.Visible = False
        ThePen.Color = Color.Black
    End Sub

    ''' <summary>
    ''' Clicking the shown black control switches to white, with editwhite2 visible and ThePen
    ''' white, keeping the pen colour in step with the visible control.
    ''' </summary>
    Public Sub editblack2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editblack2.Click
        editblack1.Visible = True
        editblack2.Visible = False
        editwhite1.Visible = False
        editwhite2.Visible = True
        ThePen.Color = Color.White
    End Sub

End Class
