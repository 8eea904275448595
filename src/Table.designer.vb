<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Table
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Table))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpF1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewCardsPlayedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecialOfferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSTrumps = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSTarget = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSGenInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSRndNum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSTricks = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblWinston = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblStock = New System.Windows.Forms.Label()
        Me.LblPlayer = New System.Windows.Forms.Label()
        Me.BtnSortSame = New System.Windows.Forms.Button()
        Me.CmdSort = New System.Windows.Forms.Button()
        Me.GroupBoxTricks = New System.Windows.Forms.GroupBox()
        Me.LblLastMeldW = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblGameScoreW = New System.Windows.Forms.Label()
        Me.LblTotalMeldsW = New System.Windows.Forms.Label()
        Me.LblTotTricksW = New System.Windows.Forms.Label()
        Me.LblLastTrickW = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblLastMeldP = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblGameScoreP = New System.Windows.Forms.Label()
        Me.LblTotalMeldsP = New System.Windows.Forms.Label()
        Me.LblTotalTricksP = New System.Windows.Forms.Label()
        Me.LblLastTrickP = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblPScores = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Dummy = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxTricks.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Dummy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 27)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 61)
        Me.PictureBox1.TabIndex = 110
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.MidnightBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpF1ToolStripMenuItem, Me.ViewCardsPlayedToolStripMenuItem, Me.GameStatisticsToolStripMenuItem, Me.SpecialOfferToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 111
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.PlayToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue
        Me.NewGameToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.OptionsToolStripMenuItem.Text = "Options - F4"
        '
        'HelpF1ToolStripMenuItem
        '
        Me.HelpF1ToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.HelpF1ToolStripMenuItem.Name = "HelpF1ToolStripMenuItem"
        Me.HelpF1ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpF1ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.HelpF1ToolStripMenuItem.Text = "Help - F1"
        '
        'ViewCardsPlayedToolStripMenuItem
        '
        Me.ViewCardsPlayedToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.ViewCardsPlayedToolStripMenuItem.Name = "ViewCardsPlayedToolStripMenuItem"
        Me.ViewCardsPlayedToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ViewCardsPlayedToolStripMenuItem.Size = New System.Drawing.Size(138, 20)
        Me.ViewCardsPlayedToolStripMenuItem.Text = "View Cards Played - F5"
        '
        'GameStatisticsToolStripMenuItem
        '
        Me.GameStatisticsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewStatisticsToolStripMenuItem, Me.DeleteStatisticsToolStripMenuItem})
        Me.GameStatisticsToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.GameStatisticsToolStripMenuItem.Name = "GameStatisticsToolStripMenuItem"
        Me.GameStatisticsToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.GameStatisticsToolStripMenuItem.Text = "Game Statistics"
        '
        'ViewStatisticsToolStripMenuItem
        '
        Me.ViewStatisticsToolStripMenuItem.Name = "ViewStatisticsToolStripMenuItem"
        Me.ViewStatisticsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ViewStatisticsToolStripMenuItem.Text = "View Statistics"
        '
        'DeleteStatisticsToolStripMenuItem
        '
        Me.DeleteStatisticsToolStripMenuItem.Name = "DeleteStatisticsToolStripMenuItem"
        Me.DeleteStatisticsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.DeleteStatisticsToolStripMenuItem.Text = "Delete Statistics"
        '
        'SpecialOfferToolStripMenuItem
        '
        Me.SpecialOfferToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.SpecialOfferToolStripMenuItem.Name = "SpecialOfferToolStripMenuItem"
        Me.SpecialOfferToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.SpecialOfferToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.SpecialOfferToolStripMenuItem.Text = "Special Offer - F6"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.SandyBrown
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSTrumps, Me.TSTarget, Me.TSGenInfo, Me.TSRndNum, Me.TSTricks})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 688)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 24)
        Me.StatusStrip1.TabIndex = 112
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSTrumps
        '
        Me.TSTrumps.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSTrumps.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSTrumps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSTrumps.Name = "TSTrumps"
        Me.TSTrumps.Size = New System.Drawing.Size(53, 19)
        Me.TSTrumps.Text = "Trumps"
        Me.TSTrumps.ToolTipText = "Current Trumps"
        '
        'TSTarget
        '
        Me.TSTarget.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSTarget.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSTarget.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSTarget.Name = "TSTarget"
        Me.TSTarget.Size = New System.Drawing.Size(83, 19)
        Me.TSTarget.Text = "Target Score"
        Me.TSTarget.ToolTipText = "The current Target Score"
        '
        'TSGenInfo
        '
        Me.TSGenInfo.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TSGenInfo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSGenInfo.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.TSGenInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSGenInfo.Name = "TSGenInfo"
        Me.TSGenInfo.Size = New System.Drawing.Size(127, 19)
        Me.TSGenInfo.Text = "General Information"
        Me.TSGenInfo.ToolTipText = "General information and instructions"
        '
        'TSRndNum
        '
        Me.TSRndNum.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSRndNum.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSRndNum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSRndNum.Name = "TSRndNum"
        Me.TSRndNum.Size = New System.Drawing.Size(69, 19)
        Me.TSRndNum.Text = "Round No."
        Me.TSRndNum.ToolTipText = "Are you on round 1 or two"
        '
        'TSTricks
        '
        Me.TSTricks.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSTricks.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSTricks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSTricks.Name = "TSTricks"
        Me.TSTricks.Size = New System.Drawing.Size(61, 19)
        Me.TSTricks.Text = "Trick No."
        Me.TSTricks.ToolTipText = "Number of tricks played"
        '
        'LblWinston
        '
        Me.LblWinston.AutoSize = True
        Me.LblWinston.BackColor = System.Drawing.Color.AliceBlue
        Me.LblWinston.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblWinston.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWinston.ForeColor = System.Drawing.Color.Black
        Me.LblWinston.Location = New System.Drawing.Point(0, 91)
        Me.LblWinston.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblWinston.Name = "LblWinston"
        Me.LblWinston.Size = New System.Drawing.Size(65, 16)
        Me.LblWinston.TabIndex = 113
        Me.LblWinston.Text = "Winston"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Gold
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 163)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.TabIndex = 114
        Me.Label9.Text = "UpCard"
        '
        'LblStock
        '
        Me.LblStock.AutoSize = True
        Me.LblStock.BackColor = System.Drawing.Color.Gold
        Me.LblStock.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStock.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStock.ForeColor = System.Drawing.Color.Black
        Me.LblStock.Location = New System.Drawing.Point(0, 411)
        Me.LblStock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblStock.Name = "LblStock"
        Me.LblStock.Size = New System.Drawing.Size(51, 16)
        Me.LblStock.TabIndex = 115
        Me.LblStock.Text = "Stock:"
        '
        'LblPlayer
        '
        Me.LblPlayer.AutoSize = True
        Me.LblPlayer.BackColor = System.Drawing.Color.LightBlue
        Me.LblPlayer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPlayer.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlayer.ForeColor = System.Drawing.Color.Black
        Me.LblPlayer.Location = New System.Drawing.Point(0, 585)
        Me.LblPlayer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlayer.Name = "LblPlayer"
        Me.LblPlayer.Size = New System.Drawing.Size(53, 16)
        Me.LblPlayer.TabIndex = 116
        Me.LblPlayer.Text = "Player"
        '
        'BtnSortSame
        '
        Me.BtnSortSame.BackColor = System.Drawing.Color.PaleGreen
        Me.BtnSortSame.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSortSame.Location = New System.Drawing.Point(0, 606)
        Me.BtnSortSame.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BtnSortSame.Name = "BtnSortSame"
        Me.BtnSortSame.Size = New System.Drawing.Size(86, 23)
        Me.BtnSortSame.TabIndex = 117
        Me.BtnSortSame.Text = "Sort Sets"
        Me.BtnSortSame.UseVisualStyleBackColor = False
        Me.BtnSortSame.Visible = False
        '
        'CmdSort
        '
        Me.CmdSort.BackColor = System.Drawing.Color.PaleGreen
        Me.CmdSort.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSort.Location = New System.Drawing.Point(0, 635)
        Me.CmdSort.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CmdSort.Name = "CmdSort"
        Me.CmdSort.Size = New System.Drawing.Size(86, 23)
        Me.CmdSort.TabIndex = 118
        Me.CmdSort.Text = "Sort Suits"
        Me.CmdSort.UseVisualStyleBackColor = False
        Me.CmdSort.Visible = False
        '
        'GroupBoxTricks
        '
        Me.GroupBoxTricks.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBoxTricks.Controls.Add(Me.LblLastMeldW)
        Me.GroupBoxTricks.Controls.Add(Me.Label18)
        Me.GroupBoxTricks.Controls.Add(Me.LblGameScoreW)
        Me.GroupBoxTricks.Controls.Add(Me.LblTotalMeldsW)
        Me.GroupBoxTricks.Controls.Add(Me.LblTotTricksW)
        Me.GroupBoxTricks.Controls.Add(Me.LblLastTrickW)
        Me.GroupBoxTricks.Controls.Add(Me.Label6)
        Me.GroupBoxTricks.Controls.Add(Me.Label5)
        Me.GroupBoxTricks.Controls.Add(Me.Label4)
        Me.GroupBoxTricks.Controls.Add(Me.Label3)
        Me.GroupBoxTricks.Controls.Add(Me.Label2)
        Me.GroupBoxTricks.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTricks.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxTricks.Location = New System.Drawing.Point(646, 212)
        Me.GroupBoxTricks.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBoxTricks.Name = "GroupBoxTricks"
        Me.GroupBoxTricks.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBoxTricks.Size = New System.Drawing.Size(138, 176)
        Me.GroupBoxTricks.TabIndex = 119
        Me.GroupBoxTricks.TabStop = False
        Me.GroupBoxTricks.Text = "Current Scores"
        '
        'LblLastMeldW
        '
        Me.LblLastMeldW.BackColor = System.Drawing.Color.MidnightBlue
        Me.LblLastMeldW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLastMeldW.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastMeldW.ForeColor = System.Drawing.Color.Yellow
        Me.LblLastMeldW.Location = New System.Drawing.Point(75, 93)
        Me.LblLastMeldW.Name = "LblLastMeldW"
        Me.LblLastMeldW.Size = New System.Drawing.Size(38, 16)
        Me.LblLastMeldW.TabIndex = 15
        Me.LblLastMeldW.Text = "0"
        Me.LblLastMeldW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(12, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 15)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Last Meld:"
        '
        'LblGameScoreW
        '
        Me.LblGameScoreW.BackColor = System.Drawing.Color.Navy
        Me.LblGameScoreW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblGameScoreW.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGameScoreW.ForeColor = System.Drawing.Color.Yellow
        Me.LblGameScoreW.Location = New System.Drawing.Point(75, 147)
        Me.LblGameScoreW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGameScoreW.Name = "LblGameScoreW"
        Me.LblGameScoreW.Size = New System.Drawing.Size(53, 16)
        Me.LblGameScoreW.TabIndex = 13
        Me.LblGameScoreW.Text = "0"
        Me.LblGameScoreW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotalMeldsW
        '
        Me.LblTotalMeldsW.BackColor = System.Drawing.Color.Navy
        Me.LblTotalMeldsW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTotalMeldsW.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalMeldsW.ForeColor = System.Drawing.Color.Yellow
        Me.LblTotalMeldsW.Location = New System.Drawing.Point(75, 123)
        Me.LblTotalMeldsW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalMeldsW.Name = "LblTotalMeldsW"
        Me.LblTotalMeldsW.Size = New System.Drawing.Size(38, 16)
        Me.LblTotalMeldsW.TabIndex = 12
        Me.LblTotalMeldsW.Text = "0"
        Me.LblTotalMeldsW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotTricksW
        '
        Me.LblTotTricksW.BackColor = System.Drawing.Color.DarkBlue
        Me.LblTotTricksW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTotTricksW.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotTricksW.ForeColor = System.Drawing.Color.Yellow
        Me.LblTotTricksW.Location = New System.Drawing.Point(75, 63)
        Me.LblTotTricksW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotTricksW.Name = "LblTotTricksW"
        Me.LblTotTricksW.Size = New System.Drawing.Size(38, 16)
        Me.LblTotTricksW.TabIndex = 11
        Me.LblTotTricksW.Text = "0"
        Me.LblTotTricksW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLastTrickW
        '
        Me.LblLastTrickW.BackColor = System.Drawing.Color.Navy
        Me.LblLastTrickW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLastTrickW.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastTrickW.ForeColor = System.Drawing.Color.Yellow
        Me.LblLastTrickW.Location = New System.Drawing.Point(75, 35)
        Me.LblLastTrickW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLastTrickW.Name = "LblLastTrickW"
        Me.LblLastTrickW.Size = New System.Drawing.Size(38, 16)
        Me.LblLastTrickW.TabIndex = 10
        Me.LblLastTrickW.Text = "0"
        Me.LblLastTrickW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 145)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 19)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Game:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Melds:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tricks:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 35)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Last Trick:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(48, 18)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Winston"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox1.Controls.Add(Me.LblLastMeldP)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.LblGameScoreP)
        Me.GroupBox1.Controls.Add(Me.LblTotalMeldsP)
        Me.GroupBox1.Controls.Add(Me.LblTotalTricksP)
        Me.GroupBox1.Controls.Add(Me.LblLastTrickP)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.LblPScores)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(646, 394)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(138, 176)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Current Scores"
        '
        'LblLastMeldP
        '
        Me.LblLastMeldP.BackColor = System.Drawing.Color.MidnightBlue
        Me.LblLastMeldP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLastMeldP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastMeldP.ForeColor = System.Drawing.Color.Yellow
        Me.LblLastMeldP.Location = New System.Drawing.Point(74, 92)
        Me.LblLastMeldP.Name = "LblLastMeldP"
        Me.LblLastMeldP.Size = New System.Drawing.Size(38, 16)
        Me.LblLastMeldP.TabIndex = 15
        Me.LblLastMeldP.Text = "0"
        Me.LblLastMeldP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Last Meld:"
        '
        'LblGameScoreP
        '
        Me.LblGameScoreP.BackColor = System.Drawing.Color.Navy
        Me.LblGameScoreP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblGameScoreP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGameScoreP.ForeColor = System.Drawing.Color.Yellow
        Me.LblGameScoreP.Location = New System.Drawing.Point(74, 148)
        Me.LblGameScoreP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGameScoreP.Name = "LblGameScoreP"
        Me.LblGameScoreP.Size = New System.Drawing.Size(53, 16)
        Me.LblGameScoreP.TabIndex = 13
        Me.LblGameScoreP.Text = "0"
        Me.LblGameScoreP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotalMeldsP
        '
        Me.LblTotalMeldsP.BackColor = System.Drawing.Color.Navy
        Me.LblTotalMeldsP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTotalMeldsP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalMeldsP.ForeColor = System.Drawing.Color.Yellow
        Me.LblTotalMeldsP.Location = New System.Drawing.Point(74, 123)
        Me.LblTotalMeldsP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalMeldsP.Name = "LblTotalMeldsP"
        Me.LblTotalMeldsP.Size = New System.Drawing.Size(38, 16)
        Me.LblTotalMeldsP.TabIndex = 12
        Me.LblTotalMeldsP.Text = "0"
        Me.LblTotalMeldsP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotalTricksP
        '
        Me.LblTotalTricksP.BackColor = System.Drawing.Color.DarkBlue
        Me.LblTotalTricksP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTotalTricksP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalTricksP.ForeColor = System.Drawing.Color.Yellow
        Me.LblTotalTricksP.Location = New System.Drawing.Point(74, 63)
        Me.LblTotalTricksP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalTricksP.Name = "LblTotalTricksP"
        Me.LblTotalTricksP.Size = New System.Drawing.Size(38, 16)
        Me.LblTotalTricksP.TabIndex = 11
        Me.LblTotalTricksP.Text = "0"
        Me.LblTotalTricksP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLastTrickP
        '
        Me.LblLastTrickP.BackColor = System.Drawing.Color.Navy
        Me.LblLastTrickP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLastTrickP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastTrickP.ForeColor = System.Drawing.Color.Yellow
        Me.LblLastTrickP.Location = New System.Drawing.Point(74, 35)
        Me.LblLastTrickP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLastTrickP.Name = "LblLastTrickP"
        Me.LblLastTrickP.Size = New System.Drawing.Size(38, 16)
        Me.LblLastTrickP.TabIndex = 10
        Me.LblLastTrickP.Text = "0"
        Me.LblLastTrickP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(12, 145)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 19)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Game:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(12, 123)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Melds:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(8, 63)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Tricks:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(8, 35)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(69, 15)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Last Trick:"
        '
        'LblPScores
        '
        Me.LblPScores.AutoSize = True
        Me.LblPScores.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPScores.ForeColor = System.Drawing.Color.Black
        Me.LblPScores.Location = New System.Drawing.Point(48, 18)
        Me.LblPScores.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPScores.Name = "LblPScores"
        Me.LblPScores.Size = New System.Drawing.Size(43, 15)
        Me.LblPScores.TabIndex = 5
        Me.LblPScores.Text = "Player"
        '
        'Dummy
        '
        Me.Dummy.BackColor = System.Drawing.Color.Transparent
        Me.Dummy.Image = CType(resources.GetObject("Dummy.Image"), System.Drawing.Image)
        Me.Dummy.Location = New System.Drawing.Point(568, 388)
        Me.Dummy.Name = "Dummy"
        Me.Dummy.Size = New System.Drawing.Size(71, 96)
        Me.Dummy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Dummy.TabIndex = 121
        Me.Dummy.TabStop = False
        Me.Dummy.Visible = False
        '
        'Table
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 712)
        Me.Controls.Add(Me.Dummy)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxTricks)
        Me.Controls.Add(Me.CmdSort)
        Me.Controls.Add(Me.BtnSortSame)
        Me.Controls.Add(Me.LblPlayer)
        Me.Controls.Add(Me.LblStock)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LblWinston)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Table"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bezique"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxTricks.ResumeLayout(False)
        Me.GroupBoxTricks.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Dummy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LblWinston As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblStock As System.Windows.Forms.Label
    Friend WithEvents LblPlayer As System.Windows.Forms.Label
    Friend WithEvents BtnSortSame As System.Windows.Forms.Button
    Friend WithEvents CmdSort As System.Windows.Forms.Button
    Friend WithEvents GroupBoxTricks As System.Windows.Forms.GroupBox
    Friend WithEvents LblLastMeldW As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblGameScoreW As System.Windows.Forms.Label
    Friend WithEvents LblTotalMeldsW As System.Windows.Forms.Label
    Friend WithEvents LblTotTricksW As System.Windows.Forms.Label
    Friend WithEvents LblLastTrickW As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLastMeldP As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblGameScoreP As System.Windows.Forms.Label
    Friend WithEvents LblTotalMeldsP As System.Windows.Forms.Label
    Friend WithEvents LblTotalTricksP As System.Windows.Forms.Label
    Friend WithEvents LblLastTrickP As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LblPScores As System.Windows.Forms.Label
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpF1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewCardsPlayedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameStatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialOfferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSTrumps As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSTarget As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSGenInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSRndNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSTricks As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Dummy As System.Windows.Forms.PictureBox
    Friend WithEvents ViewStatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteStatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
