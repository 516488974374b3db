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
        Me.LblName = New System.Windows.Forms.Label()
        Me.lblWname = New System.Windows.Forms.Label()
        Me.LblEName = New System.Windows.Forms.Label()
        Me.LblSname = New System.Windows.Forms.Label()
        Me.StatusArea = New System.Windows.Forms.RichTextBox()
        Me.BidBox = New System.Windows.Forms.GroupBox()
        Me.GBoxTricks = New System.Windows.Forms.GroupBox()
        Me.CmdNextTrick = New System.Windows.Forms.Button()
        Me.RBTricks7 = New System.Windows.Forms.RadioButton()
        Me.RBTricks8 = New System.Windows.Forms.RadioButton()
        Me.RBTricks9 = New System.Windows.Forms.RadioButton()
        Me.RBTricks10 = New System.Windows.Forms.RadioButton()
        Me.RBTricks11 = New System.Windows.Forms.RadioButton()
        Me.RBTricks12 = New System.Windows.Forms.RadioButton()
        Me.RBTricks6 = New System.Windows.Forms.RadioButton()
        Me.RBTricks5 = New System.Windows.Forms.RadioButton()
        Me.RBTricks4 = New System.Windows.Forms.RadioButton()
        Me.RBTricks3 = New System.Windows.Forms.RadioButton()
        Me.RBTricks2 = New System.Windows.Forms.RadioButton()
        Me.RBTricks1 = New System.Windows.Forms.RadioButton()
        Me.BtnMakeBid = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBNoTrumps = New System.Windows.Forms.RadioButton()
        Me.RBHearts = New System.Windows.Forms.RadioButton()
        Me.RBSpades = New System.Windows.Forms.RadioButton()
        Me.RBClubs = New System.Windows.Forms.RadioButton()
        Me.RBDiamonds = New System.Windows.Forms.RadioButton()
        Me.RBIpass = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblWTeamScore = New System.Windows.Forms.Label()
        Me.LblWTeamTricks = New System.Windows.Forms.Label()
        Me.LblWteamBid = New System.Windows.Forms.Label()
        Me.LblYourTeamScore = New System.Windows.Forms.Label()
        Me.LblYourTeamTricks = New System.Windows.Forms.Label()
        Me.LblPTeamBid = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTargetScoreII = New System.Windows.Forms.Label()
        Me.LblRndNumber = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblTargetScore = New System.Windows.Forms.Label()
        Me.LblTheirTeam = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblYourTeam = New System.Windows.Forms.Label()
        Me.LblETricks = New System.Windows.Forms.Label()
        Me.LblBidE = New System.Windows.Forms.Label()
        Me.LblNTricks = New System.Windows.Forms.Label()
        Me.LblBidN = New System.Windows.Forms.Label()
        Me.LblWTricks = New System.Windows.Forms.Label()
        Me.LblWBid = New System.Windows.Forms.Label()
        Me.LblPTricks = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PlayF2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpF1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BidEuchreHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewGamesOneAndLostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EraseGameStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblTrumps = New System.Windows.Forms.Label()
        Me.LblPBid = New System.Windows.Forms.Label()
        Me.BidBox.SuspendLayout()
        Me.GBoxTricks.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.BackColor = System.Drawing.Color.PeachPuff
        Me.LblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblName.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblName.ForeColor = System.Drawing.Color.Black
        Me.LblName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblName.Location = New System.Drawing.Point(217, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(119, 21)
        Me.LblName.TabIndex = 282
        Me.LblName.Text = "Player's Partner"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWname
        '
        Me.lblWname.AutoSize = True
        Me.lblWname.BackColor = System.Drawing.Color.Coral
        Me.lblWname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWname.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWname.ForeColor = System.Drawing.Color.Black
        Me.lblWname.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWname.Location = New System.Drawing.Point(0, 28)
        Me.lblWname.Name = "lblWname"
        Me.lblWname.Size = New System.Drawing.Size(108, 21)
        Me.lblWname.TabIndex = 283
        Me.lblWname.Text = "Left Opponent"
        Me.lblWname.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEName
        '
        Me.LblEName.AutoSize = True
        Me.LblEName.BackColor = System.Drawing.Color.Cyan
        Me.LblEName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblEName.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEName.ForeColor = System.Drawing.Color.Black
        Me.LblEName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblEName.Location = New System.Drawing.Point(696, 29)
        Me.LblEName.Name = "LblEName"
        Me.LblEName.Size = New System.Drawing.Size(119, 21)
        Me.LblEName.TabIndex = 284
        Me.LblEName.Text = "Right Opponent"
        Me.LblEName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblSname
        '
        Me.LblSname.AutoSize = True
        Me.LblSname.BackColor = System.Drawing.Color.Gold
        Me.LblSname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSname.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSname.ForeColor = System.Drawing.Color.Black
        Me.LblSname.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblSname.Location = New System.Drawing.Point(282, 535)
        Me.LblSname.Name = "LblSname"
        Me.LblSname.Size = New System.Drawing.Size(54, 21)
        Me.LblSname.TabIndex = 287
        Me.LblSname.Text = "Player"
        Me.LblSname.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StatusArea
        '
        Me.StatusArea.BackColor = System.Drawing.Color.DarkBlue
        Me.StatusArea.CausesValidation = False
        Me.StatusArea.DetectUrls = False
        Me.StatusArea.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusArea.ForeColor = System.Drawing.Color.Cyan
        Me.StatusArea.Location = New System.Drawing.Point(-1, 664)
        Me.StatusArea.Name = "StatusArea"
        Me.StatusArea.ReadOnly = True
        Me.StatusArea.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.StatusArea.Size = New System.Drawing.Size(879, 77)
        Me.StatusArea.TabIndex = 290
        Me.StatusArea.Text = ""
        '
        'BidBox
        '
        Me.BidBox.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BidBox.Controls.Add(Me.GBoxTricks)
        Me.BidBox.Controls.Add(Me.BtnMakeBid)
        Me.BidBox.Controls.Add(Me.GroupBox1)
        Me.BidBox.Controls.Add(Me.RBIpass)
        Me.BidBox.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BidBox.Location = New System.Drawing.Point(282, 155)
        Me.BidBox.Name = "BidBox"
        Me.BidBox.Size = New System.Drawing.Size(285, 377)
        Me.BidBox.TabIndex = 301
        Me.BidBox.TabStop = False
        Me.BidBox.Text = "Make your Bid please"
        Me.BidBox.Visible = False
        '
        'GBoxTricks
        '
        Me.GBoxTricks.Controls.Add(Me.RBTricks7)
        Me.GBoxTricks.Controls.Add(Me.RBTricks8)
        Me.GBoxTricks.Controls.Add(Me.RBTricks9)
        Me.GBoxTricks.Controls.Add(Me.RBTricks10)
        Me.GBoxTricks.Controls.Add(Me.RBTricks11)
        Me.GBoxTricks.Controls.Add(Me.RBTricks12)
        Me.GBoxTricks.Controls.Add(Me.RBTricks6)
        Me.GBoxTricks.Controls.Add(Me.RBTricks5)
        Me.GBoxTricks.Controls.Add(Me.RBTricks4)
        Me.GBoxTricks.Controls.Add(Me.RBTricks3)
        Me.GBoxTricks.Controls.Add(Me.RBTricks2)
        Me.GBoxTricks.Controls.Add(Me.RBTricks1)
        Me.GBoxTricks.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBoxTricks.Location = New System.Drawing.Point(19, 56)
        Me.GBoxTricks.Name = "GBoxTricks"
        Me.GBoxTricks.Size = New System.Drawing.Size(245, 177)
        Me.GBoxTricks.TabIndex = 5
        Me.GBoxTricks.TabStop = False
        Me.GBoxTricks.Text = "Click Tricks"
        '
        'CmdNextTrick
        '
        Me.CmdNextTrick.AutoSize = True
        Me.CmdNextTrick.BackColor = System.Drawing.Color.Lime
        Me.CmdNextTrick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdNextTrick.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNextTrick.ForeColor = System.Drawing.Color.Black
        Me.CmdNextTrick.Location = New System.Drawing.Point(350, 320)
        Me.CmdNextTrick.Name = "CmdNextTrick"
        Me.CmdNextTrick.Size = New System.Drawing.Size(101, 30)
        Me.CmdNextTrick.TabIndex = 304
        Me.CmdNextTrick.Text = "Ca&rry On"
        Me.CmdNextTrick.UseVisualStyleBackColor = False
        Me.CmdNextTrick.Visible = False
        '
        'RBTricks7
        '
        Me.RBTricks7.AutoSize = True
        Me.RBTricks7.Location = New System.Drawing.Point(119, 21)
        Me.RBTricks7.Name = "RBTricks7"
        Me.RBTricks7.Size = New System.Drawing.Size(97, 19)
        Me.RBTricks7.TabIndex = 0
        Me.RBTricks7.TabStop = True
        Me.RBTricks7.Text = "Seven Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks7, "Click to make 7 tricks")
        Me.RBTricks7.UseVisualStyleBackColor = True
        '
        'RBTricks8
        '
        Me.RBTricks8.AutoSize = True
        Me.RBTricks8.Location = New System.Drawing.Point(119, 46)
        Me.RBTricks8.Name = "RBTricks8"
        Me.RBTricks8.Size = New System.Drawing.Size(94, 19)
        Me.RBTricks8.TabIndex = 0
        Me.RBTricks8.TabStop = True
        Me.RBTricks8.Text = "Eight Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks8, "Click to make 8 tricks")
        Me.RBTricks8.UseVisualStyleBackColor = True
        '
        'RBTricks9
        '
        Me.RBTricks9.AutoSize = True
        Me.RBTricks9.Location = New System.Drawing.Point(119, 71)
        Me.RBTricks9.Name = "RBTricks9"
        Me.RBTricks9.Size = New System.Drawing.Size(91, 19)
        Me.RBTricks9.TabIndex = 0
        Me.RBTricks9.TabStop = True
        Me.RBTricks9.Text = "Nine Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks9, "Click to make 9 tricks")
        Me.RBTricks9.UseVisualStyleBackColor = True
        '
        'RBTricks10
        '
        Me.RBTricks10.AutoSize = True
        Me.RBTricks10.Location = New System.Drawing.Point(119, 96)
        Me.RBTricks10.Name = "RBTricks10"
        Me.RBTricks10.Size = New System.Drawing.Size(85, 19)
        Me.RBTricks10.TabIndex = 0
        Me.RBTricks10.TabStop = True
        Me.RBTricks10.Text = "Ten Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks10, "Click to make 10 tricks")
        Me.RBTricks10.UseVisualStyleBackColor = True
        '
        'RBTricks11
        '
        Me.RBTricks11.AutoSize = True
        Me.RBTricks11.Location = New System.Drawing.Point(119, 121)
        Me.RBTricks11.Name = "RBTricks11"
        Me.RBTricks11.Size = New System.Drawing.Size(100, 19)
        Me.RBTricks11.TabIndex = 0
        Me.RBTricks11.TabStop = True
        Me.RBTricks11.Text = "Eleven Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks11, "Click to make 11 tricks")
        Me.RBTricks11.UseVisualStyleBackColor = True
        '
        'RBTricks12
        '
        Me.RBTricks12.AutoSize = True
        Me.RBTricks12.Location = New System.Drawing.Point(119, 146)
        Me.RBTricks12.Name = "RBTricks12"
        Me.RBTricks12.Size = New System.Drawing.Size(101, 19)
        Me.RBTricks12.TabIndex = 0
        Me.RBTricks12.TabStop = True
        Me.RBTricks12.Text = "Twelve Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks12, "Click here to take all the tricks")
        Me.RBTricks12.UseVisualStyleBackColor = True
        '
        'RBTricks6
        '
        Me.RBTricks6.AutoSize = True
        Me.RBTricks6.Location = New System.Drawing.Point(7, 146)
        Me.RBTricks6.Name = "RBTricks6"
        Me.RBTricks6.Size = New System.Drawing.Size(83, 19)
        Me.RBTricks6.TabIndex = 0
        Me.RBTricks6.TabStop = True
        Me.RBTricks6.Text = "Six Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks6, "Click to make 6 tricks")
        Me.RBTricks6.UseVisualStyleBackColor = True
        '
        'RBTricks5
        '
        Me.RBTricks5.AutoSize = True
        Me.RBTricks5.Location = New System.Drawing.Point(7, 121)
        Me.RBTricks5.Name = "RBTricks5"
        Me.RBTricks5.Size = New System.Drawing.Size(87, 19)
        Me.RBTricks5.TabIndex = 0
        Me.RBTricks5.TabStop = True
        Me.RBTricks5.Text = "Five Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks5, "Click to make 5 tricks")
        Me.RBTricks5.UseVisualStyleBackColor = True
        '
        'RBTricks4
        '
        Me.RBTricks4.AutoSize = True
        Me.RBTricks4.Location = New System.Drawing.Point(7, 96)
        Me.RBTricks4.Name = "RBTricks4"
        Me.RBTricks4.Size = New System.Drawing.Size(91, 19)
        Me.RBTricks4.TabIndex = 0
        Me.RBTricks4.TabStop = True
        Me.RBTricks4.Text = "Four Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks4, "Click to make 4 tricks")
        Me.RBTricks4.UseVisualStyleBackColor = True
        '
        'RBTricks3
        '
        Me.RBTricks3.AutoSize = True
        Me.RBTricks3.Location = New System.Drawing.Point(7, 71)
        Me.RBTricks3.Name = "RBTricks3"
        Me.RBTricks3.Size = New System.Drawing.Size(98, 19)
        Me.RBTricks3.TabIndex = 0
        Me.RBTricks3.TabStop = True
        Me.RBTricks3.Text = "Three Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks3, "Click to make 3 tricks")
        Me.RBTricks3.UseVisualStyleBackColor = True
        '
        'RBTricks2
        '
        Me.RBTricks2.AutoSize = True
        Me.RBTricks2.Location = New System.Drawing.Point(7, 46)
        Me.RBTricks2.Name = "RBTricks2"
        Me.RBTricks2.Size = New System.Drawing.Size(86, 19)
        Me.RBTricks2.TabIndex = 0
        Me.RBTricks2.TabStop = True
        Me.RBTricks2.Text = "Two Tricks"
        Me.ToolTip1.SetToolTip(Me.RBTricks2, "Click to make 2 tricks")
        Me.RBTricks2.UseVisualStyleBackColor = True
        '
        'RBTricks1
        '
        Me.RBTricks1.AutoSize = True
        Me.RBTricks1.Location = New System.Drawing.Point(7, 21)
        Me.RBTricks1.Name = "RBTricks1"
        Me.RBTricks1.Size = New System.Drawing.Size(82, 19)
        Me.RBTricks1.TabIndex = 0
        Me.RBTricks1.TabStop = True
        Me.RBTricks1.Text = "One Trick"
        Me.ToolTip1.SetToolTip(Me.RBTricks1, "Click to make 1 tricks")
        Me.RBTricks1.UseVisualStyleBackColor = True
        '
        'BtnMakeBid
        '
        Me.BtnMakeBid.AutoSize = True
        Me.BtnMakeBid.BackColor = System.Drawing.Color.Gold
        Me.BtnMakeBid.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMakeBid.Location = New System.Drawing.Point(100, 348)
        Me.BtnMakeBid.Name = "BtnMakeBid"
        Me.BtnMakeBid.Size = New System.Drawing.Size(87, 24)
        Me.BtnMakeBid.TabIndex = 7
        Me.BtnMakeBid.Text = "Make Bid"
        Me.ToolTip1.SetToolTip(Me.BtnMakeBid, "Click here to make your bid")
        Me.BtnMakeBid.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBNoTrumps)
        Me.GroupBox1.Controls.Add(Me.RBHearts)
        Me.GroupBox1.Controls.Add(Me.RBSpades)
        Me.GroupBox1.Controls.Add(Me.RBClubs)
        Me.GroupBox1.Controls.Add(Me.RBDiamonds)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 239)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(245, 109)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Click Tricks"
        '
        'RBNoTrumps
        '
        Me.RBNoTrumps.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RBNoTrumps.Font = New System.Drawing.Font("Times New Roman", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNoTrumps.Image = My.Resources.Resources.NT
        Me.RBNoTrumps.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBNoTrumps.Location = New System.Drawing.Point(31, 73)
        Me.RBNoTrumps.Name = "RBNoTrumps"
        Me.RBNoTrumps.Size = New System.Drawing.Size(169, 30)
        Me.RBNoTrumps.TabIndex = 1
        Me.RBNoTrumps.TabStop = True
        Me.RBNoTrumps.Text = "NO TRUMPS"
        Me.ToolTip1.SetToolTip(Me.RBNoTrumps, "Click here for No Trumps")
        Me.RBNoTrumps.UseVisualStyleBackColor = True
        '
        'RBHearts
        '
        Me.RBHearts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RBHearts.Image = CType(resources.GetObject("RBHearts.Image"), System.Drawing.Image)
        Me.RBHearts.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBHearts.Location = New System.Drawing.Point(7, 46)
        Me.RBHearts.Name = "RBHearts"
        Me.RBHearts.Size = New System.Drawing.Size(117, 19)
        Me.RBHearts.TabIndex = 0
        Me.RBHearts.TabStop = True
        Me.RBHearts.Text = "Hearts"
        Me.ToolTip1.SetToolTip(Me.RBHearts, "Click here to make Hearts Trumps")
        Me.RBHearts.UseVisualStyleBackColor = True
        '
        'RBSpades
        '
        Me.RBSpades.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RBSpades.Image = CType(resources.GetObject("RBSpades.Image"), System.Drawing.Image)
        Me.RBSpades.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBSpades.Location = New System.Drawing.Point(131, 46)
        Me.RBSpades.Name = "RBSpades"
        Me.RBSpades.Size = New System.Drawing.Size(101, 19)
        Me.RBSpades.TabIndex = 0
        Me.RBSpades.TabStop = True
        Me.RBSpades.Text = "Spades"
        Me.ToolTip1.SetToolTip(Me.RBSpades, "Click here to make Spades Trumps")
        Me.RBSpades.UseVisualStyleBackColor = True
        '
        'RBClubs
        '
        Me.RBClubs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RBClubs.Image = CType(resources.GetObject("RBClubs.Image"), System.Drawing.Image)
        Me.RBClubs.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBClubs.Location = New System.Drawing.Point(131, 21)
        Me.RBClubs.Name = "RBClubs"
        Me.RBClubs.Size = New System.Drawing.Size(101, 19)
        Me.RBClubs.TabIndex = 0
        Me.RBClubs.TabStop = True
        Me.RBClubs.Text = "Clubs"
        Me.ToolTip1.SetToolTip(Me.RBClubs, "Click here to make Clubs Trumps")
        Me.RBClubs.UseVisualStyleBackColor = True
        '
        'RBDiamonds
        '
        Me.RBDiamonds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RBDiamonds.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RBDiamonds.Image = CType(resources.GetObject("RBDiamonds.Image"), System.Drawing.Image)
        Me.RBDiamonds.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBDiamonds.Location = New System.Drawing.Point(7, 21)
        Me.RBDiamonds.Name = "RBDiamonds"
        Me.RBDiamonds.Size = New System.Drawing.Size(117, 19)
        Me.RBDiamonds.TabIndex = 0
        Me.RBDiamonds.TabStop = True
        Me.RBDiamonds.Text = "Diamonds"
        Me.ToolTip1.SetToolTip(Me.RBDiamonds, "Click here to make Diamonds trumps")
        Me.RBDiamonds.UseVisualStyleBackColor = True
        '
        'RBIpass
        '
        Me.RBIpass.AutoSize = True
        Me.RBIpass.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RBIpass.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBIpass.ForeColor = System.Drawing.Color.Black
        Me.RBIpass.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBIpass.Location = New System.Drawing.Point(85, 21)
        Me.RBIpass.Name = "RBIpass"
        Me.RBIpass.Size = New System.Drawing.Size(71, 18)
        Me.RBIpass.TabIndex = 4
        Me.RBIpass.TabStop = True
        Me.RBIpass.Text = "I PASS"
        Me.ToolTip1.SetToolTip(Me.RBIpass, "Click here to Pass")
        Me.RBIpass.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'LblWTeamScore
        '
        Me.LblWTeamScore.AutoSize = True
        Me.LblWTeamScore.BackColor = System.Drawing.Color.Coral
        Me.LblWTeamScore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWTeamScore.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWTeamScore.Location = New System.Drawing.Point(18, 245)
        Me.LblWTeamScore.Name = "LblWTeamScore"
        Me.LblWTeamScore.Size = New System.Drawing.Size(51, 18)
        Me.LblWTeamScore.TabIndex = 316
        Me.LblWTeamScore.Text = "Score"
        Me.ToolTip1.SetToolTip(Me.LblWTeamScore, "Game score of their team")
        '
        'LblWTeamTricks
        '
        Me.LblWTeamTricks.AutoSize = True
        Me.LblWTeamTricks.BackColor = System.Drawing.Color.Coral
        Me.LblWTeamTricks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWTeamTricks.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWTeamTricks.Location = New System.Drawing.Point(17, 200)
        Me.LblWTeamTricks.Name = "LblWTeamTricks"
        Me.LblWTeamTricks.Size = New System.Drawing.Size(52, 18)
        Me.LblWTeamTricks.TabIndex = 315
        Me.LblWTeamTricks.Text = "Tricks"
        Me.ToolTip1.SetToolTip(Me.LblWTeamTricks, "Hand tricks of their team")
        '
        'LblWteamBid
        '
        Me.LblWteamBid.AutoSize = True
        Me.LblWteamBid.BackColor = System.Drawing.Color.Coral
        Me.LblWteamBid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWteamBid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWteamBid.Location = New System.Drawing.Point(18, 171)
        Me.LblWteamBid.Name = "LblWteamBid"
        Me.LblWteamBid.Size = New System.Drawing.Size(36, 18)
        Me.LblWteamBid.TabIndex = 314
        Me.LblWteamBid.Text = "BID"
        Me.ToolTip1.SetToolTip(Me.LblWteamBid, "Hand bid of their team")
        '
        'LblYourTeamScore
        '
        Me.LblYourTeamScore.AutoSize = True
        Me.LblYourTeamScore.BackColor = System.Drawing.Color.Gold
        Me.LblYourTeamScore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblYourTeamScore.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYourTeamScore.Location = New System.Drawing.Point(18, 108)
        Me.LblYourTeamScore.Name = "LblYourTeamScore"
        Me.LblYourTeamScore.Size = New System.Drawing.Size(51, 18)
        Me.LblYourTeamScore.TabIndex = 310
        Me.LblYourTeamScore.Text = "Score"
        Me.ToolTip1.SetToolTip(Me.LblYourTeamScore, "Your team's game score")
        '
        'LblYourTeamTricks
        '
        Me.LblYourTeamTricks.AutoSize = True
        Me.LblYourTeamTricks.BackColor = System.Drawing.Color.Gold
        Me.LblYourTeamTricks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblYourTeamTricks.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYourTeamTricks.Location = New System.Drawing.Point(17, 66)
        Me.LblYourTeamTricks.Name = "LblYourTeamTricks"
        Me.LblYourTeamTricks.Size = New System.Drawing.Size(52, 18)
        Me.LblYourTeamTricks.TabIndex = 309
        Me.LblYourTeamTricks.Text = "Tricks"
        Me.ToolTip1.SetToolTip(Me.LblYourTeamTricks, "Hand tricks of their team")
        '
        'LblPTeamBid
        '
        Me.LblPTeamBid.AutoSize = True
        Me.LblPTeamBid.BackColor = System.Drawing.Color.Gold
        Me.LblPTeamBid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPTeamBid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPTeamBid.Location = New System.Drawing.Point(17, 37)
        Me.LblPTeamBid.Name = "LblPTeamBid"
        Me.LblPTeamBid.Size = New System.Drawing.Size(36, 18)
        Me.LblPTeamBid.TabIndex = 308
        Me.LblPTeamBid.Text = "BID"
        Me.ToolTip1.SetToolTip(Me.LblPTeamBid, "Hand Bid of your team")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LimeGreen
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = My.Resources.Resources.NOSUITIMAGE
        Me.PictureBox1.Location = New System.Drawing.Point(709, 464)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 68)
        Me.PictureBox1.TabIndex = 306
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Current Trumps")
        '
        'LblTargetScoreII
        '
        Me.LblTargetScoreII.AutoSize = True
        Me.LblTargetScoreII.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LblTargetScoreII.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTargetScoreII.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTargetScoreII.ForeColor = System.Drawing.Color.Black
        Me.LblTargetScoreII.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblTargetScoreII.Location = New System.Drawing.Point(714, 567)
        Me.LblTargetScoreII.Name = "LblTargetScoreII"
        Me.LblTargetScoreII.Size = New System.Drawing.Size(117, 20)
        Me.LblTargetScoreII.TabIndex = 309
        Me.LblTargetScoreII.Text = "Target Score"
        Me.LblTargetScoreII.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LblTargetScoreII, "Your current Target Score")
        '
        'LblRndNumber
        '
        Me.LblRndNumber.AutoSize = True
        Me.LblRndNumber.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LblRndNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRndNumber.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRndNumber.ForeColor = System.Drawing.Color.Black
        Me.LblRndNumber.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblRndNumber.Location = New System.Drawing.Point(713, 538)
        Me.LblRndNumber.Name = "LblRndNumber"
        Me.LblRndNumber.Size = New System.Drawing.Size(132, 20)
        Me.LblRndNumber.TabIndex = 310
        Me.LblRndNumber.Text = "Round Number"
        Me.LblRndNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LblRndNumber, "Number of hands played")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LblTargetScore)
        Me.Panel1.Controls.Add(Me.LblWTeamScore)
        Me.Panel1.Controls.Add(Me.LblWTeamTricks)
        Me.Panel1.Controls.Add(Me.LblWteamBid)
        Me.Panel1.Controls.Add(Me.LblTheirTeam)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.LblYourTeamScore)
        Me.Panel1.Controls.Add(Me.LblYourTeamTricks)
        Me.Panel1.Controls.Add(Me.LblPTeamBid)
        Me.Panel1.Controls.Add(Me.LblYourTeam)
        Me.Panel1.Location = New System.Drawing.Point(696, 157)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 278)
        Me.Panel1.TabIndex = 302
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 263)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 320
        Me.Label3.Text = "=======================" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 222)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 13)
        Me.Label2.TabIndex = 319
        Me.Label2.Text = "=======================" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "=======================" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblTargetScore
        '
        Me.LblTargetScore.AutoSize = True
        Me.LblTargetScore.BackColor = System.Drawing.Color.SpringGreen
        Me.LblTargetScore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTargetScore.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTargetScore.Location = New System.Drawing.Point(13, 745)
        Me.LblTargetScore.Name = "LblTargetScore"
        Me.LblTargetScore.Size = New System.Drawing.Size(115, 20)
        Me.LblTargetScore.TabIndex = 317
        Me.LblTargetScore.Text = "Target Score"
        '
        'LblTheirTeam
        '
        Me.LblTheirTeam.AutoSize = True
        Me.LblTheirTeam.BackColor = System.Drawing.Color.Coral
        Me.LblTheirTeam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTheirTeam.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTheirTeam.Location = New System.Drawing.Point(17, 139)
        Me.LblTheirTeam.Name = "LblTheirTeam"
        Me.LblTheirTeam.Size = New System.Drawing.Size(102, 20)
        Me.LblTheirTeam.TabIndex = 313
        Me.LblTheirTeam.Text = "Their Team"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 723)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 13)
        Me.Label8.TabIndex = 312
        Me.Label8.Text = "=======================" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 13)
        Me.Label7.TabIndex = 311
        Me.Label7.Text = "=======================" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblYourTeam
        '
        Me.LblYourTeam.AutoSize = True
        Me.LblYourTeam.BackColor = System.Drawing.Color.Gold
        Me.LblYourTeam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblYourTeam.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYourTeam.Location = New System.Drawing.Point(13, 3)
        Me.LblYourTeam.Name = "LblYourTeam"
        Me.LblYourTeam.Size = New System.Drawing.Size(99, 20)
        Me.LblYourTeam.TabIndex = 307
        Me.LblYourTeam.Text = "Your Team"
        '
        'LblETricks
        '
        Me.LblETricks.AutoSize = True
        Me.LblETricks.BackColor = System.Drawing.Color.Cyan
        Me.LblETricks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblETricks.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblETricks.Location = New System.Drawing.Point(696, 62)
        Me.LblETricks.Name = "LblETricks"
        Me.LblETricks.Size = New System.Drawing.Size(58, 20)
        Me.LblETricks.TabIndex = 305
        Me.LblETricks.Text = "Tricks"
        '
        'LblBidE
        '
        Me.LblBidE.AutoSize = True
        Me.LblBidE.BackColor = System.Drawing.Color.Cyan
        Me.LblBidE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBidE.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBidE.Location = New System.Drawing.Point(730, 95)
        Me.LblBidE.Name = "LblBidE"
        Me.LblBidE.Size = New System.Drawing.Size(41, 20)
        Me.LblBidE.TabIndex = 304
        Me.LblBidE.Text = "BID"
        '
        'LblNTricks
        '
        Me.LblNTricks.AutoSize = True
        Me.LblNTricks.BackColor = System.Drawing.Color.PeachPuff
        Me.LblNTricks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNTricks.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNTricks.Location = New System.Drawing.Point(367, 29)
        Me.LblNTricks.Name = "LblNTricks"
        Me.LblNTricks.Size = New System.Drawing.Size(58, 20)
        Me.LblNTricks.TabIndex = 302
        Me.LblNTricks.Text = "Tricks"
        '
        'LblBidN
        '
        Me.LblBidN.AutoSize = True
        Me.LblBidN.BackColor = System.Drawing.Color.PeachPuff
        Me.LblBidN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBidN.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBidN.Location = New System.Drawing.Point(517, 29)
        Me.LblBidN.Name = "LblBidN"
        Me.LblBidN.Size = New System.Drawing.Size(41, 20)
        Me.LblBidN.TabIndex = 301
        Me.LblBidN.Text = "BID"
        '
        'LblWTricks
        '
        Me.LblWTricks.AutoSize = True
        Me.LblWTricks.BackColor = System.Drawing.Color.Coral
        Me.LblWTricks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWTricks.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWTricks.Location = New System.Drawing.Point(0, 62)
        Me.LblWTricks.Name = "LblWTricks"
        Me.LblWTricks.Size = New System.Drawing.Size(62, 20)
        Me.LblWTricks.TabIndex = 299
        Me.LblWTricks.Text = "Tricks"
        '
        'LblWBid
        '
        Me.LblWBid.AutoSize = True
        Me.LblWBid.BackColor = System.Drawing.Color.Coral
        Me.LblWBid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWBid.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWBid.Location = New System.Drawing.Point(34, 95)
        Me.LblWBid.Name = "LblWBid"
        Me.LblWBid.Size = New System.Drawing.Size(41, 20)
        Me.LblWBid.TabIndex = 297
        Me.LblWBid.Text = "BID"
        '
        'LblPTricks
        '
        Me.LblPTricks.AutoSize = True
        Me.LblPTricks.BackColor = System.Drawing.Color.Gold
        Me.LblPTricks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPTricks.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPTricks.Location = New System.Drawing.Point(400, 537)
        Me.LblPTricks.Name = "LblPTricks"
        Me.LblPTricks.Size = New System.Drawing.Size(58, 20)
        Me.LblPTricks.TabIndex = 5
        Me.LblPTricks.Text = "Tricks"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Turquoise
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayF2ToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpF1ToolStripMenuItem, Me.GameStatisticsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(877, 24)
        Me.MenuStrip1.TabIndex = 303
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PlayF2ToolStripMenuItem
        '
        Me.PlayF2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.PlayF2ToolStripMenuItem.Name = "PlayF2ToolStripMenuItem"
        Me.PlayF2ToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.PlayF2ToolStripMenuItem.Text = "Play -F2"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.OptionsToolStripMenuItem.Text = "Options -F4"
        '
        'HelpF1ToolStripMenuItem
        '
        Me.HelpF1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BidEuchreHelpToolStripMenuItem})
        Me.HelpF1ToolStripMenuItem.Name = "HelpF1ToolStripMenuItem"
        Me.HelpF1ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.HelpF1ToolStripMenuItem.Text = "Help - F1"
        '
        'BidEuchreHelpToolStripMenuItem
        '
        Me.BidEuchreHelpToolStripMenuItem.Name = "BidEuchreHelpToolStripMenuItem"
        Me.BidEuchreHelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.BidEuchreHelpToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.BidEuchreHelpToolStripMenuItem.Text = "Bid Euchre Help"
        '
        'GameStatisticsToolStripMenuItem
        '
        Me.GameStatisticsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewGamesOneAndLostToolStripMenuItem, Me.EraseGameStatisticsToolStripMenuItem})
        Me.GameStatisticsToolStripMenuItem.Name = "GameStatisticsToolStripMenuItem"
        Me.GameStatisticsToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.GameStatisticsToolStripMenuItem.Text = "Game Statistics"
        '
        'ViewGamesOneAndLostToolStripMenuItem
        '
        Me.ViewGamesOneAndLostToolStripMenuItem.Name = "ViewGamesOneAndLostToolStripMenuItem"
        Me.ViewGamesOneAndLostToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ViewGamesOneAndLostToolStripMenuItem.Text = "View games one and lost"
        '
        'EraseGameStatisticsToolStripMenuItem
        '
        Me.EraseGameStatisticsToolStripMenuItem.Name = "EraseGameStatisticsToolStripMenuItem"
        Me.EraseGameStatisticsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.EraseGameStatisticsToolStripMenuItem.Text = "Erase game statistics"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'LblTrumps
        '
        Me.LblTrumps.AutoSize = True
        Me.LblTrumps.BackColor = System.Drawing.Color.Gold
        Me.LblTrumps.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTrumps.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrumps.Location = New System.Drawing.Point(707, 445)
        Me.LblTrumps.Name = "LblTrumps"
        Me.LblTrumps.Size = New System.Drawing.Size(58, 16)
        Me.LblTrumps.TabIndex = 305
        Me.LblTrumps.Text = "Trumps"
        Me.LblTrumps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LblTrumps, "Trumps this round")
        '
        'LblPBid
        '
        Me.LblPBid.AutoSize = True
        Me.LblPBid.BackColor = System.Drawing.Color.Gold
        Me.LblPBid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPBid.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPBid.Location = New System.Drawing.Point(517, 538)
        Me.LblPBid.Name = "LblPBid"
        Me.LblPBid.Size = New System.Drawing.Size(41, 20)
        Me.LblPBid.TabIndex = 307
        Me.LblPBid.Text = "BID"
        '
        'Table
        '
        Me.AcceptButton = Me.CmdNextTrick
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(877, 739)
        Me.Controls.Add(Me.LblRndNumber)
        Me.Controls.Add(Me.LblTargetScoreII)
        Me.Controls.Add(Me.LblPBid)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblTrumps)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusArea)
        Me.Controls.Add(Me.LblSname)
        Me.Controls.Add(Me.LblEName)
        Me.Controls.Add(Me.lblWname)
        Me.Controls.Add(Me.LblName)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LblETricks)
        Me.Controls.Add(Me.LblPTricks)
        Me.Controls.Add(Me.LblBidE)
        Me.Controls.Add(Me.LblWBid)
        Me.Controls.Add(Me.LblWTricks)
        Me.Controls.Add(Me.LblNTricks)
        Me.Controls.Add(Me.LblBidN)
        Me.Controls.Add(Me.BidBox)
        Me.Controls.Add(Me.CmdNextTrick)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Table"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bid EuchreII"
        Me.BidBox.ResumeLayout(False)
        Me.BidBox.PerformLayout()
        Me.GBoxTricks.ResumeLayout(False)
        Me.GBoxTricks.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents lblWname As System.Windows.Forms.Label
    Friend WithEvents LblEName As System.Windows.Forms.Label
    Friend WithEvents LblSname As System.Windows.Forms.Label
    Friend WithEvents StatusArea As System.Windows.Forms.RichTextBox
    Friend WithEvents BidBox As System.Windows.Forms.GroupBox
    Friend WithEvents RBIpass As System.Windows.Forms.RadioButton
    Friend WithEvents GBoxTricks As System.Windows.Forms.GroupBox
    Friend WithEvents RBTricks7 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks8 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks9 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks10 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks11 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks12 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks6 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks5 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTricks1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBNoTrumps As System.Windows.Forms.RadioButton
    Friend WithEvents RBHearts As System.Windows.Forms.RadioButton
    Friend WithEvents RBSpades As System.Windows.Forms.RadioButton
    Friend WithEvents RBClubs As System.Windows.Forms.RadioButton
    Friend WithEvents RBDiamonds As System.Windows.Forms.RadioButton
    Friend WithEvents BtnMakeBid As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblPTricks As System.Windows.Forms.Label
    Friend WithEvents LblWTricks As System.Windows.Forms.Label
    Friend WithEvents LblWBid As System.Windows.Forms.Label
    Friend WithEvents LblBidN As System.Windows.Forms.Label
    Friend WithEvents LblNTricks As System.Windows.Forms.Label
    Friend WithEvents LblETricks As System.Windows.Forms.Label
    Friend WithEvents LblBidE As System.Windows.Forms.Label
    Friend WithEvents LblTargetScore As System.Windows.Forms.Label
    Friend WithEvents LblWTeamScore As System.Windows.Forms.Label
    Friend WithEvents LblWTeamTricks As System.Windows.Forms.Label
    Friend WithEvents LblWteamBid As System.Windows.Forms.Label
    Friend WithEvents LblTheirTeam As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblYourTeamScore As System.Windows.Forms.Label
    Friend WithEvents LblYourTeamTricks As System.Windows.Forms.Label
    Friend WithEvents LblPTeamBid As System.Windows.Forms.Label
    Friend WithEvents LblYourTeam As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PlayF2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmdNextTrick As System.Windows.Forms.Button
    Friend WithEvents LblTrumps As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblPBid As System.Windows.Forms.Label
    Friend WithEvents LblTargetScoreII As System.Windows.Forms.Label
    Friend WithEvents LblRndNumber As System.Windows.Forms.Label
    Friend WithEvents HelpF1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BidEuchreHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameStatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewGamesOneAndLostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EraseGameStatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
