''' <summary>
''' The LED numbers, their handlers and the shot clock.
''' </summary>
Public Class ScoreTests

    <Fact>
    Sub KeepScoreWithDigitsUpAndDown()
        Using f = StartBoard()
            ClickAt(f.lednScoreH, New Point(5, 5))
            Assert.Same(f.lednScoreH, f.ActiveControl)
            ' D1 and NumPad2 both count as digits, so the two presses build "12".
            Press(f, Keys.D1, Keys.NumPad2)
            Assert.Equal("12", f.lednScoreH.Text)
            Press(f, Keys.Up)
            Assert.Equal("13", f.lednScoreH.Text)
            ' Down, Subtract and OemMinus each take one off, so 13 becomes 10.
            Press(f, Keys.Down, Keys.Subtract, Keys.OemMinus)
            Assert.Equal("10", f.lednScoreH.Text)
            ' Only the focused number changes; the visitor score is left at its start value.
            Assert.Equal("0", f.lednScoreV.Text)
        End Using
    End Sub

    <Fact>
    Sub NumbersStayInTheirRange()
        Using f = StartBoard()
            f.lednScoreV.Focus()
            ' Down at 0 keeps 0, so the score has a floor of zero.
            Press(f, Keys.Down)
            Assert.Equal("0", f.lednScoreV.Text)
            ' Add and Oemplus at 99 keep 99, which is the top of the score.
            Press(f, Keys.D9, Keys.D9, Keys.Add, Keys.Oemplus)
            Assert.Equal("99", f.lednScoreV.Text)
            ' A third digit would pass 99, so typing starts again from it.
            Press(f, Keys.D7)
            Assert.Equal("7", f.lednScoreV.Text)
            f.lednTable.Focus()
            ' After 5, adding a 3 would give 53, which the table number cannot hold, so typing
            ' starts again from 3.
            Press(f, Keys.D5, Keys.D3)
            Assert.Equal("3", f.lednTable.Text)
            ' Up at 9 keeps 9, so 9 is the table number's top.
            Press(f, Keys.D9, Keys.Up)
            Assert.Equal("9", f.lednTable.Text)
        End Using
    End Sub

    <Fact>
    Sub ShotClockStartsStopsAndResets()
        Using f = StartBoard()
            Press(f, Keys.S)
            ' About 1.2 seconds pass before the second S stops the clock.
            Pump(1200)
            Press(f, Keys.S)
            Pump(100)
            ' 1.2 seconds shows as "1", so only whole seconds are shown.
            Assert.Equal("1", f.lednShotClock.Text)
            Pump(1000)
            ' After a further second the display still shows 1, so the stop held.
            Assert.Equal("1", f.lednShotClock.Text)
            Press(f, Keys.R)
            Pump(100)
            Assert.Equal("0", f.lednShotClock.Text)
            ' R zeroes the count and leaves the clock running, even though S had stopped it.
            Assert.True(f.hShotClock.Running)
            ' While a text box has the focus, the keys are text and the clock is left alone.
            f.txtMessage.Focus()
            Press(f, Keys.S)
            Assert.True(f.hShotClock.Running)
        End Using
    End Sub

    <Fact>
    Sub ShotClockStopsAt99()
        Using f = StartBoard()
            ' Starting at 98.8 s, half a second would pass 99, so the clock halts at 99 and stops
            ' itself.
            f.hShotClock.Time = TimeSpan.FromSeconds(98.8)
            Press(f, Keys.S)
            Pump(500)
            Assert.Equal("99", f.lednShotClock.Text)
            Assert.False(f.hShotClock.Running)
            ' S at 99 does not start the clock past its limit.
            Press(f, Keys.S)
            Pump(100)
            Assert.Equal("99", f.lednShotClock.Text)
        End Using
    End Sub

End Class
