''' <summary>
''' Stretching, full screen, the option colours on the board, the highlight and the lights.
''' </summary>
Public Class CommonTests

    ''' <summary>
    ''' Checks run on a live scoreboard that StartBoard opens fresh with its saved options cleared,
    ''' and each is driven through the Helpers input routines: stretching the client area, F11 full
    ''' screen, the option colours, the focus highlight and the games-won lights. Each test disposes
    ''' its board by Using. ChangeOptions queues its dialog action before pressing F2, so the action
    ''' runs while the modal options window is open. AssertNear allows two units either way, because
    ''' scaled positions come out as whole pixels.
    ''' </summary>
    Private Sub AssertNear(ByVal Expected As Double, ByVal Actual As Double)
        Assert.InRange(Actual, Expected - 2, Expected + 2)
    End Sub

    ''' <summary>
    ''' Integer division rounds down: a shape at (10, 20) sized 15×15 gives (17, 27), which is still
    ''' well inside the oval for a hit test.
    ''' </summary>
    Private Function Center(ByVal s As Microsoft.VisualBasic.PowerPacks.Shape) As Point
        Return New Point(s.Location.X + s.Size.Width \ 2, s.Location.Y + s.Size.Height \ 2)
    End Function

    <Fact>
    Sub BoardKeepsItsProportionsAtAnySize()
        Using f = StartBoard()
            ' A fixed starting size makes the ratios below exact, whatever size the form opens at.
            f.ClientSize = New Size(600, 340)
            Dim game = f.lednGame.Bounds
            Dim font = f.lblGame.Font.Size
            Dim light = f.shpGamesWonV3.Location
            ' Widths by the width ratio, heights by the height ratio, fonts by the smaller.
            f.ClientSize = New Size(1200, 1020)
            ' From 600×340 to 1200×1020 the ratios are 2 and 3, so a left of 50 should become 100
            ' and a top of 40 should become 120, while the font grows by min(2, 3) = 2.
            AssertNear(game.X * 2, f.lednGame.Left)
            AssertNear(game.Y * 3, f.lednGame.Top)
            AssertNear(game.Width * 2, f.lednGame.Width)
            AssertNear(game.Height * 3, f.lednGame.Height)
            Assert.InRange(f.lblGame.Font.Size, font * 2 - 0.1, font * 2 + 0.1)
            AssertNear(light.X * 2, f.shpGamesWonV3.Location.X)
            AssertNear(light.Y * 3, f.shpGamesWonV3.Location.Y)
        End Using
    End Sub

    <Fact>
    Sub F11FlipsFullScreen()
        Using f = StartBoard()
            ' The windowed bounds are kept so that the second F11 can be checked to restore
            ' exactly this rectangle.
            Dim window = f.Bounds
            Press(f, Keys.F11)
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            Assert.Equal(Screen.FromControl(f).Bounds, f.Bounds)
            Press(f, Keys.F11)
            Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
            Assert.Equal(window, f.Bounds)
            ' A third press shows that the toggle still works after a restore, not only once.
            Press(f, Keys.F11)
            Assert.Equal(Screen.FromControl(f).Bounds, f.Bounds)
        End Using
    End Sub

    <Fact>
    Sub OptionColorsReachEveryControl()
        Using f = StartBoard()
            ChangeOptions(f, Sub(d)
                                 d.csNumberBackground.SelectedColor = Color.Navy
                                 d.csNumbers.SelectedColor = Color.Yellow
                                 d.csHeaders.SelectedColor = Color.Pink
                                 d.csTextForeColor.SelectedColor = Color.Gray
                                 d.csTextBackColor.SelectedColor = Color.Ivory
                                 d.csGamesWonLight.SelectedColor = Color.Lime
                             End Sub)
            ' Lighting one visitor light lets its fill be checked against the new light colour,
            ' and home light 2, left unlit, must show the form's back colour.
            ClickAt(f.ShapeContainer1, Center(f.shpGamesWonV2))
            Dim controls = f.Controls.Cast(Of Control)
            ' Colours are compared by ToArgb because Color equality also compares names, so
            ' Color.Navy would not equal a colour built from the same ARGB value.
            Assert.All(controls.OfType(Of MD.LED.LEDNumber), Sub(n) Assert.Equal({Color.Navy.ToArgb, Color.Yellow.ToArgb}, {n.BackColor.ToArgb, n.ForeColor.ToArgb}))
            Assert.All(controls.OfType(Of Label), Sub(l) Assert.Equal(Color.Pink.ToArgb, l.ForeColor.ToArgb))
            Assert.All(controls.OfType(Of TextBox), Sub(t) Assert.Equal({Color.Gray.ToArgb, Color.Ivory.ToArgb}, {t.ForeColor.ToArgb, t.BackColor.ToArgb}))
            ' Every shape's border follows the number background colour, not the header or text
            ' colour.
            Assert.All(f.ShapeContainer1.Shapes, Sub(s) Assert.Equal(Color.Navy.ToArgb, s.BorderColor.ToArgb))
            Assert.Equal(Color.Lime.ToArgb, f.shpGamesWonV2.FillColor.ToArgb)
            Assert.Equal(f.BackColor.ToArgb, f.shpGamesWonH2.FillColor.ToArgb)
        End Using
    End Sub

    <Fact>
    Sub HighlightFramesTheFocusedElement()
        Using f = StartBoard()
            ' With the default thickness of zero, which OptionsTests shows in the dialog, a click
            ' does not show the highlight.
            ClickAt(f.lednScoreH, Point.Empty)
            Assert.False(f.MyHighlight.Visible)
            ' Setting the thickness alone leaves the highlight hidden, because focus has to move
            ' again before it is drawn.
            ChangeOptions(f, Sub(d) d.udSelectedThickness.Value = 3)
            Assert.False(f.MyHighlight.Visible)
            ' Focus moves away and back, so the frame is drawn with the new thickness.
            ClickAt(f.lednPlace, Point.Empty)
            ClickAt(f.lednScoreH, Point.Empty)
            Assert.True(f.MyHighlight.Visible)
            ' The frame is the element's bounds grown by 3 on each side: 100×40 at (10, 10)
            ' becomes 106×46 at (7, 7).
            Assert.Equal(Rectangle.Inflate(f.lednScoreH.Bounds, 3, 3), f.MyHighlight.Bounds)
            ' The highlight sits immediately after the framed element in the form's child order.
            Assert.Equal(f.Controls.GetChildIndex(f.lednScoreH) + 1, f.Controls.GetChildIndex(f.MyHighlight))
            ' The next control in tab order after the score is the message box, and the frame
            ' follows it.
            f.SelectNextControl(f.ActiveControl, True, True, False, True)
            Assert.Same(f.txtMessage, f.ActiveControl)
            Assert.Equal(Rectangle.Inflate(f.txtMessage.Bounds, 3, 3), f.MyHighlight.Bounds)
            Assert.Equal(Color.Orange.ToArgb, f.MyHighlight.BackColor.ToArgb)
            ' A resize frames the focused element again, where it now stands.
            f.ClientSize = New Size(f.ClientSize.Width \ 2, f.ClientSize.Height)
            Assert.True(f.MyHighlight.Visible)
            Assert.Equal(Rectangle.Inflate(f.txtMessage.Bounds, 3, 3), f.MyHighlight.Bounds)
        End Using
    End Sub

    <Fact>
    Sub GamesWonLightsSetClearAndMoveOver()
        Using f = StartBoard()
            Dim home = f.shpGamesWonH3
            Dim visitor = f.shpGamesWonV3
            ' The first click lights the light in red, the default games-won colour that
            ' OptionsTests shows, the second click clears it, and the third lights it again.
            ClickAt(f.ShapeContainer1, Center(home))
            Assert.Equal(Color.Red.ToArgb, home.FillColor.ToArgb)
            ClickAt(f.ShapeContainer1, Center(home))
            Assert.Equal(f.BackColor.ToArgb, home.FillColor.ToArgb)
            ClickAt(f.ShapeContainer1, Center(home))
            ' Lighting visitor light 3 turns home light 3 off and leaves home light 4 unlit.
            ClickAt(f.ShapeContainer1, Center(visitor))
            Assert.Equal(Color.Red.ToArgb, visitor.FillColor.ToArgb)
            Assert.Equal(f.BackColor.ToArgb, home.FillColor.ToArgb)
            Assert.Equal(f.BackColor.ToArgb, f.shpGamesWonH4.FillColor.ToArgb)
        End Using
    End Sub

End Class
