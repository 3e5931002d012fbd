' Part of the stand-in for the MD library, which can't be had here: LED numbers.
Namespace MD.LED

    Public Enum LEDTypeEnum
        Segments
        Font
    End Enum

    ''' <summary>
    ''' Shows its Text as LED digits in its ForeColor on its BackColor, in as many digit places as
    ''' MaxValue has. It takes the focus by Tab and by a click.
    ''' </summary>
    Public Class LEDNumber
        Inherits Control

        ' The lit segments of 0 to 9: a is the top, b to f go round clockwise, g is the middle.
        Private Shared ReadOnly DigitSegments As String() = {"abcdef", "bc", "abdeg", "abcdg", "bcfg", "acdfg", "acdefg", "abc", "abcdefg", "abcdfg"}

        Private m_DigitType As LEDTypeEnum
        Private m_FontSize As Single = 20
        Private m_MaxValue As Long = 9
        Private m_PaddingHoriz As Integer
        Private m_PaddingVertical As Integer
        Private m_Spacing As Integer

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            TabStop = True
        End Sub

        Public Property DigitType As LEDTypeEnum
            Get
                Return m_DigitType
            End Get
            Set(ByVal value As LEDTypeEnum)
                m_DigitType = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The size in pixels of the Font look's digits. It grows and shrinks with the control's
        ''' Font, which Stretch scales with the board.
        ''' </summary>
        Public Property FontSize As Single
            Get
                Return m_FontSize
            End Get
            Set(ByVal value As Single)
                m_FontSize = value
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Long
            Get
                Return m_MaxValue
            End Get
            Set(ByVal value As Long)
                m_MaxValue = value
                Invalidate()
            End Set
        End Property

        Public Property PaddingHoriz As Integer
            Get
                Return m_PaddingHoriz
            End Get
            Set(ByVal value As Integer)
                m_PaddingHoriz = value
                Invalidate()
            End Set
        End Property

        Public Property PaddingVertical As Integer
            Get
                Return m_PaddingVertical
            End Get
            Set(ByVal value As Integer)
                m_PaddingVertical = value
                Invalidate()
            End Set
        End Property

        Public Property Spacing As Integer
            Get
                Return m_Spacing
            End Get
            Set(ByVal value As Integer)
                m_Spacing = value
                Invalidate()
            End Set
        End Property

        Friend ReadOnly Property DigitPlaces As Integer
            Get
                Return CStr(m_MaxValue).Length
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
        End Sub

        ''' <summary>
        ''' Up and Down change the number, so they reach KeyDown instead of moving the focus.
        ''' </summary>
        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return keyData = Keys.Up OrElse keyData = Keys.Down OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim places = DigitPlaces
            Dim shown = Text.PadLeft(places)
            shown = shown.Substring(shown.Length - places)
            Dim w = CSng(ClientSize.Width - 2 * m_PaddingHoriz - (places - 1) * m_Spacing) / places
            Dim h = CSng(ClientSize.Height - 2 * m_PaddingVertical)
            If w <= 0 OrElse h <= 0 Then Return
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using b As New SolidBrush(ForeColor)
                For i = 0 To places - 1
                    If Char.IsDigit(shown(i)) Then
                        Dim cell As New RectangleF(m_PaddingHoriz + i * (w + m_Spacing), m_PaddingVertical, w, h)
                        If m_DigitType = LEDTypeEnum.Segments Then
                            DrawSegments(e.Graphics, b, cell, DigitSegments(AscW(shown(i)) - AscW("0"c)))
                        Else
                            DrawFontDigit(e.Graphics, b, cell, shown(i))
                        End If
                    End If
                Next
            End Using
        End Sub

        Private Sub DrawSegments(ByVal g As Graphics, ByVal b As Brush, ByVal c As RectangleF, ByVal lit As String)
            Dim t = Math.Min(c.Width, c.Height) / 6
            Dim half = c.Height / 2
            Dim upright = half - 1.5F * t
            For Each s In lit
                Select Case s
                    Case "a"c : g.FillRectangle(b, c.X + t, c.Y, c.Width - 2 * t, t)
                    Case "b"c : g.FillRectangle(b, c.Right - t, c.Y + t, t, upright)
                    Case "c"c : g.FillRectangle(b, c.Right - t, c.Y + half + t / 2, t, upright)
                    Case "d"c : g.FillRectangle(b, c.X + t, c.Bottom - t, c.Width - 2 * t, t)
                    Case "e"c : g.FillRectangle(b, c.X, c.Y + half + t / 2, t, upright)
                    Case "f"c : g.FillRectangle(b, c.X, c.Y + t, t, upright)
                    Case "g"c : g.FillRectangle(b, c.X + t, c.Y + half - t / 2, c.Width - 2 * t, t)
                End Select
            Next
        End Sub

        Private Sub DrawFontDigit(ByVal g As Graphics, ByVal b As Brush, ByVal c As RectangleF, ByVal digit As Char)
            Using f As New Font(Font.FontFamily, m_FontSize * Font.Size / DefaultFont.Size, FontStyle.Bold, GraphicsUnit.Pixel),
                  sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoClip}
                g.DrawString(digit, f, b, c, sf)
            End Using
        End Sub

    End Class

End Namespace
