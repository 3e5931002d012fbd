''' <summary>
''' The start, help, closing and the licence check.
''' </summary>
Public Class ScoreboardTests

    <Fact>
    Sub StartShowsCleanBoardWithDefaults()
        Using f = StartBoard()
            ' The splash is hidden by the time the board is ready.
            Assert.False(Application.OpenForms.OfType(Of frmSplash).Any(Function(s) s.Visible))
            Assert.Equal("", f.txtTournament.Text & f.txtEvent.Text & f.txtTeamHome1.Text & f.txtTeamHome2.Text & f.txtTeamVisitor1.Text & f.txtTeamVisitor2.Text & f.txtMessage.Text)
            Assert.Equal("Home Team", f.lblTeamNameH.Text)
            Assert.Equal("Visitor Team", f.lblTeamNameV.Text)
            ' Colours are compared by ARGB because Color equality also compares names, and a known
            ' colour never equals a FromArgb one.
            Assert.Equal(Color.FromArgb(0, 112, 192).ToArgb, f.BackColor.ToArgb)
            Assert.Equal(Color.Orange.ToArgb, f.lednScoreH.ForeColor.ToArgb)
            Assert.Equal(Color.Black.ToArgb, f.lednScoreH.BackColor.ToArgb)
            Assert.Equal("0", f.lednScoreH.Text)
            ' Focus starts on the game number.
            Assert.Same(f.lednGame, f.ActiveControl)
        End Using
    End Sub

    <Fact>
    Sub F1OpensHelpWithTheKeysInForce()
        Using f = StartBoard()
            Press(f, Keys.F1)
            ' Single fails if no help window, or more than one, is open.
            Dim help = Application.OpenForms.OfType(Of frmHelp).Single()
            Assert.True(help.Visible)
            Assert.Contains("S - Start or stop the shot clock", help.txtHelp.Text)
            help.Close()
        End Using
    End Sub

    <Fact>
    Sub ClosingAsksFirst()
        Dim f = StartBoard()
        Answer("No")
        f.Close()
        Pump(50)
        ' After "No" to the closing question, the form stays open.
        Assert.True(f.Visible)
        Answer("Yes")
        f.Close()
        Pump(50)
        Assert.False(f.Visible)
        ' Without a Using block, the form must be disposed here.
        f.Dispose()
    End Sub

    <Fact>
    Sub LicenceCheckLetsTheTrialRun()
        Using f = StartBoard()
            Assert.True(f.Visible)
            ' 240000 ms is four minutes between licence checks.
            Assert.Equal(240000, f.tmrReg.Interval)
            ' OnTick is protected, so reflection raises a tick at once instead of waiting four
            ' minutes.
            GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tmrReg, {EventArgs.Empty})
            Pump(50)
            Assert.True(f.Visible)
            ' In the trial, the timer stays on for the next check.
            Assert.True(f.tmrReg.Enabled)
        End Using
    End Sub

End Class
