Module modScoreboard

    ''' <summary>
    ''' The options in force, which frmScoreboard adds and applies and frmOptions edits.
    ''' </summary>
    Public SBOptions As New MD.Options.OptionStore

End Module
