''' <summary>
''' The options dialog, and the options that it saves.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Opens frmOptions with F2 on a fresh board and checks what reaches the board and the
    ''' registry: the values shown, key bindings and refused keys, the reset buttons, colours,
    ''' thickness, names, logos and digit type, Cancel and close, and the reload at the next start.
    ''' Every change runs inside an action that a timer starts once the modal dialog shows, so any
    ''' message the change raises must be answered through Answer, queued before the step that
    ''' raises it. KeyBox finds the single TextBox inside a KeySelect, where the key presses are
    ''' sent.
    ''' </summary>
    Private Function KeyBox(ByVal ks As MD.Options.KeySelect) As TextBox
        Return ks.Controls.OfType(Of TextBox).Single()
    End Function

    <Fact>
    Sub F2ShowsTheValuesInForce()
        Using f = StartBoard()
            ChangeOptions(f, Sub(d) d.tsTeamNameHome.Text = "Reds")
            Dim shown As New List(Of Object)
            ' The second opening only reads and then cancels, so the list holds what the dialog
            ' shows after the first OK: the renamed home team beside every default.
            ChangeOptions(f, Sub(d) shown.AddRange({d.ksStartStopShotClock.KeyCode, KeyBox(d.ksResetShotClock).Text,
                                                    d.csFormBackground.SelectedColor.ToArgb, d.csGamesWonLight.SelectedColor.ToArgb,
                                                    d.udSelectedThickness.Value, d.tsTeamNameHome.Text, d.psTeamLogoV.Picture,
                                                    d.dsDigitType.DigitTypeSetting}), "Cancel")
            ' The up-down's Value is a Decimal, hence 0D; an Integer 0 would not equal it when
            ' both are compared as Object.
            Assert.Equal(New Object() {Keys.S, "R", Color.FromArgb(0, 112, 192).ToArgb, Color.Red.ToArgb, 0D, "Reds", "", MD.LED.LEDTypeEnum.Segments}, shown.ToArray)
        End Using
    End Sub

    <Fact>
    Sub BoundKeyDrivesTheShotClock()
        Using f = StartBoard()
            ChangeOptions(f, Sub(d)
                                 ClickAt(KeyBox(d.ksStartStopShotClock), Point.Empty)
                                 KeyDown(KeyBox(d.ksStartStopShotClock), Keys.G)
                             End Sub)
            ' Binding G replaces S for start and stop, so S must no longer start the clock.
            Press(f, Keys.S)
            Assert.False(f.hShotClock.Running)
            ' G toggles the clock: the first press starts it and the second stops it.
            Press(f, Keys.G)
            Assert.True(f.hShotClock.Running)
            Press(f, Keys.G)
            Assert.False(f.hShotClock.Running)
        End Using
    End Sub

    <Fact>
    Sub DisallowedKeysAreRefusedAndResetBringsDefaults()
        Using f = StartBoard()
            Dim refused As New List(Of Keys)
            ChangeOptions(f, Sub(d)
                                 Dim box = KeyBox(d.ksResetShotClock)
                                 ' Each of these keys should be refused, which leaves the binding
                                 ' at R, and the message that a refusal brings up is answered OK
                                 ' by the timer queued just before the key is sent.
                                 For Each k In {Keys.F1, Keys.D4, Keys.Left, Keys.Alt Or Keys.Menu}
                                     ClickAt(box, Point.Empty)
                                     Answer("OK")
                                     KeyDown(box, k)
                                     If d.ksResetShotClock.KeyCode = Keys.R Then refused.Add(k)
                                 Next
                                 ClickAt(box, Point.Empty)
                                 ' T is allowed, so the binding becomes T and the list records it.
                                 KeyDown(box, Keys.T)
                                 refused.Add(d.ksResetShotClock.KeyCode)
                                 ' The reset asks a Yes/No question that blocks until answered, so
                                 ' the answer is queued before the click.
                                 Answer("Yes")
                                 d.btnResetKeys.PerformClick()
                                 refused.Add(d.ksResetShotClock.KeyCode)
                             End Sub)
            ' The expected list is the four refused keys, then T once bound, then R after the
            ' reset.
            Assert.Equal(New Keys() {Keys.F1, Keys.D4, Keys.Left, Keys.Alt Or Keys.Menu, Keys.T, Keys.R}, refused.ToArray)
            ' R in the options in force after OK shows that the reset reached the store and not
            ' just the dialog.
            Assert.Equal(Keys.R, SBOptions("ResetShotClock"))
        End Using
    End Sub

    <Fact>
    Sub OkAppliesThicknessNamesLogosAndDigitType()
        ' An 8×8 PNG in the temp folder gives both logo pickers a real image file to load.
        Dim logo = IO.Path.Combine(IO.Path.GetTempPath(), "logo-test.png")
        Using b As New Bitmap(8, 8)
            b.Save(logo, Imaging.ImageFormat.Png)
        End Using
        Using f = StartBoard()
            ChangeOptions(f, Sub(d)
                                 d.csFormBackground.SelectedColor = Color.Green
                                 d.udSelectedThickness.Value = 2
                                 d.tsTeamNameVisitor.Text = "Blues"
                                 d.psTeamLogoH.Picture = logo
                                 d.psTeamLogoV.Picture = logo
                                 d.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Font
                             End Sub)
            Assert.Equal(Color.Green.ToArgb, f.BackColor.ToArgb)
            Assert.Equal(2, f.MyHighlight.Thickness)
            Assert.Equal("Blues", f.lblTeamNameV.Text)
            Assert.NotNull(f.picTeamLogoH.Image)
            Assert.Equal(MD.LED.LEDTypeEnum.Font, f.lednTable.DigitType)
            Dim reset As Color
            ' The second opening clears only the visitor logo and resets the colours, so the home
            ' logo must survive.
            ChangeOptions(f, Sub(d)
                                 d.TabControl1.SelectedTab = d.TabPage3
                                 d.psTeamLogoV.Controls.OfType(Of Button).Single(Function(c) c.Text = "Clear").PerformClick()
                                 d.TabControl1.SelectedTab = d.TabPage2
                                 Answer("Yes")
                                 d.btnResetColors.PerformClick()
                                 reset = d.csFormBackground.SelectedColor
                             End Sub)
            ' The reset restores the default form background, the same value that
            ' F2ShowsTheValuesInForce reads.
            Assert.Equal(Color.FromArgb(0, 112, 192).ToArgb, reset.ToArgb)
            ' A cleared logo leaves ImageLocation empty, matching the "" that a Picture option
            ' holds for none.
            Assert.Equal("", f.picTeamLogoV.ImageLocation)
            Assert.Equal(logo, f.picTeamLogoH.ImageLocation)
            Assert.Equal(Color.FromArgb(0, 112, 192).ToArgb, f.BackColor.ToArgb)
        End Using
    End Sub

    <Fact>
    Sub CancelOrCloseChangesNothing()
        Using f = StartBoard()
            ' A name is tried with Cancel and a colour with closing the window; neither reaches
            ' the board.
            ChangeOptions(f, Sub(d) d.tsTeamNameHome.Text = "Reds", "Cancel")
            ' The action is queued before F2 because the dialog is modal and F2 returns only once
            ' it closes.
            OnNextDialog(Sub(d)
                             CType(d, frmOptions).csFormBackground.SelectedColor = Color.Green
                             d.Close()
                         End Sub)
            Press(f, Keys.F2)
            Assert.Equal("Home Team", f.lblTeamNameH.Text)
            Assert.Equal(Color.FromArgb(0, 112, 192).ToArgb, f.BackColor.ToArgb)
            ' With no OK, nothing was written, so the Options section does not exist at all.
            Assert.Null(GetAllSettings(AppName, "Options"))
        End Using
    End Sub

    <Fact>
    Sub SavedOptionsComeBackAtTheNextStart()
        ' The first board saves on OK, and leaving the Using ends it before the second start reads
        ' the registry.
        Using f = StartBoard()
            ChangeOptions(f, Sub(d)
                                 d.tsTeamNameHome.Text = "Reds"
                                 ' An empty visitor name is saved too, and it comes back empty
                                 ' rather than as the default.
                                 d.tsTeamNameVisitor.Text = ""
                                 d.csNumbers.SelectedColor = Color.Lime
                                 d.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Font
                             End Sub)
        End Using
        ' An option never saved keeps its default.
        DeleteSetting(AppName, "Options", "TeamNameHome")
        ' KeepSettings leaves the registry alone, so this board loads what the first one saved.
        Using f = StartBoard(KeepSettings:=True)
            ' TeamNameHome was deleted, so its default comes back even though "Reds" was saved.
            Assert.Equal("Home Team", f.lblTeamNameH.Text)
            Assert.Equal("", f.lblTeamNameV.Text)
            Assert.Equal(Color.Lime.ToArgb, f.lednGame.ForeColor.ToArgb)
            Assert.Equal(MD.LED.LEDTypeEnum.Font, f.lednGame.DigitType)
            ' A key that was never changed still reads its default, S.
            Assert.Equal(Keys.S, SBOptions("StartStopShotClock"))
        End Using
    End Sub

End Class
