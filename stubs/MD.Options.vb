' Part of the stand-in for the MD library, which can't be had here: options kept by name, saved
' in the registry, and tied to the controls that edit them.
Namespace MD.Options

    ''' <summary>
    ''' Named options of five kinds, each added with its default, which is also its first value, and
    ''' the keys that no action may be bound to.
    ''' </summary>
    Public Class OptionStore

        Private Class OptionItem
            Public DefaultValue As Object
            Public Value As Object
        End Class

        Private Const RegistrySection As String = "Options"

        Private ReadOnly m_Options As New Dictionary(Of String, OptionItem)
        Private ReadOnly m_Disallowed As New HashSet(Of Keys)

        Private Sub Add(ByVal Name As String, ByVal Value As Object)
            m_Options(Name) = New OptionItem With {.DefaultValue = Value, .Value = Value}
        End Sub

        Public Sub KeyAdd(ByVal Name As String, ByVal Key As Keys)
            Add(Name, Key)
        End Sub

        Public Sub ColorAdd(ByVal Name As String, ByVal Color As Color)
            Add(Name, Color)
        End Sub

        Public Sub TextAdd(ByVal Name As String, ByVal Text As String)
            Add(Name, Text)
        End Sub

        Public Sub PictureAdd(ByVal Name As String, ByVal Path As String)
            Add(Name, Path)
        End Sub

        Public Sub DigitTypeAdd(ByVal Name As String, ByVal DigitType As LED.LEDTypeEnum)
            Add(Name, DigitType)
        End Sub

        Friend Property Value(ByVal Name As String) As Object
            Get
                Return m_Options(Name).Value
            End Get
            Set(ByVal value As Object)
                m_Options(Name).Value = value
            End Set
        End Property

        Friend Sub ResetToDefault(ByVal Name As String)
            m_Options(Name).Value = m_Options(Name).DefaultValue
        End Sub

        ''' <summary>
        ''' The key bound to an action.
        ''' </summary>
        Default Public Property Key(ByVal Name As String) As Keys
            Get
                Return CType(Value(Name), Keys)
            End Get
            Set(ByVal value As Keys)
                Me.Value(Name) = value
            End Set
        End Property

        Public Property Color(ByVal Name As String) As Color
            Get
                Return CType(Value(Name), Color)
            End Get
            Set(ByVal value As Color)
                Me.Value(Name) = value
            End Set
        End Property

        Public Property Text(ByVal Name As String) As String
            Get
                Return CStr(Value(Name))
            End Get
            Set(ByVal value As String)
                Me.Value(Name) = value
            End Set
        End Property

        ''' <summary>
        ''' An image file's path, "" for none.
        ''' </summary>
        Public Property Picture(ByVal Name As String) As String
            Get
                Return CStr(Value(Name))
            End Get
            Set(ByVal value As String)
                Me.Value(Name) = value
            End Set
        End Property

        Public Property DigitType(ByVal Name As String) As LED.LEDTypeEnum
            Get
                Return CType(Value(Name), LED.LEDTypeEnum)
            End Get
            Set(ByVal value As LED.LEDTypeEnum)
                Me.Value(Name) = value
            End Set
        End Property

        Public Sub KeyDisallow(ByVal Key As Keys)
            m_Disallowed.Add(Key)
        End Sub

        Friend Function KeyAllowed(ByVal Key As Keys) As Boolean
            Return Not m_Disallowed.Contains(Key)
        End Function

        ''' <summary>
        ''' Takes every option of Other, with its default and its value, and its disallowed keys.
        ''' </summary>
        Public Sub Copy(ByVal Other As OptionStore)
            m_Options.Clear()
            For Each o In Other.m_Options
                m_Options(o.Key) = New OptionItem With {.DefaultValue = o.Value.DefaultValue, .Value = o.Value.Value}
            Next
            m_Disallowed.Clear()
            m_Disallowed.UnionWith(Other.m_Disallowed)
        End Sub

        ''' <summary>
        ''' Colours are saved as their ARGB number, keys and digit types as their number.
        ''' </summary>
        Public Sub SaveToRegistry(ByVal AppName As String)
            For Each o In m_Options
                Dim v = o.Value.Value
                SaveSetting(AppName, RegistrySection, o.Key, If(TypeOf v Is Color, CStr(CType(v, Color).ToArgb), CStr(v)))
            Next
        End Sub

        ''' <summary>
        ''' An option never saved keeps its default.
        ''' </summary>
        Public Sub LoadFromRegistry(ByVal AppName As String)
            Dim saved = GetAllSettings(AppName, RegistrySection)
            If saved Is Nothing Then Return
            For i = 0 To saved.GetUpperBound(0)
                Dim o As OptionItem = Nothing
                If Not m_Options.TryGetValue(saved(i, 0), o) Then Continue For
                If TypeOf o.DefaultValue Is Color Then
                    o.Value = Drawing.Color.FromArgb(CInt(saved(i, 1)))
                ElseIf TypeOf o.DefaultValue Is String Then
                    o.Value = saved(i, 1)
                Else
                    o.Value = [Enum].ToObject(o.DefaultValue.GetType, CInt(saved(i, 1)))
                End If
            Next
        End Sub

    End Class

    ''' <summary>
    ''' Ties option controls to the options of a store: a control shows its option's value, and what
    ''' the user changes in it goes into the store.
    ''' </summary>
    Public MustInherit Class OptionTransfer

        Private ReadOnly m_Store As OptionStore
        Private ReadOnly m_Selects As New List(Of OptionSelect)

        Protected Sub New(ByVal Store As OptionStore)
            m_Store = Store
        End Sub

        Protected Sub AddSelect(ByVal OptionSelect As OptionSelect, ByVal Name As String)
            OptionSelect.Store = m_Store
            OptionSelect.OptionName = Name
            m_Selects.Add(OptionSelect)
        End Sub

        ''' <summary>
        ''' Shows the store's values in the controls whose option names start with Prefix.
        ''' </summary>
        Public Sub LoadFromStore(ByVal Prefix As String)
            For Each s In m_Selects
                If s.OptionName.StartsWith(Prefix) Then s.ShowValue(m_Store.Value(s.OptionName))
            Next
        End Sub

        ''' <summary>
        ''' Sets the options of the controls whose names start with Prefix back to their defaults,
        ''' and shows them.
        ''' </summary>
        Public Sub LoadFromDefaults(ByVal Prefix As String)
            For Each s In m_Selects
                If s.OptionName.StartsWith(Prefix) Then m_Store.ResetToDefault(s.OptionName)
            Next
            LoadFromStore(Prefix)
        End Sub

    End Class

    Public Class KeyTransfer
        Inherits OptionTransfer

        Public Sub New(ByVal Store As OptionStore)
            MyBase.New(Store)
        End Sub

        Public Sub AddKeySelect(ByVal KeySelect As KeySelect, ByVal Name As String)
            AddSelect(KeySelect, Name)
        End Sub

    End Class

    Public Class ColorTransfer
        Inherits OptionTransfer

        Public Sub New(ByVal Store As OptionStore)
            MyBase.New(Store)
        End Sub

        Public Sub AddColorSelect(ByVal ColorSelect As ColorSelect, ByVal Name As String)
            AddSelect(ColorSelect, Name)
        End Sub

    End Class

End Namespace
