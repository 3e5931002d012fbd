' Lets the user edit scoreboard settings on a private copy of the options and applies them only
' when the dialog is accepted. Loading copies SBOptions into the page store, binds the key and
' color selectors to it and fills the other controls from it. Each control's change handler then
' writes its new value back into that same store. On close with OK, the store is copied back into
' SBOptions and saved to the registry; any other result drops the edits.
Imports MD.Options

Public Class frmOptions

    ''' <summary>
    ''' Declared before KeyT and ColorT because field initializers run in order, so both transfers
    ''' receive this already-created store.
    ''' </summary>
    Private PageOptionStore As New OptionStore
    Private KeyT As New KeyTransfer(PageOptionStore)
    Private ColorT As New ColorTransfer(PageOptionStore)

    ''' <summary>
    ''' Runs for every way of closing, including the window's close box, which never yields OK, so
    ''' only btnOk commits changes. Dispose is called whether or not the edits were kept.
    ''' </summary>
    Private Sub frmOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            SBOptions.Copy(PageOptionStore)
            SBOptions.SaveToRegistry("Foosball Table Scoreboard")
        End If
        Dispose()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must come first, because every value loaded below is read from this copy rather than
        ' from SBOptions.
        PageOptionStore.Copy(SBOptions)
        ' The selectors are registered before LoadFromStore so that loading has controls to fill.
        KeyT.AddKeySelect(ksStartStopShotClock, "StartStopShotClock")
        KeyT.AddKeySelect(ksResetShotClock, "ResetShotClock")
        KeyT.LoadFromStore("")
        ColorT.AddColorSelect(csFormBackground, "FormBackground")
        ColorT.AddColorSelect(csNumberBackground, "NumberBackground")
        ColorT.AddColorSelect(csHeaders, "Headers")
        ColorT.AddColorSelect(csNumbers, "Numbers")
        ColorT.AddColorSelect(csGamesWonLight, "GamesWonLight")
        ColorT.AddColorSelect(csTextForeColor, "TextForeColor")
        ColorT.AddColorSelect(csTextBackColor, "TextBackColor")
        ColorT.AddColorSelect(csSelectedElement, "SelectedElement")
        ColorT.LoadFromStore("")
        ' The thickness is kept as text: a stored "3" becomes 3D here, and the ValueChanged
        ' handler writes "3" back. A stored value outside the up-down's range makes this
        ' assignment throw.
        udSelectedThickness.Value = CDec(PageOptionStore.Text("SelectedThickness"))
        tsTeamNameHome.Text = PageOptionStore.Text("TeamNameHome")
        tsTeamNameVisitor.Text = PageOptionStore.Text("TeamNameVisitor")
        psTeamLogoH.Picture = PageOptionStore.Picture("TeamLogoHome")
        psTeamLogoV.Picture = PageOptionStore.Picture("TeamLogoVisitor")
        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Choosing Cancel makes FormClosed skip the copy, so anything edited in PageOptionStore is
        ' discarded.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnResetKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetKeys.Click
        ' Defaults are restored only after a Yes answer; No leaves the key settings untouched.
        If MsgBox("Are you sure you want to reset all keys?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset All Keys?") = MsgBoxResult.Yes Then
            KeyT.LoadFromDefaults("")
        End If
    End Sub

    Private Sub btnResetColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetColors.Click
        If MsgBox("Are you sure you want to reset all colors?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset All Colors?") = MsgBoxResult.Yes Then
            ColorT.LoadFromDefaults("")
        End If
    End Sub

    Private Sub udSelectedThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSelectedThickness.ValueChanged
        ' Like the handlers below, this changes only the page store; SBOptions sees it only after
        ' OK.
        PageOptionStore.Text("SelectedThickness") = CStr(udSelectedThickness.Value)
    End Sub

    Private Sub tsTeamNameHome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTeamNameHome.TextChanged
        PageOptionStore.Text("TeamNameHome") = tsTeamNameHome.Text
    End Sub

    Private Sub tsTeamNameVisitor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTeamNameVisitor.TextChanged
        PageOptionStore.Text("TeamNameVisitor") = tsTeamNameVisitor.Text
    End Sub

    Private Sub psTeamLogoH_PictureChanged(ByRef sender As MD.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoH.PictureChanged
        PageOptionStore.Picture("TeamLogoHome") = NewPicture
    End Sub

    Private Sub psTeamLogoV_PictureChanged(ByRef sender As MD.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoV.PictureChanged
        PageOptionStore.Picture("TeamLogoVisitor") = NewPicture
    End Sub

    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As MD.Options.DigitTypeSelect, ByVal NewSetting As MD.LED.LEDTypeEnum) Handles dsDigitType.DigitTypeChanged
        PageOptionStore.DigitType("DigitType") = NewSetting
    End Sub

    Private Sub tsTeamNameHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTeamNameHome.Load

    End Sub
End Class
