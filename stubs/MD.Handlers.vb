' Part of the stand-in for the MD library, which can't be had here: handlers that let LED numbers
' be changed from the keyboard.
Namespace MD.Handlers

    ''' <summary>
    ''' Holds a whole number within Min to Max and shows it on its LED numbers. While one of them has
    ''' the focus, digit keys type a value, Up, Add and Oemplus raise it by one and Down, Subtract
    ''' and OemMinus lower it by one.
    ''' </summary>
    Public Class NumberHandler

        Private ReadOnly m_Min As Long
        Private ReadOnly m_Max As Long
        Private ReadOnly m_WrapAround As Boolean
        Private ReadOnly m_TypedInput As Boolean
        Private ReadOnly m_LeadingZeros As Boolean
        Private ReadOnly m_LEDs As New List(Of LED.LEDNumber)
        Private m_Value As Long

        ''' <summary>
        ''' Raised when a key changes the value.
        ''' </summary>
        Friend Event ValueChanged(ByVal sender As NumberHandler)

        ''' <param name="WrapAround">Past Max the value goes on from Min, below Min from Max;
        ''' otherwise it stays at the end.</param>
        ''' <param name="TypedInput">Digit keys type a value.</param>
        ''' <param name="LeadingZeros">Every digit place of the LED shows a digit.</param>
        Public Sub New(ByVal Min As Long, ByVal Max As Long, ByVal WrapAround As Boolean, ByVal TypedInput As Boolean, ByVal LeadingZeros As Boolean)
            m_Min = Min
            m_Max = Max
            m_WrapAround = WrapAround
            m_TypedInput = TypedInput
            m_LeadingZeros = LeadingZeros
            m_Value = Min
        End Sub

        Friend Property Value As Long
            Get
                Return m_Value
            End Get
            Set(ByVal value As Long)
                m_Value = Math.Max(m_Min, Math.Min(m_Max, value))
                For Each ledn In m_LEDs
                    ShowOn(ledn)
                Next
            End Set
        End Property

        Public Sub AddLEDNumber(ByVal ledn As LED.LEDNumber)
            m_LEDs.Add(ledn)
            ShowOn(ledn)
            AddHandler ledn.KeyDown, AddressOf LED_KeyDown
        End Sub

        Private Sub ShowOn(ByVal ledn As LED.LEDNumber)
            ledn.Text = If(m_LeadingZeros, CStr(m_Value).PadLeft(ledn.DigitPlaces, "0"c), CStr(m_Value))
        End Sub

        Private Sub LED_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Dim v As Long
            Select Case e.KeyCode
                Case Keys.D0 To Keys.D9, Keys.NumPad0 To Keys.NumPad9
                    If Not m_TypedInput Then Return
                    Dim digit = If(e.KeyCode >= Keys.NumPad0, e.KeyCode - Keys.NumPad0, e.KeyCode - Keys.D0)
                    ' The digit is added at the right; a value past Max starts again from it.
                    v = m_Value * 10 + digit
                    If v > m_Max Then v = digit
                Case Keys.Up, Keys.Add, Keys.Oemplus
                    v = m_Value + 1
                    If v > m_Max Then v = If(m_WrapAround, m_Min, m_Max)
                Case Keys.Down, Keys.Subtract, Keys.OemMinus
                    v = m_Value - 1
                    If v < m_Min Then v = If(m_WrapAround, m_Max, m_Min)
                Case Else
                    Return
            End Select
            e.Handled = True
            e.SuppressKeyPress = True
            Value = v
            RaiseEvent ValueChanged(Me)
        End Sub

    End Class

    ''' <summary>
    ''' The clock's handler: a TimeKeeper whose LED numbers show its time in whole seconds, and
    ''' whose keys set the time, as a NumberHandler's set its value.
    ''' </summary>
    Public Class SecondsHandler
        Inherits Timing.TimeKeeper

        Private WithEvents m_Seconds As NumberHandler

        Public Sub New(ByVal MaxTime As TimeSpan, ByVal WrapAround As Boolean, ByVal TypedInput As Boolean, ByVal LeadingZeros As Boolean)
            MyBase.New(MaxTime)
            m_Seconds = New NumberHandler(0, CLng(MaxTime.TotalSeconds), WrapAround, TypedInput, LeadingZeros)
        End Sub

        Public Sub AddLEDNumber(ByVal ledn As LED.LEDNumber)
            m_Seconds.AddLEDNumber(ledn)
        End Sub

        Public Sub UpdateDisplay()
            m_Seconds.Value = CLng(Math.Floor(Time.TotalSeconds))
        End Sub

        Private Sub m_Seconds_ValueChanged(ByVal sender As NumberHandler) Handles m_Seconds.ValueChanged
            Time = TimeSpan.FromSeconds(m_Seconds.Value)
        End Sub

    End Class

End Namespace
