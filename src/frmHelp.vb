''' <summary>
''' Fills txtHelp, when the form loads, with a fixed list of the board's keys and mouse actions, one
''' entry to a line.
''' </summary>
Public Class frmHelp

    ''' <summary>
    ''' The shot-clock keys are shown as they are set in Options.
    ''' </summary>
    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two shot-clock entries read SBOptions at load, so they name the keys last stored in
        ' Options. Joining with vbCrLf turns the empty entry into a blank line between the key
        ' list and the mouse notes.
        txtHelp.Text = String.Join(vbCrLf, {
            "F1 - This help",
            "F2 - Options: keys, colors, team names and logos, digit type",
            "F11 - Full screen on or off",
            SBOptions("StartStopShotClock").ToString & " - Start or stop the shot clock",
            SBOptions("ResetShotClock").ToString & " - Set the shot clock to 0 and start it",
            "",
            "Tab or a click selects a box.",
            "In a selected number, type digits, or press Up or + to add one and Down or - to take one away.",
            "A click on a games-won light lights it for that team; a second click clears it.",
            "Closing the scoreboard asks first."})
    End Sub

End Class
