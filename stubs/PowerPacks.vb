' Stand-in for the Visual Basic PowerPacks shapes, which can't be had here: only the members that
' the scoreboard uses. A ShapeContainer paints its shapes and raises a shape's Click when that
' shape is clicked.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Draws oval shapes on a container control, stretches their places and sizes when the form
    ''' scales, and passes a mouse click to the last-added shape under the pointer. A shape repaints
    ''' by invalidating its container, and it has one only after ShapeCollection.AddRange. This
    ''' FillStyle has only Transparent and Solid, where the PowerPacks enum also lists hatch
    ''' patterns, and shapes here raise only Click, where the PowerPacks shapes raise many more
    ''' events.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Shapes As New ShapeCollection(Me)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s In Shapes
                s.Paint(e.Graphics)
            Next
        End Sub

        ''' <summary>
        ''' The shapes scale with the container when the form scales itself to its font.
        ''' </summary>
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s In Shapes
                s.Location = New Point(CInt(s.Location.X * factor.Width), CInt(s.Location.Y * factor.Height))
                s.Size = New Size(CInt(s.Size.Width * factor.Width), CInt(s.Size.Height * factor.Height))
            Next
        End Sub

        ''' <summary>
        ''' The topmost shape under the pointer, the last one added, takes the click.
        ''' </summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For i = Shapes.Count - 1 To 0 Step -1
                If Shapes(i).HitTest(e.Location) Then
                    Shapes(i).RaiseClick()
                    Exit For
                End If
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)

        Private ReadOnly m_Container As ShapeContainer

        Friend Sub New(ByVal Container As ShapeContainer)
            m_Container = Container
        End Sub

        Public Overloads Sub AddRange(ByVal NewShapes As Shape())
            For Each s In NewShapes
                s.Parent = m_Container
                Add(s)
            Next
            m_Container.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Private m_BorderColor As Color = Color.Black
        Private m_BorderWidth As Integer = 1
        Private m_Location As Point
        Private m_Size As New Size(75, 23)

        Public Event Click As EventHandler

        Friend Property Parent As ShapeContainer
        Public Property Name As String
        Public Property SelectionColor As Color

        Public Property BorderColor As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal value As Color)
                m_BorderColor = value
                Refresh()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return m_BorderWidth
            End Get
            Set(ByVal value As Integer)
                m_BorderWidth = value
                Refresh()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return m_Location
            End Get
            Set(ByVal value As Point)
                m_Location = value
                Refresh()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_Size
            End Get
            Set(ByVal value As Size)
                m_Size = value
                Refresh()
            End Set
        End Property

        Protected ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(m_Location, m_Size)
            End Get
        End Property

        Protected Sub Refresh()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend MustOverride Sub Paint(ByVal g As Graphics)
        Friend MustOverride Function HitTest(ByVal p As Point) As Boolean
    End Class

    Public MustInherit Class SimpleShape
        Inherits Shape

        Private m_FillColor As Color = Color.Transparent
        Private m_FillStyle As FillStyle = FillStyle.Transparent

        Public Property FillColor As Color
            Get
                Return m_FillColor
            End Get
            Set(ByVal value As Color)
                m_FillColor = value
                Refresh()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return m_FillStyle
            End Get
            Set(ByVal value As FillStyle)
                m_FillStyle = value
                Refresh()
            End Set
        End Property
    End Class

    Public Class OvalShape
        Inherits SimpleShape

        ''' <summary>
        ''' The border is drawn inside the bounds, so a wide border does not grow the oval.
        ''' </summary>
        Friend Overrides Sub Paint(ByVal g As Graphics)
            Dim r = Bounds
            r.Inflate(-BorderWidth \ 2, -BorderWidth \ 2)
            If FillStyle = PowerPacks.FillStyle.Solid Then
                Using b As New SolidBrush(FillColor)
                    g.FillEllipse(b, r)
                End Using
            End If
            If BorderWidth > 0 Then
                Using p As New Pen(BorderColor, BorderWidth)
                    g.DrawEllipse(p, r)
                End Using
            End If
        End Sub

        Friend Overrides Function HitTest(ByVal p As Point) As Boolean
            Dim r = Bounds
            If r.Width <= 0 OrElse r.Height <= 0 Then Return False
            Dim dx = (p.X - r.X - r.Width / 2) / (r.Width / 2)
            Dim dy = (p.Y - r.Y - r.Height / 2) / (r.Height / 2)
            Return dx * dx + dy * dy <= 1
        End Function
    End Class

End Namespace
