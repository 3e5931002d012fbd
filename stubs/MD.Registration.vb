' Stand-in for the maker's licence service, which can't be had here. It finds no registration,
' ever, and makes or takes no key: only the trial that the program sets decides the answer.
Namespace MD.Registration

    Public Class RegMain

        Public Enum VerifyRegReturn
            RunTrial
            Quit
        End Enum

        Private m_TrialUnlimited As Boolean

        Public Sub New(ByVal ProductName As String, ByVal ProductId As Integer, ByVal Version As String, ByVal Url As String)
        End Sub

        Public Sub TrialUnlimited()
            m_TrialUnlimited = True
        End Sub

        Public Function VerifyRegStartUp() As VerifyRegReturn
            Return If(m_TrialUnlimited, VerifyRegReturn.RunTrial, VerifyRegReturn.Quit)
        End Function

        Public Function VerifyRegDuringRun() As VerifyRegReturn
            Return VerifyRegStartUp()
        End Function

    End Class

End Namespace
