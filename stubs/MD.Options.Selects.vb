' Part of the stand-in for the MD library, which can't be had here: the controls of an options
' dialog.
Namespace MD.Options

    ''' <summary>
    ''' A control that shows one option of a store and writes what changes in it into the store.
    ''' An OptionTransfer ties it to its option.
    ''' </summary>
    Public MustInherit Class OptionSelect
        Inherits UserControl

        Friend Store As OptionStore
        Friend OptionName As String

        Friend MustOverride Sub ShowValue(ByVal Value As Object)

        Protected Sub StoreValue(ByVal Value As Object)
            If Store IsNot Nothing Then Store.Value(OptionName) = Value
        End Sub

    End Class

    ''' <summary>
    ''' KeyLabel, then a box that shows the key's name. A click on the box makes it active, and the
    ''' next key pressed becomes its KeyCode, unless the store disallows that key.
    ''' </summary>
    Public Class KeySelect
        Inherits OptionSelect

        ''' <summary>
        ''' While active, every key, Tab and the arrows too, comes to KeyDown.
        ''' </summary>
        Private Class KeyBox
            Inherits TextBox

            Public Active As Boolean

            Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
                Return Active OrElse MyBase.IsInputKey(keyData)
            End Function
        End Class

        Private ReadOnly lblKey As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private WithEvents txtKey As New KeyBox With {.ReadOnly = True, .BackColor = SystemColors.Window, .Cursor = Cursors.Hand}
        Private m_KeyCode As Keys

        Public Property BackColorActive As Color = Color.Yellow
        Public Property KeyName As String

        Public Sub New()
            Controls.Add(lblKey)
            Controls.Add(txtKey)
        End Sub

        Public Property KeyLabel As String
            Get
                Return lblKey.Text
            End Get
            Set(ByVal value As String)
                lblKey.Text = value
            End Set
        End Property

        Public Property LabelWidth As Long
            Get
                Return lblKey.Width
            End Get
            Set(ByVal value As Long)
                lblKey.Width = CInt(value)
                txtKey.Left = CInt(value)
            End Set
        End Property

        Public Property BoxWidth As Long
            Get
                Return txtKey.Width
            End Get
            Set(ByVal value As Long)
                txtKey.Width = CInt(value)
            End Set
        End Property

        Public Property KeyCode As Keys
            Get
                Return m_KeyCode
            End Get
            Set(ByVal value As Keys)
                m_KeyCode = value
                txtKey.Text = value.ToString
                StoreValue(value)
            End Set
        End Property

        Friend Overrides Sub ShowValue(ByVal Value As Object)
            KeyCode = CType(Value, Keys)
        End Sub

        Private Sub txtKey_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtKey.MouseDown
            txtKey.Active = True
            txtKey.BackColor = BackColorActive
        End Sub

        Private Sub txtKey_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtKey.Leave
            txtKey.Active = False
            txtKey.BackColor = SystemColors.Window
        End Sub

        Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtKey.KeyDown
            If Not txtKey.Active Then Return
            e.SuppressKeyPress = True
            If Store.KeyAllowed(e.KeyCode) AndAlso Store.KeyAllowed(e.Modifiers) Then
                KeyCode = e.KeyCode
                txtKey_Leave(sender, e)
            Else
                MsgBox("The key " & e.KeyData.ToString & " can't be used for " & KeyName & ".", MsgBoxStyle.Exclamation, ParentForm.Text)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' ColorLabel, a swatch of SelectedColor, and a button that opens a colour dialog.
    ''' </summary>
    Public Class ColorSelect
        Inherits OptionSelect

        Private ReadOnly lblColor As New Label With {.AutoSize = True}
        Private ReadOnly pnlSwatch As New Panel With {.BorderStyle = BorderStyle.FixedSingle, .Location = New Point(0, 16), .Size = New Size(20, 20)}
        Private WithEvents btnChange As New Button With {.Location = New Point(24, 15), .Size = New Size(60, 23)}
        Private m_SelectedColor As Color

        Public Sub New()
            Controls.AddRange({lblColor, pnlSwatch, btnChange})
        End Sub

        Public Property ColorLabel As String
            Get
                Return lblColor.Text
            End Get
            Set(ByVal value As String)
                lblColor.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return btnChange.Text
            End Get
            Set(ByVal value As String)
                btnChange.Text = value
            End Set
        End Property

        Public Property SelectedColor As Color
            Get
                Return m_SelectedColor
            End Get
            Set(ByVal value As Color)
                m_SelectedColor = value
                pnlSwatch.BackColor = value
                StoreValue(value)
            End Set
        End Property

        Friend Overrides Sub ShowValue(ByVal Value As Object)
            SelectedColor = CType(Value, Color)
        End Sub

        Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
            Using dlg As New ColorDialog With {.Color = m_SelectedColor}
                If dlg.ShowDialog(Me) = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
        End Sub

    End Class

    ''' <summary>
    ''' PictureLabel, a preview of Picture, an image file's path, and buttons that change and clear
    ''' it. Each change raises PictureChanged.
    ''' </summary>
    Public Class PictureSelect
        Inherits UserControl

        Public Event PictureChanged(ByRef sender As PictureSelect, ByVal NewPicture As String)

        Private ReadOnly lblPicture As New Label With {.AutoSize = True}
        Private ReadOnly picPreview As New PictureBox With {.Location = New Point(0, 16), .BorderStyle = BorderStyle.FixedSingle, .SizeMode = PictureBoxSizeMode.Zoom}
        Private WithEvents btnChange As New Button With {.Size = New Size(60, 23)}
        Private WithEvents btnClear As New Button With {.Size = New Size(60, 23)}
        Private m_Picture As String

        Public Sub New()
            Controls.AddRange({lblPicture, picPreview, btnChange, btnClear})
        End Sub

        Public Property PictureLabel As String
            Get
                Return lblPicture.Text
            End Get
            Set(ByVal value As String)
                lblPicture.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return btnChange.Text
            End Get
            Set(ByVal value As String)
                btnChange.Text = value
            End Set
        End Property

        Public Property ClearButtonText As String
            Get
                Return btnClear.Text
            End Get
            Set(ByVal value As String)
                btnClear.Text = value
            End Set
        End Property

        Public Property PictureSize As Size
            Get
                Return picPreview.Size
            End Get
            Set(ByVal value As Size)
                picPreview.Size = value
                btnChange.Location = New Point(value.Width + 3, 16)
                btnClear.Location = New Point(value.Width + 3, 16 + btnChange.Height + 3)
            End Set
        End Property

        Public Property Picture As String
            Get
                Return m_Picture
            End Get
            Set(ByVal value As String)
                Dim changed = value <> m_Picture
                m_Picture = value
                picPreview.ImageLocation = value
                ' Mono keeps a loaded image when ImageLocation is emptied.
                If value = "" Then picPreview.Image = Nothing
                If changed Then RaiseEvent PictureChanged(Me, value)
            End Set
        End Property

        Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
            Using dlg As New OpenFileDialog With {.Filter = "Pictures|*.png;*.jpg;*.jpeg;*.gif;*.bmp|All files|*.*"}
                If dlg.ShowDialog(Me) = DialogResult.OK Then Picture = dlg.FileName
            End Using
        End Sub

        Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
            Picture = ""
        End Sub

    End Class

    ''' <summary>
    ''' TextLabel, then a text box whose text is the control's Text.
    ''' </summary>
    Public Class TextSelect
        Inherits UserControl

        Private ReadOnly lblText As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private WithEvents txtText As New TextBox

        Public Sub New()
            Controls.Add(lblText)
            Controls.Add(txtText)
        End Sub

        Public Property TextLabel As String
            Get
                Return lblText.Text
            End Get
            Set(ByVal value As String)
                lblText.Text = value
            End Set
        End Property

        Public Property LabelWidth As Long
            Get
                Return lblText.Width
            End Get
            Set(ByVal value As Long)
                lblText.Width = CInt(value)
                txtText.Left = CInt(value)
            End Set
        End Property

        Public Property BoxWidth As Long
            Get
                Return txtText.Width
            End Get
            Set(ByVal value As Long)
                txtText.Width = CInt(value)
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return txtText.MaxLength
            End Get
            Set(ByVal value As Integer)
                txtText.MaxLength = value
            End Set
        End Property

        <ComponentModel.Browsable(True), ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return txtText.Text
            End Get
            Set(ByVal value As String)
                txtText.Text = value
            End Set
        End Property

        Private Sub txtText_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtText.TextChanged
            OnTextChanged(e)
        End Sub

    End Class

    ''' <summary>
    ''' DigitTypeLabel, a list of the LED looks and a preview LED number in the look chosen. Each
    ''' change raises DigitTypeChanged.
    ''' </summary>
    Public Class DigitTypeSelect
        Inherits UserControl

        Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As LED.LEDTypeEnum)

        Private ReadOnly lblDigitType As New Label With {.AutoSize = True}
        Private WithEvents cboDigitType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(0, 18)}
        Private ReadOnly lednPreview As New LED.LEDNumber With {.Text = "8", .BackColor = Color.Black, .ForeColor = Color.Orange, .PaddingHoriz = 3, .PaddingVertical = 3, .TabStop = False}

        Public Sub New()
            cboDigitType.Items.AddRange([Enum].GetNames(GetType(LED.LEDTypeEnum)))
            cboDigitType.SelectedIndex = 0
            Controls.AddRange({lblDigitType, cboDigitType, lednPreview})
        End Sub

        Public Property DigitTypeLabel As String
            Get
                Return lblDigitType.Text
            End Get
            Set(ByVal value As String)
                lblDigitType.Text = value
            End Set
        End Property

        Public Property BoxWidth As Long
            Get
                Return cboDigitType.Width
            End Get
            Set(ByVal value As Long)
                cboDigitType.Width = CInt(value)
                lednPreview.Left = CInt(value) + 5
            End Set
        End Property

        ''' <summary>
        ''' The preview's height; it is two thirds as wide.
        ''' </summary>
        Public Property DigitSize As Long
            Get
                Return lednPreview.Height
            End Get
            Set(ByVal value As Long)
                lednPreview.Size = New Size(CInt(value * 2 \ 3), CInt(value))
                lednPreview.FontSize = CSng(value) - 6
            End Set
        End Property

        Public Property DigitTypeSetting As LED.LEDTypeEnum
            Get
                Return CType(cboDigitType.SelectedIndex, LED.LEDTypeEnum)
            End Get
            Set(ByVal value As LED.LEDTypeEnum)
                cboDigitType.SelectedIndex = value
            End Set
        End Property

        Private Sub cboDigitType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDigitType.SelectedIndexChanged
            lednPreview.DigitType = DigitTypeSetting
            RaiseEvent DigitTypeChanged(Me, DigitTypeSetting)
        End Sub

    End Class

End Namespace
