' Part of the stand-in for the MD library, which can't be had here: stretching a form, full
' screen, setting a property across a form, and a highlight frame.
Namespace MD.Common

    ''' <summary>
    ''' Records a form's layout at one size and scales it to the form's client size later.
    ''' </summary>
    Public Class Stretch

        Private ReadOnly m_Form As Form
        Private m_ClientSize As Size
        Private ReadOnly m_Bounds As New Dictionary(Of Object, Rectangle)
        Private ReadOnly m_FontSizes As New Dictionary(Of Control, Single)

        Public Sub New(ByVal Form As Form)
            m_Form = Form
        End Sub

        ''' <summary>
        ''' Records the bounds and font size of every control at every level, and the bounds of
        ''' every shape.
        ''' </summary>
        Public Sub RecordProps()
            m_ClientSize = m_Form.ClientSize
            m_Bounds.Clear()
            m_FontSizes.Clear()
            Record(m_Form)
        End Sub

        Private Sub Record(ByVal Parent As Control)
            For Each c As Control In Parent.Controls
                m_Bounds(c) = c.Bounds
                m_FontSizes(c) = c.Font.Size
                If TypeOf c Is PowerPacks.ShapeContainer Then
                    For Each s In CType(c, PowerPacks.ShapeContainer).Shapes
                        m_Bounds(s) = New Rectangle(s.Location, s.Size)
                    Next
                End If
                Record(c)
            Next
        End Sub

        ''' <summary>
        ''' Widths scale by the width ratio, heights by the height ratio and fonts by the smaller of
        ''' the two. A minimised form, with no client area, keeps its layout.
        ''' </summary>
        Public Sub StretchProps()
            Dim now = m_Form.ClientSize
            If now.Width = 0 OrElse now.Height = 0 OrElse m_ClientSize.Width = 0 OrElse m_ClientSize.Height = 0 Then Return
            Dim rx = now.Width / m_ClientSize.Width
            Dim ry = now.Height / m_ClientSize.Height
            m_Form.SuspendLayout()
            For Each item In m_FontSizes
                Dim f = item.Key.Font
                item.Key.Font = New Font(f.FontFamily, CSng(item.Value * Math.Min(rx, ry)), f.Style, f.Unit)
            Next
            For Each item In m_Bounds
                Dim r = item.Value
                Dim scaled As New Rectangle(CInt(r.X * rx), CInt(r.Y * ry), CInt(r.Width * rx), CInt(r.Height * ry))
                If TypeOf item.Key Is Control Then
                    CType(item.Key, Control).Bounds = scaled
                Else
                    CType(item.Key, PowerPacks.Shape).Location = scaled.Location
                    CType(item.Key, PowerPacks.Shape).Size = scaled.Size
                End If
            Next
            m_Form.ResumeLayout()
        End Sub

    End Class

    ''' <summary>
    ''' Switches a form between full screen, with no border and covering its screen, and the window
    ''' it was before.
    ''' </summary>
    Public Class FullScreen

        Private ReadOnly m_Form As Form
        Private m_IsFull As Boolean
        Private m_WindowState As FormWindowState
        Private m_BorderStyle As FormBorderStyle
        Private m_Bounds As Rectangle

        Public Sub New(ByVal Form As Form)
            m_Form = Form
        End Sub

        Public Sub FlipState()
            If m_IsFull Then
                m_Form.FormBorderStyle = m_BorderStyle
                m_Form.Bounds = m_Bounds
                m_Form.WindowState = m_WindowState
            Else
                m_WindowState = m_Form.WindowState
                m_BorderStyle = m_Form.FormBorderStyle
                m_Bounds = If(m_WindowState = FormWindowState.Normal, m_Form.Bounds, m_Form.RestoreBounds)
                m_Form.WindowState = FormWindowState.Normal
                m_Form.FormBorderStyle = FormBorderStyle.None
                m_Form.Bounds = Screen.FromControl(m_Form).Bounds
            End If
            m_IsFull = Not m_IsFull
        End Sub

    End Class

    Public Module CommonFunctions

        ''' <summary>
        ''' Sets the property on every control of the type under Parent, at every level, and on
        ''' every shape of the type.
        ''' </summary>
        Public Sub SetProperty(ByVal Parent As Control, ByVal Type As Type, ByVal PropertyName As String, ByVal Value As Object)
            For Each c As Control In Parent.Controls
                If Type.IsInstanceOfType(c) Then CallByName(c, PropertyName, CallType.Set, Value)
                If TypeOf c Is PowerPacks.ShapeContainer Then
                    For Each s In CType(c, PowerPacks.ShapeContainer).Shapes
                        If Type.IsInstanceOfType(s) Then CallByName(s, PropertyName, CallType.Set, Value)
                    Next
                End If
                SetProperty(c, Type, PropertyName, Value)
            Next
        End Sub

        Public Sub SetDigitType(ByVal Parent As Control, ByVal DigitType As LED.LEDTypeEnum)
            SetProperty(Parent, GetType(LED.LEDNumber), "DigitType", DigitType)
        End Sub

    End Module

    ''' <summary>
    ''' A frame round the selected element: it sits just behind the element, larger by Thickness on
    ''' each side, in its BackColor.
    ''' </summary>
    Public Class Highlight
        Inherits Control

        Private m_Element As Control
        Private m_Thickness As Long
        Private m_HideHighlight As Boolean

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public Property Thickness As Long
            Get
                Return m_Thickness
            End Get
            Set(ByVal value As Long)
                m_Thickness = value
                SelectedElement(m_Element, False)
            End Set
        End Property

        Public Property HideHighlight As Boolean
            Get
                Return m_HideHighlight
            End Get
            Set(ByVal value As Boolean)
                m_HideHighlight = value
                SelectedElement(m_Element, False)
            End Set
        End Property

        ''' <summary>
        ''' Frames Element; Nothing hides the frame, as do a Thickness of 0 and HideHighlight.
        ''' </summary>
        ''' <param name="GiveFocus">Element also takes the focus.</param>
        Public Sub SelectedElement(ByVal Element As Control, ByVal GiveFocus As Boolean)
            m_Element = Element
            If GiveFocus AndAlso Element IsNot Nothing Then Element.Focus()
            Dim shown = Element IsNot Nothing AndAlso m_Thickness > 0 AndAlso Not m_HideHighlight
            Visible = shown
            If Not shown Then Return
            Dim r = Element.Bounds
            r.Inflate(CInt(m_Thickness), CInt(m_Thickness))
            Bounds = r
            SendToBack()
            Parent.Controls.SetChildIndex(Me, Parent.Controls.GetChildIndex(Element) + 1)
        End Sub

    End Class

End Namespace
