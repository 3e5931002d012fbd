<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreboard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScoreboard))
        Me.lblMatch = New System.Windows.Forms.Label()
        Me.lblTournament = New System.Windows.Forms.Label()
        Me.lblPlace = New System.Windows.Forms.Label()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.lblTeamNameH = New System.Windows.Forms.Label()
        Me.lblTeamNameV = New System.Windows.Forms.Label()
        Me.lblScoreHome = New System.Windows.Forms.Label()
        Me.lblScoreVisitor = New System.Windows.Forms.Label()
        Me.lblGamesWonH = New System.Windows.Forms.Label()
        Me.lblGamesWonV = New System.Windows.Forms.Label()
        Me.lblGame = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblShotClock = New System.Windows.Forms.Label()
        Me.txtTournament = New System.Windows.Forms.TextBox()
        Me.picTeamLogoH = New System.Windows.Forms.PictureBox()
        Me.picTeamLogoV = New System.Windows.Forms.PictureBox()
        Me.txtTeamHome1 = New System.Windows.Forms.TextBox()
        Me.txtTeamHome2 = New System.Windows.Forms.TextBox()
        Me.txtTeamVisitor2 = New System.Windows.Forms.TextBox()
        Me.txtTeamVisitor1 = New System.Windows.Forms.TextBox()
        Me.lednMatchCur = New MD.LED.LEDNumber()
        Me.lednMatchTotal = New MD.LED.LEDNumber()
        Me.txtEvent = New System.Windows.Forms.TextBox()
        Me.lednGame = New MD.LED.LEDNumber()
        Me.lednScoreV = New MD.LED.LEDNumber()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblMatchSlash = New System.Windows.Forms.Label()
        Me.lblCreatedBy = New System.Windows.Forms.Label()
        Me.tmrReg = New System.Windows.Forms.Timer(Me.components)
        Me.tmrClocks = New System.Windows.Forms.Timer(Me.components)
        Me.lednScoreH = New MD.LED.LEDNumber()
        Me.lednShotClock = New MD.LED.LEDNumber()
        Me.MyHighlight = New MD.Common.Highlight()
        Me.shpGamesWonV5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonV2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonV3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonV4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonV1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpGamesWonH1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonH4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonH3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonH2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGamesWonH5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.lednPlace = New MD.LED.LEDNumber()
        Me.lednTable = New MD.LED.LEDNumber()
        Me.lblTable = New System.Windows.Forms.Label()
        CType(Me.picTeamLogoH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMatch
        '
        Me.lblMatch.AutoSize = True
        Me.lblMatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatch.ForeColor = System.Drawing.Color.White
        Me.lblMatch.Location = New System.Drawing.Point(61, 102)
        Me.lblMatch.Name = "lblMatch"
        Me.lblMatch.Size = New System.Drawing.Size(114, 32)
        Me.lblMatch.TabIndex = 0
        Me.lblMatch.Text = "MATCH"
        '
        'lblTournament
        '
        Me.lblTournament.AutoSize = True
        Me.lblTournament.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTournament.ForeColor = System.Drawing.Color.White
        Me.lblTournament.Location = New System.Drawing.Point(370, 2)
        Me.lblTournament.Name = "lblTournament"
        Me.lblTournament.Size = New System.Drawing.Size(212, 32)
        Me.lblTournament.TabIndex = 0
        Me.lblTournament.Text = "TOURNAMENT"
        '
        'lblPlace
        '
        Me.lblPlace.AutoSize = True
        Me.lblPlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlace.ForeColor = System.Drawing.Color.White
        Me.lblPlace.Location = New System.Drawing.Point(776, 102)
        Me.lblPlace.Name = "lblPlace"
        Me.lblPlace.Size = New System.Drawing.Size(108, 32)
        Me.lblPlace.TabIndex = 2
        Me.lblPlace.Text = "PLACE"
        '
        'lblEvent
        '
        Me.lblEvent.AutoSize = True
        Me.lblEvent.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvent.ForeColor = System.Drawing.Color.White
        Me.lblEvent.Location = New System.Drawing.Point(422, 87)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(109, 32)
        Me.lblEvent.TabIndex = 3
        Me.lblEvent.Text = "EVENT"
        '
        'lblTeamNameH
        '
        Me.lblTeamNameH.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameH.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameH.Location = New System.Drawing.Point(12, 215)
        Me.lblTeamNameH.Name = "lblTeamNameH"
        Me.lblTeamNameH.Size = New System.Drawing.Size(395, 35)
        Me.lblTeamNameH.TabIndex = 4
        Me.lblTeamNameH.Text = "TEAM"
        Me.lblTeamNameH.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTeamNameV
        '
        Me.lblTeamNameV.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameV.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameV.Location = New System.Drawing.Point(545, 215)
        Me.lblTeamNameV.Name = "lblTeamNameV"
        Me.lblTeamNameV.Size = New System.Drawing.Size(395, 35)
        Me.lblTeamNameV.TabIndex = 5
        Me.lblTeamNameV.Text = "TEAM"
        Me.lblTeamNameV.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblScoreHome
        '
        Me.lblScoreHome.AutoSize = True
        Me.lblScoreHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreHome.ForeColor = System.Drawing.Color.White
        Me.lblScoreHome.Location = New System.Drawing.Point(38, 339)
        Me.lblScoreHome.Name = "lblScoreHome"
        Me.lblScoreHome.Size = New System.Drawing.Size(115, 32)
        Me.lblScoreHome.TabIndex = 6
        Me.lblScoreHome.Text = "SCORE"
        '
        'lblScoreVisitor
        '
        Me.lblScoreVisitor.AutoSize = True
        Me.lblScoreVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreVisitor.ForeColor = System.Drawing.Color.White
        Me.lblScoreVisitor.Location = New System.Drawing.Point(800, 339)
        Me.lblScoreVisitor.Name = "lblScoreVisitor"
        Me.lblScoreVisitor.Size = New System.Drawing.Size(115, 32)
        Me.lblScoreVisitor.TabIndex = 7
        Me.lblScoreVisitor.Text = "SCORE"
        '
        'lblGamesWonH
        '
        Me.lblGamesWonH.AutoSize = True
        Me.lblGamesWonH.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamesWonH.ForeColor = System.Drawing.Color.White
        Me.lblGamesWonH.Location = New System.Drawing.Point(24, 458)
        Me.lblGamesWonH.Name = "lblGamesWonH"
        Me.lblGamesWonH.Size = New System.Drawing.Size(192, 32)
        Me.lblGamesWonH.TabIndex = 8
        Me.lblGamesWonH.Text = "GAMES WON"
        '
        'lblGamesWonV
        '
        Me.lblGamesWonV.AutoSize = True
        Me.lblGamesWonV.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamesWonV.ForeColor = System.Drawing.Color.White
        Me.lblGamesWonV.Location = New System.Drawing.Point(736, 458)
        Me.lblGamesWonV.Name = "lblGamesWonV"
        Me.lblGamesWonV.Size = New System.Drawing.Size(192, 32)
        Me.lblGamesWonV.TabIndex = 9
        Me.lblGamesWonV.Text = "GAMES WON"
        '
        'lblGame
        '
        Me.lblGame.AutoSize = True
        Me.lblGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGame.ForeColor = System.Drawing.Color.White
        Me.lblGame.Location = New System.Drawing.Point(427, 215)
        Me.lblGame.Name = "lblGame"
        Me.lblGame.Size = New System.Drawing.Size(98, 32)
        Me.lblGame.TabIndex = 10
        Me.lblGame.Text = "GAME"
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.White
        Me.lblMessage.Location = New System.Drawing.Point(399, 339)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(155, 32)
        Me.lblMessage.TabIndex = 11
        Me.lblMessage.Text = "MESSAGE"
        '
        'lblShotClock
        '
        Me.lblShotClock.AutoSize = True
        Me.lblShotClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShotClock.ForeColor = System.Drawing.Color.White
        Me.lblShotClock.Location = New System.Drawing.Point(468, 424)
        Me.lblShotClock.Name = "lblShotClock"
        Me.lblShotClock.Size = New System.Drawing.Size(197, 32)
        Me.lblShotClock.TabIndex = 12
        Me.lblShotClock.Text = "SHOT CLOCK"
        '
        'txtTournament
        '
        Me.txtTournament.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTournament.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTournament.Location = New System.Drawing.Point(211, 39)
        Me.txtTournament.Multiline = True
        Me.txtTournament.Name = "txtTournament"
        Me.txtTournament.Size = New System.Drawing.Size(531, 35)
        Me.txtTournament.TabIndex = 0
        Me.txtTournament.Text = "California Super Doubles"
        Me.txtTournament.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picTeamLogoH
        '
        Me.picTeamLogoH.Location = New System.Drawing.Point(3, 3)
        Me.picTeamLogoH.Name = "picTeamLogoH"
        Me.picTeamLogoH.Size = New System.Drawing.Size(172, 94)
        Me.picTeamLogoH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoH.TabIndex = 14
        Me.picTeamLogoH.TabStop = False
        '
        'picTeamLogoV
        '
        Me.picTeamLogoV.Location = New System.Drawing.Point(777, 3)
        Me.picTeamLogoV.Name = "picTeamLogoV"
        Me.picTeamLogoV.Size = New System.Drawing.Size(172, 94)
        Me.picTeamLogoV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoV.TabIndex = 15
        Me.picTeamLogoV.TabStop = False
        '
        'txtTeamHome1
        '
        Me.txtTeamHome1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTeamHome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamHome1.Location = New System.Drawing.Point(12, 252)
        Me.txtTeamHome1.Multiline = True
        Me.txtTeamHome1.Name = "txtTeamHome1"
        Me.txtTeamHome1.Size = New System.Drawing.Size(395, 35)
        Me.txtTeamHome1.TabIndex = 5
        Me.txtTeamHome1.Text = "Alex Turner (WI) Master"
        '
        'txtTeamHome2
        '
        Me.txtTeamHome2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTeamHome2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamHome2.Location = New System.Drawing.Point(12, 291)
        Me.txtTeamHome2.Multiline = True
        Me.txtTeamHome2.Name = "txtTeamHome2"
        Me.txtTeamHome2.Size = New System.Drawing.Size(395, 35)
        Me.txtTeamHome2.TabIndex = 6
        Me.txtTeamHome2.Text = "Sam Rivera (OH) Master"
        '
        'txtTeamVisitor2
        '
        Me.txtTeamVisitor2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTeamVisitor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamVisitor2.Location = New System.Drawing.Point(545, 291)
        Me.txtTeamVisitor2.Multiline = True
        Me.txtTeamVisitor2.Name = "txtTeamVisitor2"
        Me.txtTeamVisitor2.Size = New System.Drawing.Size(395, 35)
        Me.txtTeamVisitor2.TabIndex = 9
        Me.txtTeamVisitor2.Text = "Chris Walker (CA) Master"
        '
        'txtTeamVisitor1
        '
        Me.txtTeamVisitor1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTeamVisitor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamVisitor1.Location = New System.Drawing.Point(545, 252)
        Me.txtTeamVisitor1.Multiline = True
        Me.txtTeamVisitor1.Name = "txtTeamVisitor1"
        Me.txtTeamVisitor1.Size = New System.Drawing.Size(395, 35)
        Me.txtTeamVisitor1.TabIndex = 8
        Me.txtTeamVisitor1.Text = "Jordan Blake (IL) Master"
        '
        'lednMatchCur
        '
        Me.lednMatchCur.BackColor = System.Drawing.Color.Black
        Me.lednMatchCur.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednMatchCur.FontSize = 60
        Me.lednMatchCur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednMatchCur.Location = New System.Drawing.Point(45, 139)
        Me.lednMatchCur.MaxValue = CType(9, Long)
        Me.lednMatchCur.Name = "lednMatchCur"
        Me.lednMatchCur.PaddingHoriz = 5
        Me.lednMatchCur.PaddingVertical = 5
        Me.lednMatchCur.Size = New System.Drawing.Size(43, 70)
        Me.lednMatchCur.Spacing = 10
        Me.lednMatchCur.TabIndex = 2
        Me.lednMatchCur.Text = "8"
        '
        'lednMatchTotal
        '
        Me.lednMatchTotal.BackColor = System.Drawing.Color.Black
        Me.lednMatchTotal.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednMatchTotal.FontSize = 60
        Me.lednMatchTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednMatchTotal.Location = New System.Drawing.Point(149, 139)
        Me.lednMatchTotal.MaxValue = CType(9, Long)
        Me.lednMatchTotal.Name = "lednMatchTotal"
        Me.lednMatchTotal.PaddingHoriz = 5
        Me.lednMatchTotal.PaddingVertical = 5
        Me.lednMatchTotal.Size = New System.Drawing.Size(43, 70)
        Me.lednMatchTotal.Spacing = 10
        Me.lednMatchTotal.TabIndex = 3
        Me.lednMatchTotal.Text = "8"
        '
        'txtEvent
        '
        Me.txtEvent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEvent.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvent.Location = New System.Drawing.Point(245, 124)
        Me.txtEvent.Multiline = True
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.Size = New System.Drawing.Size(462, 35)
        Me.txtEvent.TabIndex = 1
        Me.txtEvent.Text = "Amateur Women's Doubles"
        Me.txtEvent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lednGame
        '
        Me.lednGame.BackColor = System.Drawing.Color.Black
        Me.lednGame.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednGame.FontSize = 60
        Me.lednGame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednGame.Location = New System.Drawing.Point(455, 252)
        Me.lednGame.MaxValue = CType(9, Long)
        Me.lednGame.Name = "lednGame"
        Me.lednGame.PaddingHoriz = 5
        Me.lednGame.PaddingVertical = 5
        Me.lednGame.Size = New System.Drawing.Size(43, 70)
        Me.lednGame.Spacing = 10
        Me.lednGame.TabIndex = 7
        Me.lednGame.Text = "8"
        '
        'lednScoreV
        '
        Me.lednScoreV.BackColor = System.Drawing.Color.Black
        Me.lednScoreV.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreV.FontSize = 65
        Me.lednScoreV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreV.Location = New System.Drawing.Point(811, 376)
        Me.lednScoreV.MaxValue = CType(99, Long)
        Me.lednScoreV.Name = "lednScoreV"
        Me.lednScoreV.PaddingHoriz = 5
        Me.lednScoreV.PaddingVertical = 5
        Me.lednScoreV.Size = New System.Drawing.Size(92, 75)
        Me.lednScoreV.Spacing = 10
        Me.lednScoreV.TabIndex = 12
        Me.lednScoreV.Text = "8"
        '
        'txtMessage
        '
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(185, 379)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(582, 35)
        Me.txtMessage.TabIndex = 11
        Me.txtMessage.Text = "This event sponsored by IFP Pro Tour Elite Wraps"
        Me.txtMessage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMatchSlash
        '
        Me.lblMatchSlash.BackColor = System.Drawing.Color.Transparent
        Me.lblMatchSlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatchSlash.ForeColor = System.Drawing.Color.White
        Me.lblMatchSlash.Location = New System.Drawing.Point(95, 138)
        Me.lblMatchSlash.Name = "lblMatchSlash"
        Me.lblMatchSlash.Size = New System.Drawing.Size(46, 76)
        Me.lblMatchSlash.TabIndex = 30
        Me.lblMatchSlash.Text = "/"
        Me.lblMatchSlash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(372, 184)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(209, 19)
        Me.lblCreatedBy.TabIndex = 31
        Me.lblCreatedBy.Text = "www.vendor.example"
        '
        'tmrReg
        '
        Me.tmrReg.Enabled = True
        Me.tmrReg.Interval = 240000
        '
        'tmrClocks
        '
        Me.tmrClocks.Enabled = True
        Me.tmrClocks.Interval = 50
        '
        'lednScoreH
        '
        Me.lednScoreH.BackColor = System.Drawing.Color.Black
        Me.lednScoreH.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreH.FontSize = 65
        Me.lednScoreH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreH.Location = New System.Drawing.Point(49, 376)
        Me.lednScoreH.MaxValue = CType(99, Long)
        Me.lednScoreH.Name = "lednScoreH"
        Me.lednScoreH.PaddingHoriz = 5
        Me.lednScoreH.PaddingVertical = 5
        Me.lednScoreH.Size = New System.Drawing.Size(92, 75)
        Me.lednScoreH.Spacing = 10
        Me.lednScoreH.TabIndex = 10
        Me.lednScoreH.Text = "8"
        '
        'lednShotClock
        '
        Me.lednShotClock.BackColor = System.Drawing.Color.Black
        Me.lednShotClock.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednShotClock.FontSize = 55
        Me.lednShotClock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednShotClock.Location = New System.Drawing.Point(525, 460)
        Me.lednShotClock.MaxValue = CType(99, Long)
        Me.lednShotClock.Name = "lednShotClock"
        Me.lednShotClock.PaddingHoriz = 5
        Me.lednShotClock.PaddingVertical = 5
        Me.lednShotClock.Size = New System.Drawing.Size(82, 65)
        Me.lednShotClock.Spacing = 10
        Me.lednShotClock.TabIndex = 14
        Me.lednShotClock.Text = "0"
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(211, 89)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(96, 30)
        Me.MyHighlight.TabIndex = 33
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        '
        'shpGamesWonV5
        '
        Me.shpGamesWonV5.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonV5.BorderWidth = 3
        Me.shpGamesWonV5.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonV5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonV5.Location = New System.Drawing.Point(893, 494)
        Me.shpGamesWonV5.Name = "shpGamesWonV5"
        Me.shpGamesWonV5.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonV5.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonV2
        '
        Me.shpGamesWonV2.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonV2.BorderWidth = 3
        Me.shpGamesWonV2.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonV2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonV2.Location = New System.Drawing.Point(779, 494)
        Me.shpGamesWonV2.Name = "shpGamesWonV2"
        Me.shpGamesWonV2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonV2.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonV3
        '
        Me.shpGamesWonV3.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonV3.BorderWidth = 3
        Me.shpGamesWonV3.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonV3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonV3.Location = New System.Drawing.Point(817, 494)
        Me.shpGamesWonV3.Name = "shpGamesWonV3"
        Me.shpGamesWonV3.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonV3.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonV4
        '
        Me.shpGamesWonV4.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonV4.BorderWidth = 3
        Me.shpGamesWonV4.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonV4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonV4.Location = New System.Drawing.Point(855, 494)
        Me.shpGamesWonV4.Name = "shpGamesWonV4"
        Me.shpGamesWonV4.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonV4.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonV1
        '
        Me.shpGamesWonV1.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonV1.BorderWidth = 3
        Me.shpGamesWonV1.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonV1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonV1.Location = New System.Drawing.Point(741, 494)
        Me.shpGamesWonV1.Name = "shpGamesWonV1"
        Me.shpGamesWonV1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonV1.Size = New System.Drawing.Size(30, 30)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpGamesWonH1, Me.shpGamesWonH4, Me.shpGamesWonH3, Me.shpGamesWonH2, Me.shpGamesWonH5, Me.shpGamesWonV1, Me.shpGamesWonV4, Me.shpGamesWonV3, Me.shpGamesWonV2, Me.shpGamesWonV5})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 34
        Me.ShapeContainer1.TabStop = False
        '
        'shpGamesWonH1
        '
        Me.shpGamesWonH1.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonH1.BorderWidth = 3
        Me.shpGamesWonH1.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonH1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonH1.Location = New System.Drawing.Point(29, 494)
        Me.shpGamesWonH1.Name = "shpGamesWonH1"
        Me.shpGamesWonH1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonH1.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonH4
        '
        Me.shpGamesWonH4.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonH4.BorderWidth = 3
        Me.shpGamesWonH4.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonH4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonH4.Location = New System.Drawing.Point(143, 494)
        Me.shpGamesWonH4.Name = "shpGamesWonH4"
        Me.shpGamesWonH4.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonH4.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonH3
        '
        Me.shpGamesWonH3.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonH3.BorderWidth = 3
        Me.shpGamesWonH3.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonH3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonH3.Location = New System.Drawing.Point(105, 494)
        Me.shpGamesWonH3.Name = "shpGamesWonH3"
        Me.shpGamesWonH3.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonH3.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonH2
        '
        Me.shpGamesWonH2.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonH2.BorderWidth = 3
        Me.shpGamesWonH2.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonH2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonH2.Location = New System.Drawing.Point(67, 494)
        Me.shpGamesWonH2.Name = "shpGamesWonH2"
        Me.shpGamesWonH2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonH2.Size = New System.Drawing.Size(30, 30)
        '
        'shpGamesWonH5
        '
        Me.shpGamesWonH5.BorderColor = System.Drawing.Color.Black
        Me.shpGamesWonH5.BorderWidth = 3
        Me.shpGamesWonH5.FillColor = System.Drawing.Color.Red
        Me.shpGamesWonH5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGamesWonH5.Location = New System.Drawing.Point(181, 494)
        Me.shpGamesWonH5.Name = "shpGamesWonH5"
        Me.shpGamesWonH5.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGamesWonH5.Size = New System.Drawing.Size(30, 30)
        '
        'lednPlace
        '
        Me.lednPlace.BackColor = System.Drawing.Color.Black
        Me.lednPlace.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednPlace.FontSize = 60
        Me.lednPlace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPlace.Location = New System.Drawing.Point(809, 139)
        Me.lednPlace.MaxValue = CType(9, Long)
        Me.lednPlace.Name = "lednPlace"
        Me.lednPlace.PaddingHoriz = 5
        Me.lednPlace.PaddingVertical = 5
        Me.lednPlace.Size = New System.Drawing.Size(43, 70)
        Me.lednPlace.Spacing = 10
        Me.lednPlace.TabIndex = 4
        Me.lednPlace.Text = "8"
        '
        'lednTable
        '
        Me.lednTable.BackColor = System.Drawing.Color.Black
        Me.lednTable.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednTable.FontSize = 55
        Me.lednTable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednTable.Location = New System.Drawing.Point(326, 460)
        Me.lednTable.MaxValue = CType(9, Long)
        Me.lednTable.Name = "lednTable"
        Me.lednTable.PaddingHoriz = 5
        Me.lednTable.PaddingVertical = 5
        Me.lednTable.Size = New System.Drawing.Size(41, 65)
        Me.lednTable.Spacing = 10
        Me.lednTable.TabIndex = 13
        Me.lednTable.Text = "0"
        '
        'lblTable
        '
        Me.lblTable.AutoSize = True
        Me.lblTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTable.ForeColor = System.Drawing.Color.White
        Me.lblTable.Location = New System.Drawing.Point(294, 424)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(105, 32)
        Me.lblTable.TabIndex = 36
        Me.lblTable.Text = "TABLE"
        '
        'frmScoreboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.lblTable)
        Me.Controls.Add(Me.lednTable)
        Me.Controls.Add(Me.lednPlace)
        Me.Controls.Add(Me.lednMatchTotal)
        Me.Controls.Add(Me.lednMatchCur)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.lednShotClock)
        Me.Controls.Add(Me.txtTeamVisitor2)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lednScoreV)
        Me.Controls.Add(Me.lednScoreH)
        Me.Controls.Add(Me.lednGame)
        Me.Controls.Add(Me.txtEvent)
        Me.Controls.Add(Me.txtTeamVisitor1)
        Me.Controls.Add(Me.txtTeamHome2)
        Me.Controls.Add(Me.txtTeamHome1)
        Me.Controls.Add(Me.picTeamLogoV)
        Me.Controls.Add(Me.picTeamLogoH)
        Me.Controls.Add(Me.txtTournament)
        Me.Controls.Add(Me.lblShotClock)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblGame)
        Me.Controls.Add(Me.lblGamesWonV)
        Me.Controls.Add(Me.lblGamesWonH)
        Me.Controls.Add(Me.lblScoreVisitor)
        Me.Controls.Add(Me.lblScoreHome)
        Me.Controls.Add(Me.lblEvent)
        Me.Controls.Add(Me.lblPlace)
        Me.Controls.Add(Me.lblTournament)
        Me.Controls.Add(Me.lblMatch)
        Me.Controls.Add(Me.lblMatchSlash)
        Me.Controls.Add(Me.lblTeamNameV)
        Me.Controls.Add(Me.lblTeamNameH)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmScoreboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scoreboard - Foosball Table Scoreboard"
        CType(Me.picTeamLogoH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMatch As System.Windows.Forms.Label
    Friend WithEvents lblTournament As System.Windows.Forms.Label
    Friend WithEvents lblPlace As System.Windows.Forms.Label
    Friend WithEvents lblEvent As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameH As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameV As System.Windows.Forms.Label
    Friend WithEvents lblScoreHome As System.Windows.Forms.Label
    Friend WithEvents lblScoreVisitor As System.Windows.Forms.Label
    Friend WithEvents lblGamesWonH As System.Windows.Forms.Label
    Friend WithEvents lblGamesWonV As System.Windows.Forms.Label
    Friend WithEvents lblGame As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblShotClock As System.Windows.Forms.Label
    Friend WithEvents txtTournament As System.Windows.Forms.TextBox
    Friend WithEvents picTeamLogoH As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamLogoV As System.Windows.Forms.PictureBox
    Friend WithEvents txtTeamHome1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTeamHome2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTeamVisitor2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTeamVisitor1 As System.Windows.Forms.TextBox
    Friend WithEvents lednMatchCur As MD.LED.LEDNumber
    Friend WithEvents lednMatchTotal As MD.LED.LEDNumber
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents lednGame As MD.LED.LEDNumber
    Friend WithEvents lednScoreV As MD.LED.LEDNumber
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblMatchSlash As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents tmrReg As System.Windows.Forms.Timer
    Friend WithEvents tmrClocks As System.Windows.Forms.Timer
    Friend WithEvents lednScoreH As MD.LED.LEDNumber
    Friend WithEvents lednShotClock As MD.LED.LEDNumber
    Friend WithEvents MyHighlight As MD.Common.Highlight
    Friend WithEvents shpGamesWonV5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonV2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonV3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonV4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonV1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpGamesWonH1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonH4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonH3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonH2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGamesWonH5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lednPlace As MD.LED.LEDNumber
    Friend WithEvents lednTable As MD.LED.LEDNumber
    Friend WithEvents lblTable As System.Windows.Forms.Label

End Class
