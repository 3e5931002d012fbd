<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnResetKeys = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ksStartStopShotClock = New MD.Options.KeySelect
        Me.ksResetShotClock = New MD.Options.KeySelect
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnResetColors = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.udSelectedThickness = New System.Windows.Forms.NumericUpDown
        Me.csSelectedElement = New MD.Options.ColorSelect
        Me.csTextBackColor = New MD.Options.ColorSelect
        Me.csNumbers = New MD.Options.ColorSelect
        Me.csTextForeColor = New MD.Options.ColorSelect
        Me.csHeaders = New MD.Options.ColorSelect
        Me.csGamesWonLight = New MD.Options.ColorSelect
        Me.csNumberBackground = New MD.Options.ColorSelect
        Me.csFormBackground = New MD.Options.ColorSelect
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.psTeamLogoV = New MD.Options.PictureSelect
        Me.psTeamLogoH = New MD.Options.PictureSelect
        Me.tsTeamNameVisitor = New MD.Options.TextSelect
        Me.tsTeamNameHome = New MD.Options.TextSelect
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.dsDigitType = New MD.Options.DigitTypeSelect
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(598, 225)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnResetKeys)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ksStartStopShotClock)
        Me.TabPage1.Controls.Add(Me.ksResetShotClock)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(590, 199)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Key Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnResetKeys
        '
        Me.btnResetKeys.Location = New System.Drawing.Point(469, 165)
        Me.btnResetKeys.Name = "btnResetKeys"
        Me.btnResetKeys.Size = New System.Drawing.Size(95, 23)
        Me.btnResetKeys.TabIndex = 9
        Me.btnResetKeys.Text = "Reset All Keys"
        Me.btnResetKeys.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(194, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Click on current key to change."
        '
        'ksStartStopShotClock
        '
        Me.ksStartStopShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksStartStopShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksStartStopShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksStartStopShotClock.BoxWidth = CType(100, Long)
        Me.ksStartStopShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksStartStopShotClock.KeyLabel = "Start/stop shot clock:"
        Me.ksStartStopShotClock.KeyName = "Start/Stop Shot Clock"
        Me.ksStartStopShotClock.LabelWidth = CType(150, Long)
        Me.ksStartStopShotClock.Location = New System.Drawing.Point(25, 81)
        Me.ksStartStopShotClock.Name = "ksStartStopShotClock"
        Me.ksStartStopShotClock.Size = New System.Drawing.Size(250, 20)
        Me.ksStartStopShotClock.TabIndex = 6
        '
        'ksResetShotClock
        '
        Me.ksResetShotClock.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksResetShotClock.BackColor = System.Drawing.Color.Transparent
        Me.ksResetShotClock.BackColorActive = System.Drawing.Color.Yellow
        Me.ksResetShotClock.BoxWidth = CType(100, Long)
        Me.ksResetShotClock.KeyCode = System.Windows.Forms.Keys.None
        Me.ksResetShotClock.KeyLabel = "Reset shot clock:"
        Me.ksResetShotClock.KeyName = "Reset Shot Clock"
        Me.ksResetShotClock.LabelWidth = CType(150, Long)
        Me.ksResetShotClock.Location = New System.Drawing.Point(315, 81)
        Me.ksResetShotClock.Name = "ksResetShotClock"
        Me.ksResetShotClock.Size = New System.Drawing.Size(250, 20)
        Me.ksResetShotClock.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnResetColors)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.udSelectedThickness)
        Me.TabPage2.Controls.Add(Me.csSelectedElement)
        Me.TabPage2.Controls.Add(Me.csTextBackColor)
        Me.TabPage2.Controls.Add(Me.csNumbers)
        Me.TabPage2.Controls.Add(Me.csTextForeColor)
        Me.TabPage2.Controls.Add(Me.csHeaders)
        Me.TabPage2.Controls.Add(Me.csGamesWonLight)
        Me.TabPage2.Controls.Add(Me.csNumberBackground)
        Me.TabPage2.Controls.Add(Me.csFormBackground)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(590, 199)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Color Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnResetColors
        '
        Me.btnResetColors.Location = New System.Drawing.Point(469, 165)
        Me.btnResetColors.Name = "btnResetColors"
        Me.btnResetColors.Size = New System.Drawing.Size(95, 23)
        Me.btnResetColors.TabIndex = 11
        Me.btnResetColors.Text = "Reset All Colors"
        Me.btnResetColors.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Thickness:"
        '
        'udSelectedThickness
        '
        Me.udSelectedThickness.Location = New System.Drawing.Point(93, 149)
        Me.udSelectedThickness.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSelectedThickness.Name = "udSelectedThickness"
        Me.udSelectedThickness.Size = New System.Drawing.Size(44, 20)
        Me.udSelectedThickness.TabIndex = 9
        '
        'csSelectedElement
        '
        Me.csSelectedElement.BackColor = System.Drawing.Color.Transparent
        Me.csSelectedElement.ChangeButtonText = "Change"
        Me.csSelectedElement.ColorLabel = "Selected element:"
        Me.csSelectedElement.Location = New System.Drawing.Point(30, 99)
        Me.csSelectedElement.Name = "csSelectedElement"
        Me.csSelectedElement.SelectedColor = System.Drawing.Color.Empty
        Me.csSelectedElement.Size = New System.Drawing.Size(109, 39)
        Me.csSelectedElement.TabIndex = 8
        '
        'csTextBackColor
        '
        Me.csTextBackColor.BackColor = System.Drawing.Color.Transparent
        Me.csTextBackColor.ChangeButtonText = "Change"
        Me.csTextBackColor.ColorLabel = "Message background:"
        Me.csTextBackColor.Location = New System.Drawing.Point(432, 99)
        Me.csTextBackColor.Name = "csTextBackColor"
        Me.csTextBackColor.SelectedColor = System.Drawing.Color.Empty
        Me.csTextBackColor.Size = New System.Drawing.Size(132, 39)
        Me.csTextBackColor.TabIndex = 7
        '
        'csNumbers
        '
        Me.csNumbers.BackColor = System.Drawing.Color.Transparent
        Me.csNumbers.ChangeButtonText = "Change"
        Me.csNumbers.ColorLabel = "Digits:"
        Me.csNumbers.Location = New System.Drawing.Point(432, 31)
        Me.csNumbers.Name = "csNumbers"
        Me.csNumbers.SelectedColor = System.Drawing.Color.Empty
        Me.csNumbers.Size = New System.Drawing.Size(86, 39)
        Me.csNumbers.TabIndex = 6
        '
        'csTextForeColor
        '
        Me.csTextForeColor.BackColor = System.Drawing.Color.Transparent
        Me.csTextForeColor.ChangeButtonText = "Change"
        Me.csTextForeColor.ColorLabel = "Message text:"
        Me.csTextForeColor.Location = New System.Drawing.Point(308, 99)
        Me.csTextForeColor.Name = "csTextForeColor"
        Me.csTextForeColor.SelectedColor = System.Drawing.Color.Empty
        Me.csTextForeColor.Size = New System.Drawing.Size(86, 39)
        Me.csTextForeColor.TabIndex = 5
        '
        'csHeaders
        '
        Me.csHeaders.BackColor = System.Drawing.Color.Transparent
        Me.csHeaders.ChangeButtonText = "Change"
        Me.csHeaders.ColorLabel = "Header titles:"
        Me.csHeaders.Location = New System.Drawing.Point(308, 31)
        Me.csHeaders.Name = "csHeaders"
        Me.csHeaders.SelectedColor = System.Drawing.Color.Empty
        Me.csHeaders.Size = New System.Drawing.Size(86, 39)
        Me.csHeaders.TabIndex = 4
        '
        'csGamesWonLight
        '
        Me.csGamesWonLight.BackColor = System.Drawing.Color.Transparent
        Me.csGamesWonLight.ChangeButtonText = "Change"
        Me.csGamesWonLight.ColorLabel = "Games won light:"
        Me.csGamesWonLight.Location = New System.Drawing.Point(162, 99)
        Me.csGamesWonLight.Name = "csGamesWonLight"
        Me.csGamesWonLight.SelectedColor = System.Drawing.Color.Empty
        Me.csGamesWonLight.Size = New System.Drawing.Size(104, 39)
        Me.csGamesWonLight.TabIndex = 3
        '
        'csNumberBackground
        '
        Me.csNumberBackground.BackColor = System.Drawing.Color.Transparent
        Me.csNumberBackground.ChangeButtonText = "Change"
        Me.csNumberBackground.ColorLabel = "Number background:"
        Me.csNumberBackground.Location = New System.Drawing.Point(162, 31)
        Me.csNumberBackground.Name = "csNumberBackground"
        Me.csNumberBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csNumberBackground.Size = New System.Drawing.Size(125, 39)
        Me.csNumberBackground.TabIndex = 2
        '
        'csFormBackground
        '
        Me.csFormBackground.BackColor = System.Drawing.Color.Transparent
        Me.csFormBackground.ChangeButtonText = "Change"
        Me.csFormBackground.ColorLabel = "Background:"
        Me.csFormBackground.Location = New System.Drawing.Point(30, 31)
        Me.csFormBackground.Name = "csFormBackground"
        Me.csFormBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csFormBackground.Size = New System.Drawing.Size(86, 39)
        Me.csFormBackground.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.psTeamLogoV)
        Me.TabPage3.Controls.Add(Me.psTeamLogoH)
        Me.TabPage3.Controls.Add(Me.tsTeamNameVisitor)
        Me.TabPage3.Controls.Add(Me.tsTeamNameHome)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(590, 199)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Team Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'psTeamLogoV
        '
        Me.psTeamLogoV.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoV.ChangeButtonText = "Change"
        Me.psTeamLogoV.ClearButtonText = "Clear"
        Me.psTeamLogoV.Location = New System.Drawing.Point(420, 56)
        Me.psTeamLogoV.Name = "psTeamLogoV"
        Me.psTeamLogoV.Picture = Nothing
        Me.psTeamLogoV.PictureLabel = "Picture:"
        Me.psTeamLogoV.PictureSize = New System.Drawing.Size(75, 75)
        Me.psTeamLogoV.Size = New System.Drawing.Size(138, 91)
        Me.psTeamLogoV.TabIndex = 3
        '
        'psTeamLogoH
        '
        Me.psTeamLogoH.BackColor = System.Drawing.Color.Transparent
        Me.psTeamLogoH.ChangeButtonText = "Change"
        Me.psTeamLogoH.ClearButtonText = "Clear"
        Me.psTeamLogoH.Location = New System.Drawing.Point(132, 56)
        Me.psTeamLogoH.Name = "psTeamLogoH"
        Me.psTeamLogoH.Picture = Nothing
        Me.psTeamLogoH.PictureLabel = "Picture:"
        Me.psTeamLogoH.PictureSize = New System.Drawing.Size(75, 75)
        Me.psTeamLogoH.Size = New System.Drawing.Size(138, 91)
        Me.psTeamLogoH.TabIndex = 2
        '
        'tsTeamNameVisitor
        '
        Me.tsTeamNameVisitor.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameVisitor.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameVisitor.BoxWidth = CType(150, Long)
        Me.tsTeamNameVisitor.LabelWidth = CType(110, Long)
        Me.tsTeamNameVisitor.Location = New System.Drawing.Point(309, 30)
        Me.tsTeamNameVisitor.MaxLength = 24
        Me.tsTeamNameVisitor.Name = "tsTeamNameVisitor"
        Me.tsTeamNameVisitor.Size = New System.Drawing.Size(260, 20)
        Me.tsTeamNameVisitor.TabIndex = 1
        Me.tsTeamNameVisitor.TextLabel = "Visitor team name:"
        '
        'tsTeamNameHome
        '
        Me.tsTeamNameHome.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameHome.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameHome.BoxWidth = CType(150, Long)
        Me.tsTeamNameHome.LabelWidth = CType(110, Long)
        Me.tsTeamNameHome.Location = New System.Drawing.Point(21, 30)
        Me.tsTeamNameHome.MaxLength = 24
        Me.tsTeamNameHome.Name = "tsTeamNameHome"
        Me.tsTeamNameHome.Size = New System.Drawing.Size(260, 20)
        Me.tsTeamNameHome.TabIndex = 0
        Me.tsTeamNameHome.TextLabel = "Home team name:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.dsDigitType)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(590, 199)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'dsDigitType
        '
        Me.dsDigitType.BackColor = System.Drawing.Color.Transparent
        Me.dsDigitType.BoxWidth = CType(120, Long)
        Me.dsDigitType.DigitSize = CType(45, Long)
        Me.dsDigitType.DigitTypeLabel = "Digit type:"
        Me.dsDigitType.DigitTypeSetting = MD.LED.LEDTypeEnum.Segments
        Me.dsDigitType.Location = New System.Drawing.Point(216, 65)
        Me.dsDigitType.Name = "dsDigitType"
        Me.dsDigitType.Size = New System.Drawing.Size(158, 55)
        Me.dsDigitType.TabIndex = 6
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(535, 243)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(454, 243)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 274)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options - Foosball Table Scoreboard"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ksStartStopShotClock As MD.Options.KeySelect
    Friend WithEvents ksResetShotClock As MD.Options.KeySelect
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnResetKeys As System.Windows.Forms.Button
    Friend WithEvents csTextBackColor As MD.Options.ColorSelect
    Friend WithEvents csNumbers As MD.Options.ColorSelect
    Friend WithEvents csTextForeColor As MD.Options.ColorSelect
    Friend WithEvents csHeaders As MD.Options.ColorSelect
    Friend WithEvents csGamesWonLight As MD.Options.ColorSelect
    Friend WithEvents csNumberBackground As MD.Options.ColorSelect
    Friend WithEvents csFormBackground As MD.Options.ColorSelect
    Friend WithEvents udSelectedThickness As System.Windows.Forms.NumericUpDown
    Friend WithEvents csSelectedElement As MD.Options.ColorSelect
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnResetColors As System.Windows.Forms.Button
    Friend WithEvents tsTeamNameVisitor As MD.Options.TextSelect
    Friend WithEvents tsTeamNameHome As MD.Options.TextSelect
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents psTeamLogoV As MD.Options.PictureSelect
    Friend WithEvents psTeamLogoH As MD.Options.PictureSelect
    Friend WithEvents dsDigitType As MD.Options.DigitTypeSelect
End Class
