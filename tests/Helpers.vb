<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a user would, on the test's own thread.
''' </summary>
Module Helpers

    Public Const AppName As String = "Foosball Table Scoreboard"

    ''' <summary>
    ''' Timers still waiting for a dialog; a new board ends them.
    ''' </summary>
    Private ReadOnly Waiting As New List(Of Timer)

    Sub Pump(ByVal Milliseconds As Integer)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While sw.ElapsedMilliseconds < Milliseconds
    End Sub

    ''' <summary>
    ''' Starts the board as the program does: Load, then Shown with the splash, which closes by
    ''' itself. The saved options are cleared first, unless KeepSettings.
    ''' </summary>
    Function StartBoard(Optional ByVal KeepSettings As Boolean = False) As frmScoreboard
        For Each t In Waiting
            t.Dispose()
        Next
        Waiting.Clear()
        If Not KeepSettings AndAlso GetAllSettings(AppName, "Options") IsNot Nothing Then DeleteSetting(AppName)
        Dim f As New frmScoreboard
        f.Show()
        Pump(100)
        Return f
    End Function

    Private Sub Invoke(ByVal c As Control, ByVal Method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' A key as the board takes it with KeyPreview: the form first, then the focused control.
    ''' </summary>
    Sub Press(ByVal f As Form, ByVal ParamArray Keys As Keys())
        For Each k In Keys
            Dim e As New KeyEventArgs(k)
            Invoke(f, "OnKeyDown", e)
            If Not e.Handled AndAlso f.ActiveControl IsNot Nothing Then Invoke(f.ActiveControl, "OnKeyDown", e)
        Next
    End Sub

    Sub KeyDown(ByVal c As Control, ByVal Key As Keys)
        Invoke(c, "OnKeyDown", New KeyEventArgs(Key))
    End Sub

    Sub ClickAt(ByVal c As Control, ByVal p As Point)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)
        Invoke(c, "OnMouseDown", e)
        Invoke(c, "OnMouseUp", e)
        Invoke(c, "OnMouseClick", e)
    End Sub

    ''' <summary>
    ''' Acts on the next modal window that Wanted takes, once it shows.
    ''' </summary>
    Sub OnNextDialog(ByVal Action As Action(Of Form), Optional ByVal Wanted As Func(Of Form, Boolean) = Nothing)
        Dim t As New Timer With {.Interval = 50}
        Waiting.Add(t)
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso (Wanted Is Nothing OrElse Wanted(f)))
                               If d Is Nothing Then Return
                               t.Dispose()
                               Action(d)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message that has a button of that text.
    ''' </summary>
    Sub Answer(ByVal ButtonText As String)
        OnNextDialog(Sub(d) AnswerButton(d, ButtonText).PerformClick(), Function(d) AnswerButton(d, ButtonText) IsNot Nothing)
    End Sub

    Private Function AnswerButton(ByVal d As Form, ByVal ButtonText As String) As Button
        Return d.Controls.OfType(Of Button).SingleOrDefault(Function(b) b.Text.Replace("&", "") = ButtonText)
    End Function

    ''' <summary>
    ''' F2, a change in the options dialog, then its OK or Cancel button.
    ''' </summary>
    Sub ChangeOptions(ByVal f As frmScoreboard, ByVal Change As Action(Of frmOptions), Optional ByVal ButtonText As String = "OK")
        OnNextDialog(Sub(d)
                         Change(CType(d, frmOptions))
                         AnswerButton(d, ButtonText).PerformClick()
                     End Sub, Function(d) TypeOf d Is frmOptions)
        Press(f, Keys.F2)
    End Sub

End Module
