' Part of the stand-in for the MD library, which can't be had here: a clock.
Namespace MD.Timing

    ''' <summary>
    ''' A clock that runs on real time while Running, up or down from the Time last set. Counting up
    ''' it stops and holds at MaxTime, counting down at zero.
    ''' </summary>
    Public Class TimeKeeper

        Public Enum CountDirectionEnum
            Up
            Down
        End Enum

        Private ReadOnly m_Watch As New Diagnostics.Stopwatch
        Private m_StartTime As TimeSpan

        Private ReadOnly m_MaxTime As TimeSpan

        Public Property CountDirection As CountDirectionEnum

        Public Sub New(ByVal MaxTime As TimeSpan)
            m_MaxTime = MaxTime
        End Sub

        ''' <summary>
        ''' Setting the time starts the count afresh from it, running or not.
        ''' </summary>
        Public Property Time As TimeSpan
            Get
                Dim up = CountDirection = CountDirectionEnum.Up
                Dim t = If(up, m_StartTime + m_Watch.Elapsed, m_StartTime - m_Watch.Elapsed)
                If If(up, t >= Limit, t <= Limit) Then
                    m_StartTime = Limit
                    m_Watch.Reset()
                    Return Limit
                End If
                Return t
            End Get
            Set(ByVal value As TimeSpan)
                m_StartTime = value
                If m_Watch.IsRunning Then m_Watch.Restart() Else m_Watch.Reset()
            End Set
        End Property

        ''' <summary>
        ''' Reading Time first stops a clock that has reached its limit.
        ''' </summary>
        Public Property Running As Boolean
            Get
                Return Time <> Limit AndAlso m_Watch.IsRunning
            End Get
            Set(ByVal value As Boolean)
                m_StartTime = Time
                If value Then m_Watch.Restart() Else m_Watch.Reset()
            End Set
        End Property

        Private ReadOnly Property Limit As TimeSpan
            Get
                Return If(CountDirection = CountDirectionEnum.Up, m_MaxTime, TimeSpan.Zero)
            End Get
        End Property

    End Class

End Namespace
