' A foosball table scoreboard form that registers option defaults, loads saved values and pushes
' colours, team names, logos and digit style onto its controls through ApplyOptions. Number
' handlers drive the LED displays for match, game, scores, place and table, and a seconds handler
' drives a shot clock that a timer refreshes. Five pairs of winner lights record which team took
' each game; clicks toggle the WinnerLight array and UpdateWinnerLights redraws from it. Each
' control's Enter event passes it to MyHighlight so the focused element is framed. Load fills the
' light collections before its first ApplyOptions call, because ApplyOptions redraws the lights by
' position.
Imports MD
Imports MD.Common
Imports MD.Registration
Imports MD.Timing
Imports MD.LED
Imports MD.Options

Public Class frmScoreboard

    ''' <summary>
    ''' Each handler is tied to its LED control in Load through AddLEDNumber. The two score handlers
    ''' are built with 99 as the second argument, while the other counters use 9.
    ''' </summary>
    Friend WithEvents hMatchCur As New MD.Handlers.NumberHandler(0, 9, False, True, False)
    Friend WithEvents hMatchTotal As New MD.Handlers.NumberHandler(0, 9, False, True, False)
    Friend WithEvents hGame As New MD.Handlers.NumberHandler(0, 9, False, True, False)
    Friend WithEvents hScoreH As New MD.Handlers.NumberHandler(0, 99, False, True, False)
    Friend WithEvents hScoreV As New MD.Handlers.NumberHandler(0, 99, False, True, False)
    Friend WithEvents hPlace As New MD.Handlers.NumberHandler(0, 9, False, True, False)
    Friend WithEvents hTable As New MD.Handlers.NumberHandler(0, 9, False, True, False)
    ''' <summary>
    ''' Load resets this clock to zero and sets it to count up. The keys read from SBOptions in
    ''' KeyDown start, stop and reset it.
    ''' </summary>
    Friend WithEvents hShotClock As New MD.Handlers.SecondsHandler(New TimeSpan(0, 0, 99), False, True, False)

    Enum WinnerLightEnum
        None
        Home
        Visitor
    End Enum
    ''' <summary>
    ''' The array holds indices 0 to 5, but only 1 to 5 are read or set, matching the five light
    ''' shapes on each side.
    ''' </summary>
    Public WinnerLight(5) As WinnerLightEnum
    ''' <summary>
    ''' Lights are fetched with an integer index, which a VB Collection treats as a 1-based position
    ''' rather than as the key. The position lines up with the light number only because Load adds
    ''' the shapes in order 1 to 5.
    ''' </summary>
    Public cWinnerLightsHome As New Collection()
    Public cWinnerLightsVisitor As New Collection()

    ''' <summary>
    ''' Load checks registration at start-up and tmrReg checks it again while the form runs.
    ''' </summary>
    Private MyReg As New RegMain("Foosball Table Scoreboard", 1001, My.Application.Info.Version.ToString, "http://www.vendor.example")
    Private m_oStretch As Common.Stretch
    Private m_oFullScreen As New Common.FullScreen(Me)

    Private m_oSelectedElement As Object

#Region "Form Processing"

    Private Sub frmScoreboard_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Every close request passes through CloseScoreboard, which may cancel it.
    ''' </summary>
    Private Sub frmScoreboard_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        CloseScoreboard(e)

    End Sub

    Friend Sub CloseScoreboard(ByRef e As System.Windows.Forms.FormClosingEventArgs)


        ' Application.Exit closes the forms again with reason ApplicationExitCall. That reason
        ' skips the prompt, so a Yes answer does not ask a second time.
        If Not (e.CloseReason = CloseReason.ApplicationExitCall) Then
            ' DefaultButton2 makes No the default, so pressing Enter by accident keeps the
            ' scoreboard open.
            Dim iResponse = MsgBox("Would you like to close the scoreboard?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)

            If iResponse = vbYes Then
                'they clicked yes, actually exit the application
                Application.Exit()
            Else
                'stops the close
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' F1, F2 and F11 are handled whatever control has focus. The shot clock keys are handled only
    ''' when focus is outside a TextBox.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                frmHelp.Show()
            Case Keys.F2
                ' The options dialog is modal, so ApplyOptions runs only once it closes and then
                ' pushes any edited values onto the controls.
                frmOptions.ShowDialog()
                ApplyOptions()
            Case Keys.F11
                m_oFullScreen.FlipState()
        End Select


        ' Without this check, typing a team name containing the start/stop or reset letter (S and
        ' R by default) would also toggle or reset the shot clock.
        If Not TypeOf ActiveControl Is TextBox Then
            Select Case e.KeyCode
                ' Each Case compares the pressed key with the key saved for that action, so
                ' remapping the key in options takes effect without a code change.
                Case SBOptions("StartStopShotClock")
                    hShotClock.Running = Not hShotClock.Running
                Case SBOptions("ResetShotClock")
                    ' Resetting also starts the clock. Because it counts up, a reset restarts
                    ' timing from zero straight away.
                    hShotClock.Time = New TimeSpan(0)
                    hShotClock.Running = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Settings are read from SBOptions on every call, so this can be called again after any
    ''' change. Load, Shown, F2 and SizeChanged all call it.
    ''' </summary>
    Private Sub ApplyOptions()

        Me.BackColor = SBOptions.Color("FormBackground")

        ' SetProperty receives the form and a control type, and sets the named property to the
        ' given colour.
        CommonFunctions.SetProperty(Me, GetType(LED.LEDNumber), "BackColor", SBOptions.Color("NumberBackground"))

        CommonFunctions.SetProperty(Me, GetType(LED.LEDNumber), "ForeColor", SBOptions.Color("Numbers"))

        CommonFunctions.SetProperty(Me, GetType(Label), "ForeColor", SBOptions.Color("Headers"))

        CommonFunctions.SetProperty(Me, GetType(TextBox), "ForeColor", SBOptions.Color("TextForeColor"))

        CommonFunctions.SetProperty(Me, GetType(TextBox), "BackColor", SBOptions.Color("TextBackColor"))

        CommonFunctions.SetProperty(Me, GetType(Panel), "BackColor", SBOptions.Color("FormBackground"))

        ' Each light's border takes the number background colour, and its fill is set separately
        ' by UpdateWinnerLights.
        CommonFunctions.SetProperty(Me, GetType(Microsoft.VisualBasic.PowerPacks.OvalShape), "BorderColor", SBOptions.Color("NumberBackground"))

        ' The lights are redrawn here so that a new GamesWonLight or FormBackground colour also
        ' reaches shapes whose state has not changed.
        UpdateWinnerLights()

        lblTeamNameH.Text = SBOptions.Text("TeamNameHome")
        lblTeamNameV.Text = SBOptions.Text("TeamNameVisitor")

        picTeamLogoH.ImageLocation = SBOptions.Picture("TeamLogoHome")
        picTeamLogoV.ImageLocation = SBOptions.Picture("TeamLogoVisitor")

        CommonFunctions.SetDigitType(Me, SBOptions.DigitType("DigitType"))

        MyHighlight.BackColor = SBOptions.Color("SelectedElement")
        ' Val turns non-numeric text into 0, so a bad saved value gives a thickness of 0 rather
        ' than an exception.
        MyHighlight.Thickness = CLng(Val(SBOptions.Text("SelectedThickness")))
        ' Passing Nothing clears any frame. Callers that want the focused control framed again
        ' must select it afterwards, as SizeChanged does.
        MyHighlight.SelectedElement(Nothing, False)
    End Sub

    ''' <summary>
    ''' Each pair is drawn from WinnerLight: the winning side gets GamesWonLight and the other side
    ''' gets FormBackground, so an unlit light looks blank. With None, both lights use the
    ''' background colour.
    ''' </summary>
    Public Sub UpdateWinnerLights()
        For i = 1 To 5
            Select Case WinnerLight(i)
                Case WinnerLightEnum.Home
                    CType(cWinnerLightsHome(i), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = SBOptions.Color("GamesWonLight")
                    CType(cWinnerLightsVisitor(i), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = SBOptions.Color("FormBackground")
                Case WinnerLightEnum.Visitor
                    CType(cWinnerLightsHome(i), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = SBOptions.Color("FormBackground")
                    CType(cWinnerLightsVisitor(i), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = SBOptions.Color("GamesWonLight")
                Case WinnerLightEnum.None
                    CType(cWinnerLightsHome(i), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = SBOptions.Color("FormBackground")
                    CType(cWinnerLightsVisitor(i), Microsoft.VisualBasic.PowerPacks.SimpleShape).FillColor = SBOptions.Color("FormBackground")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The method toggles the light. If light 3 is Home, a Home click on light 3 sets it to None,
    ''' while a Visitor click moves it to Visitor. LightNumber must be 0 to 5 or the array access
    ''' throws, and only 1 to 5 are drawn.
    ''' </summary>
    Public Sub SetWinnerLight(ByVal LightNumber As Integer, ByVal Team As WinnerLightEnum)
        If WinnerLight(LightNumber) <> Team Then
            WinnerLight(LightNumber) = Team
        Else
            WinnerLight(LightNumber) = WinnerLightEnum.None
        End If

        UpdateWinnerLights()
    End Sub

    Private Sub frmScoreboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registration is checked first, so a Quit result leaves the form before any options,
        ' lights or handlers are set up.
        MyReg.TrialUnlimited()

        If MyReg.VerifyRegStartUp() = RegMain.VerifyRegReturn.Quit Then
            Application.Exit()
            Exit Sub
        End If

        txtTournament.Text = ""
        txtEvent.Text = ""
        txtTeamHome1.Text = ""
        txtTeamHome2.Text = ""
        txtTeamVisitor1.Text = ""
        txtTeamVisitor2.Text = ""
        txtMessage.Text = ""

        ' RecordProps stores the layout as designed, before any resize, and later StretchProps
        ' calls in SizeChanged work from that layout.
        m_oStretch = New Common.Stretch(Me)
        m_oStretch.RecordProps()

        ' Keys are disallowed before the shot clock keys are added with their defaults, S and R.
        DisallowedKeys(SBOptions)
        SBOptions.KeyAdd("StartStopShotClock", Keys.S)
        SBOptions.KeyAdd("ResetShotClock", Keys.R)

        ' All defaults are registered before LoadFromRegistry is called under the product name.
        SBOptions.ColorAdd("FormBackground", Color.FromArgb(0, 112, 192))
        SBOptions.ColorAdd("NumberBackground", Color.Black)
        SBOptions.ColorAdd("Headers", Color.White)
        SBOptions.ColorAdd("Numbers", Color.Orange)
        SBOptions.ColorAdd("GamesWonLight", Color.Red)
        SBOptions.ColorAdd("TextForeColor", Color.Black)
        SBOptions.ColorAdd("TextBackColor", Color.White)
        SBOptions.ColorAdd("SelectedElement", Color.Orange)

        ' The thickness is stored as text and turned back into a number with Val in ApplyOptions.
        SBOptions.TextAdd("SelectedThickness", 0)
        SBOptions.TextAdd("TeamNameHome", "Home Team")
        SBOptions.TextAdd("TeamNameVisitor", "Visitor Team")

        SBOptions.PictureAdd("TeamLogoHome", "")
        SBOptions.PictureAdd("TeamLogoVisitor", "")

        SBOptions.DigitTypeAdd("DigitType", MD.LED.LEDTypeEnum.Segments)

        SBOptions.LoadFromRegistry("Foosball Table Scoreboard")

        ' Any designer image is cleared, and ApplyOptions then sets ImageLocation from the saved
        ' logo paths.
        picTeamLogoH.Image = Nothing
        picTeamLogoV.Image = Nothing

        ' The shapes must be added in light order, because UpdateWinnerLights fetches them by
        ' position. The second argument becomes a string key, so adding the same key twice would
        ' throw.
        cWinnerLightsHome.Add(shpGamesWonH1, 1)
        cWinnerLightsHome.Add(shpGamesWonH2, 2)
        cWinnerLightsHome.Add(shpGamesWonH3, 3)
        cWinnerLightsHome.Add(shpGamesWonH4, 4)
        cWinnerLightsHome.Add(shpGamesWonH5, 5)
        cWinnerLightsVisitor.Add(shpGamesWonV1, 1)
        cWinnerLightsVisitor.Add(shpGamesWonV2, 2)
        cWinnerLightsVisitor.Add(shpGamesWonV3, 3)
        cWinnerLightsVisitor.Add(shpGamesWonV4, 4)
        cWinnerLightsVisitor.Add(shpGamesWonV5, 5)
        ' This first call needs both the light collections and the option defaults, so it must
        ' stay after the code that fills them.
        ApplyOptions()

        hMatchCur.AddLEDNumber(lednMatchCur)

        hMatchTotal.AddLEDNumber(lednMatchTotal)
        hGame.AddLEDNumber(lednGame)
        hScoreH.AddLEDNumber(lednScoreH)
        hScoreV.AddLEDNumber(lednScoreV)
        hPlace.AddLEDNumber(lednPlace)
        hTable.AddLEDNumber(lednTable)

        hShotClock.AddLEDNumber(lednShotClock)
        ' The clock starts at zero and counts up from its first start.
        hShotClock.Time = New TimeSpan(0, 0, 0)

        hShotClock.CountDirection = MD.Timing.TimeKeeper.CountDirectionEnum.Up

    End Sub

    ''' <summary>
    ''' These keys are excluded from the keys that can be assigned to shot clock actions. F1, F2 and
    ''' F11, for example, are already handled in KeyDown, so an assigned action cannot clash with
    ''' them.
    ''' </summary>
    Private Sub DisallowedKeys(ByVal SBOptionStore As OptionStore)

        SBOptionStore.KeyDisallow(Keys.Escape)
        SBOptionStore.KeyDisallow(Keys.F1)
        SBOptionStore.KeyDisallow(Keys.F2)
        SBOptionStore.KeyDisallow(Keys.F10)
        SBOptionStore.KeyDisallow(Keys.F11)
        SBOptionStore.KeyDisallow(Keys.CapsLock)
        SBOptionStore.KeyDisallow(Keys.Tab)
        SBOptionStore.KeyDisallow(Keys.Alt)
        SBOptionStore.KeyDisallow(Keys.Oemplus)
        SBOptionStore.KeyDisallow(Keys.OemMinus)
        SBOptionStore.KeyDisallow(Keys.Enter)
        SBOptionStore.KeyDisallow(Keys.Subtract)
        SBOptionStore.KeyDisallow(Keys.Add)
        SBOptionStore.KeyDisallow(Keys.OemPeriod)
        SBOptionStore.KeyDisallow(Keys.Decimal)
        SBOptionStore.KeyDisallow(Keys.NumLock)
        SBOptionStore.KeyDisallow(Keys.Scroll)
        SBOptionStore.KeyDisallow(Keys.LWin)
        SBOptionStore.KeyDisallow(Keys.RWin)
        SBOptionStore.KeyDisallow(Keys.Apps)
        SBOptionStore.KeyDisallow(Keys.D0)
        SBOptionStore.KeyDisallow(Keys.D1)
        SBOptionStore.KeyDisallow(Keys.D2)
        SBOptionStore.KeyDisallow(Keys.D3)
        SBOptionStore.KeyDisallow(Keys.D4)
        SBOptionStore.KeyDisallow(Keys.D5)
        SBOptionStore.KeyDisallow(Keys.D6)
        SBOptionStore.KeyDisallow(Keys.D7)
        SBOptionStore.KeyDisallow(Keys.D8)
        SBOptionStore.KeyDisallow(Keys.D9)
        SBOptionStore.KeyDisallow(Keys.NumPad0)
        SBOptionStore.KeyDisallow(Keys.NumPad1)
        SBOptionStore.KeyDisallow(Keys.NumPad2)
        SBOptionStore.KeyDisallow(Keys.NumPad3)
        SBOptionStore.KeyDisallow(Keys.NumPad4)
        SBOptionStore.KeyDisallow(Keys.NumPad5)
        SBOptionStore.KeyDisallow(Keys.NumPad6)
        SBOptionStore.KeyDisallow(Keys.NumPad7)
        SBOptionStore.KeyDisallow(Keys.NumPad8)
        SBOptionStore.KeyDisallow(Keys.NumPad9)
        SBOptionStore.KeyDisallow(Keys.Up)
        SBOptionStore.KeyDisallow(Keys.Down)
        SBOptionStore.KeyDisallow(Keys.Left)
        SBOptionStore.KeyDisallow(Keys.Right)
    End Sub

    ''' <summary>
    ''' The form is maximised, the splash is shown modally with this form as owner, and options are
    ''' applied again once it closes.
    ''' </summary>
    Private Sub frmScoreboard_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        WindowState = FormWindowState.Maximized
        frmSplash.ShowDialog(Me)

        ApplyOptions()
        ' Focusing the game display raises its Enter event, which frames it with MyHighlight.
        lednGame.Focus()
    End Sub

    Private Sub frmScoreboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' if m_oStretch hasn't been intialized yet method won't crash
        If IsNothing(m_oStretch) = False Then
            m_oStretch.StretchProps()
            ' Colours, digit type and the highlight are reapplied after every stretch. Focus does
            ' not re-enter the focused element, so it is framed again here.
            ApplyOptions()
            MyHighlight.SelectedElement(ActiveControl, False)
        End If

    End Sub

    ''' <summary>
    ''' The timer is stopped during the check so the next tick cannot start a second check while the
    ''' first is still running. It is restarted afterwards.
    ''' </summary>
    Private Sub tmrReg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReg.Tick

        tmrReg.Enabled = False

        MyReg.VerifyRegDuringRun()

        tmrReg.Enabled = True

    End Sub

#End Region

#Region "shape clicks"
    ''' <summary>
    ''' Each Home and Visitor shape with the same number shares one WinnerLight slot. Clicking the
    ''' other side moves the light across, and clicking the lit side turns it off.
    ''' </summary>
    Private Sub shpGamesWonH1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonH1.Click
        SetWinnerLight(1, WinnerLightEnum.Home)
    End Sub

    Private Sub shpGamesWonH2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonH2.Click
        SetWinnerLight(2, WinnerLightEnum.Home)
    End Sub

    Private Sub shpGamesWonH3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonH3.Click
        SetWinnerLight(3, WinnerLightEnum.Home)
    End Sub

    Private Sub shpGamesWonH4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonH4.Click
        SetWinnerLight(4, WinnerLightEnum.Home)
    End Sub

    Private Sub shpGamesWonH5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonH5.Click
        SetWinnerLight(5, WinnerLightEnum.Home)
    End Sub
    Private Sub shpGamesWonV1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonV1.Click
        SetWinnerLight(1, WinnerLightEnum.Visitor)
    End Sub

    Private Sub shpGamesWonV2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonV2.Click
        SetWinnerLight(2, WinnerLightEnum.Visitor)
    End Sub

    Private Sub shpGamesWonV3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonV3.Click
        SetWinnerLight(3, WinnerLightEnum.Visitor)
    End Sub

    Private Sub shpGamesWonV4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonV4.Click
        SetWinnerLight(4, WinnerLightEnum.Visitor)
    End Sub

    Private Sub shpGamesWonV5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpGamesWonV5.Click
        SetWinnerLight(5, WinnerLightEnum.Visitor)
    End Sub
#End Region

    ''' <summary>
    ''' The shot clock display changes only on this tick, so the timer's interval sets how often its
    ''' digits are refreshed.
    ''' </summary>
    Private Sub tmrClocks_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClocks.Tick
        hShotClock.UpdateDisplay()
    End Sub

#Region "Selecting Box...                                                "
    ''' <summary>
    ''' Each Enter handler below passes the focused control to MyHighlight. Passing False matches
    ''' the other calls in the form.
    ''' </summary>
    Private Sub txtTournament_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTournament.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednMatchCur_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednMatchCur.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednMatchTotal_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednMatchTotal.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtEvent_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEvent.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtPlace_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtTeamHome1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeamHome1.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtTeamHome2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeamHome2.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtTeamVisitor1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeamVisitor1.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtTeamVisitor2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeamVisitor2.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednGame_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednGame.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednScoreH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednScoreH.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub txtMessage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednScoreV_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednScoreV.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednShotClock_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednShotClock.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednPlace_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednPlace.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub

    Private Sub lednTable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lednTable.Enter
        MyHighlight.SelectedElement(CType(sender, System.Windows.Forms.Control), False)
    End Sub
#End Region
End Class
