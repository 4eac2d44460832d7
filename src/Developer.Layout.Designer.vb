Partial Class Developer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Developer))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LOAD_BUTTON = New System.Windows.Forms.Button()
        Me.DevelopButton = New System.Windows.Forms.Button()
        Me.saveButton = New System.Windows.Forms.Button()
        Me.backButton = New System.Windows.Forms.Button()
        Me.FTM12 = New System.Windows.Forms.TextBox()
        Me.FTM11 = New System.Windows.Forms.TextBox()
        Me.FTM10 = New System.Windows.Forms.TextBox()
        Me.FTM9 = New System.Windows.Forms.TextBox()
        Me.FTM8 = New System.Windows.Forms.TextBox()
        Me.FTM7 = New System.Windows.Forms.TextBox()
        Me.FTM6 = New System.Windows.Forms.TextBox()
        Me.FTM5 = New System.Windows.Forms.TextBox()
        Me.FTM4 = New System.Windows.Forms.TextBox()
        Me.FTM3 = New System.Windows.Forms.TextBox()
        Me.FTM2 = New System.Windows.Forms.TextBox()
        Me.FTM1 = New System.Windows.Forms.TextBox()
        Me.FTA12 = New System.Windows.Forms.TextBox()
        Me.FTA11 = New System.Windows.Forms.TextBox()
        Me.FTA10 = New System.Windows.Forms.TextBox()
        Me.FTA9 = New System.Windows.Forms.TextBox()
        Me.FTA8 = New System.Windows.Forms.TextBox()
        Me.FTA7 = New System.Windows.Forms.TextBox()
        Me.FTA6 = New System.Windows.Forms.TextBox()
        Me.FTA5 = New System.Windows.Forms.TextBox()
        Me.FTA4 = New System.Windows.Forms.TextBox()
        Me.FTA3 = New System.Windows.Forms.TextBox()
        Me.FTA2 = New System.Windows.Forms.TextBox()
        Me.FTA1 = New System.Windows.Forms.TextBox()
        Me.ASSIST12 = New System.Windows.Forms.TextBox()
        Me.ASSIST11 = New System.Windows.Forms.TextBox()
        Me.ASSIST10 = New System.Windows.Forms.TextBox()
        Me.ASSIST9 = New System.Windows.Forms.TextBox()
        Me.ASSIST8 = New System.Windows.Forms.TextBox()
        Me.ASSIST7 = New System.Windows.Forms.TextBox()
        Me.ASSIST6 = New System.Windows.Forms.TextBox()
        Me.ASSIST5 = New System.Windows.Forms.TextBox()
        Me.ASSIST4 = New System.Windows.Forms.TextBox()
        Me.ASSIST3 = New System.Windows.Forms.TextBox()
        Me.ASSIST2 = New System.Windows.Forms.TextBox()
        Me.ASSIST1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FOUL12 = New System.Windows.Forms.TextBox()
        Me.STEAL12 = New System.Windows.Forms.TextBox()
        Me.BLOCK12 = New System.Windows.Forms.TextBox()
        Me.REB12 = New System.Windows.Forms.TextBox()
        Me.THREEM12 = New System.Windows.Forms.TextBox()
        Me.FGA12 = New System.Windows.Forms.TextBox()
        Me.FGM12 = New System.Windows.Forms.TextBox()
        Me.PPG12 = New System.Windows.Forms.TextBox()
        Me.player12 = New System.Windows.Forms.TextBox()
        Me.FOUL11 = New System.Windows.Forms.TextBox()
        Me.STEAL11 = New System.Windows.Forms.TextBox()
        Me.BLOCK11 = New System.Windows.Forms.TextBox()
        Me.REB11 = New System.Windows.Forms.TextBox()
        Me.THREEM11 = New System.Windows.Forms.TextBox()
        Me.FGA11 = New System.Windows.Forms.TextBox()
        Me.FGM11 = New System.Windows.Forms.TextBox()
        Me.PPG11 = New System.Windows.Forms.TextBox()
        Me.player11 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.FOUL10 = New System.Windows.Forms.TextBox()
        Me.STEAL10 = New System.Windows.Forms.TextBox()
        Me.BLOCK10 = New System.Windows.Forms.TextBox()
        Me.REB10 = New System.Windows.Forms.TextBox()
        Me.THREEM10 = New System.Windows.Forms.TextBox()
        Me.FGA10 = New System.Windows.Forms.TextBox()
        Me.FGM10 = New System.Windows.Forms.TextBox()
        Me.PPG10 = New System.Windows.Forms.TextBox()
        Me.player10 = New System.Windows.Forms.TextBox()
        Me.FOUL9 = New System.Windows.Forms.TextBox()
        Me.STEAL9 = New System.Windows.Forms.TextBox()
        Me.BLOCK9 = New System.Windows.Forms.TextBox()
        Me.REB9 = New System.Windows.Forms.TextBox()
        Me.THREEM9 = New System.Windows.Forms.TextBox()
        Me.FGA9 = New System.Windows.Forms.TextBox()
        Me.FGM9 = New System.Windows.Forms.TextBox()
        Me.PPG9 = New System.Windows.Forms.TextBox()
        Me.player9 = New System.Windows.Forms.TextBox()
        Me.FOUL8 = New System.Windows.Forms.TextBox()
        Me.STEAL8 = New System.Windows.Forms.TextBox()
        Me.BLOCK8 = New System.Windows.Forms.TextBox()
        Me.REB8 = New System.Windows.Forms.TextBox()
        Me.THREEM8 = New System.Windows.Forms.TextBox()
        Me.FGA8 = New System.Windows.Forms.TextBox()
        Me.FGM8 = New System.Windows.Forms.TextBox()
        Me.PPG8 = New System.Windows.Forms.TextBox()
        Me.player8 = New System.Windows.Forms.TextBox()
        Me.FOUL7 = New System.Windows.Forms.TextBox()
        Me.STEAL7 = New System.Windows.Forms.TextBox()
        Me.BLOCK7 = New System.Windows.Forms.TextBox()
        Me.REB7 = New System.Windows.Forms.TextBox()
        Me.THREEM7 = New System.Windows.Forms.TextBox()
        Me.FGA7 = New System.Windows.Forms.TextBox()
        Me.FGM7 = New System.Windows.Forms.TextBox()
        Me.PPG7 = New System.Windows.Forms.TextBox()
        Me.player7 = New System.Windows.Forms.TextBox()
        Me.FOUL6 = New System.Windows.Forms.TextBox()
        Me.STEAL6 = New System.Windows.Forms.TextBox()
        Me.BLOCK6 = New System.Windows.Forms.TextBox()
        Me.REB6 = New System.Windows.Forms.TextBox()
        Me.THREEM6 = New System.Windows.Forms.TextBox()
        Me.FGA6 = New System.Windows.Forms.TextBox()
        Me.FGM6 = New System.Windows.Forms.TextBox()
        Me.PPG6 = New System.Windows.Forms.TextBox()
        Me.player6 = New System.Windows.Forms.TextBox()
        Me.FOUL5 = New System.Windows.Forms.TextBox()
        Me.STEAL5 = New System.Windows.Forms.TextBox()
        Me.BLOCK5 = New System.Windows.Forms.TextBox()
        Me.REB5 = New System.Windows.Forms.TextBox()
        Me.THREEM5 = New System.Windows.Forms.TextBox()
        Me.FGA5 = New System.Windows.Forms.TextBox()
        Me.FGM5 = New System.Windows.Forms.TextBox()
        Me.PPG5 = New System.Windows.Forms.TextBox()
        Me.player5 = New System.Windows.Forms.TextBox()
        Me.FOUL4 = New System.Windows.Forms.TextBox()
        Me.STEAL4 = New System.Windows.Forms.TextBox()
        Me.BLOCK4 = New System.Windows.Forms.TextBox()
        Me.REB4 = New System.Windows.Forms.TextBox()
        Me.THREEM4 = New System.Windows.Forms.TextBox()
        Me.FGA4 = New System.Windows.Forms.TextBox()
        Me.FGM4 = New System.Windows.Forms.TextBox()
        Me.PPG4 = New System.Windows.Forms.TextBox()
        Me.player4 = New System.Windows.Forms.TextBox()
        Me.FOUL3 = New System.Windows.Forms.TextBox()
        Me.STEAL3 = New System.Windows.Forms.TextBox()
        Me.BLOCK3 = New System.Windows.Forms.TextBox()
        Me.REB3 = New System.Windows.Forms.TextBox()
        Me.THREEM3 = New System.Windows.Forms.TextBox()
        Me.FGA3 = New System.Windows.Forms.TextBox()
        Me.FGM3 = New System.Windows.Forms.TextBox()
        Me.PPG3 = New System.Windows.Forms.TextBox()
        Me.player3 = New System.Windows.Forms.TextBox()
        Me.FOUL2 = New System.Windows.Forms.TextBox()
        Me.STEAL2 = New System.Windows.Forms.TextBox()
        Me.BLOCK2 = New System.Windows.Forms.TextBox()
        Me.REB2 = New System.Windows.Forms.TextBox()
        Me.THREEM2 = New System.Windows.Forms.TextBox()
        Me.FGA2 = New System.Windows.Forms.TextBox()
        Me.FGM2 = New System.Windows.Forms.TextBox()
        Me.PPG2 = New System.Windows.Forms.TextBox()
        Me.player2 = New System.Windows.Forms.TextBox()
        Me.FOUL1 = New System.Windows.Forms.TextBox()
        Me.STEAL1 = New System.Windows.Forms.TextBox()
        Me.BLOCK1 = New System.Windows.Forms.TextBox()
        Me.REB1 = New System.Windows.Forms.TextBox()
        Me.THREEM1 = New System.Windows.Forms.TextBox()
        Me.FGA1 = New System.Windows.Forms.TextBox()
        Me.FGM1 = New System.Windows.Forms.TextBox()
        Me.PPG1 = New System.Windows.Forms.TextBox()
        Me.player1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22new = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MIN12 = New System.Windows.Forms.TextBox()
        Me.MIN11 = New System.Windows.Forms.TextBox()
        Me.MIN10 = New System.Windows.Forms.TextBox()
        Me.MIN9 = New System.Windows.Forms.TextBox()
        Me.MIN8 = New System.Windows.Forms.TextBox()
        Me.MIN7 = New System.Windows.Forms.TextBox()
        Me.MIN6 = New System.Windows.Forms.TextBox()
        Me.MIN5 = New System.Windows.Forms.TextBox()
        Me.MIN4 = New System.Windows.Forms.TextBox()
        Me.MIN3 = New System.Windows.Forms.TextBox()
        Me.MIN2 = New System.Windows.Forms.TextBox()
        Me.MIN1 = New System.Windows.Forms.TextBox()
        Me.THREEA12 = New System.Windows.Forms.TextBox()
        Me.THREEA11 = New System.Windows.Forms.TextBox()
        Me.THREEA10 = New System.Windows.Forms.TextBox()
        Me.THREEA9 = New System.Windows.Forms.TextBox()
        Me.THREEA8 = New System.Windows.Forms.TextBox()
        Me.THREEA7 = New System.Windows.Forms.TextBox()
        Me.THREEA6 = New System.Windows.Forms.TextBox()
        Me.THREEA5 = New System.Windows.Forms.TextBox()
        Me.THREEA4 = New System.Windows.Forms.TextBox()
        Me.THREEA3 = New System.Windows.Forms.TextBox()
        Me.THREEA2 = New System.Windows.Forms.TextBox()
        Me.THREEA1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RoadBG = New System.Windows.Forms.Label()
        Me.RoadAccent = New System.Windows.Forms.Panel()
        Me.P1POS = New System.Windows.Forms.Label()
        Me.P2POS = New System.Windows.Forms.Label()
        Me.P3POS = New System.Windows.Forms.Label()
        Me.P6POS = New System.Windows.Forms.Label()
        Me.P5POS = New System.Windows.Forms.Label()
        Me.P4POS = New System.Windows.Forms.Label()
        Me.P9POS = New System.Windows.Forms.Label()
        Me.P8POS = New System.Windows.Forms.Label()
        Me.P7POS = New System.Windows.Forms.Label()
        Me.P12POS = New System.Windows.Forms.Label()
        Me.P11POS = New System.Windows.Forms.Label()
        Me.P10POS = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Visitorteam = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Disclaimer = New System.Windows.Forms.Label()
        Me.GP = New System.Windows.Forms.Label()
        Me.GP12 = New System.Windows.Forms.TextBox()
        Me.GP11 = New System.Windows.Forms.TextBox()
        Me.GP10 = New System.Windows.Forms.TextBox()
        Me.GP9 = New System.Windows.Forms.TextBox()
        Me.GP8 = New System.Windows.Forms.TextBox()
        Me.GP7 = New System.Windows.Forms.TextBox()
        Me.GP6 = New System.Windows.Forms.TextBox()
        Me.GP5 = New System.Windows.Forms.TextBox()
        Me.GP4 = New System.Windows.Forms.TextBox()
        Me.GP3 = New System.Windows.Forms.TextBox()
        Me.GP2 = New System.Windows.Forms.TextBox()
        Me.GP1 = New System.Windows.Forms.TextBox()
        Me.PLNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TWOPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.THREEPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RoadAccent.SuspendLayout()
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LOAD_BUTTON
        '
        Me.LOAD_BUTTON.Location = New System.Drawing.Point(123, 348)
        Me.LOAD_BUTTON.Name = "LOAD_BUTTON"
        Me.LOAD_BUTTON.Size = New System.Drawing.Size(122, 30)
        Me.LOAD_BUTTON.TabIndex = 0
        Me.LOAD_BUTTON.Text = "LOAD"
        Me.LOAD_BUTTON.UseVisualStyleBackColor = True
        '
        'DevelopButton
        '
        Me.DevelopButton.Enabled = False
        Me.DevelopButton.Location = New System.Drawing.Point(251, 348)
        Me.DevelopButton.Name = "DevelopButton"
        Me.DevelopButton.Size = New System.Drawing.Size(174, 30)
        Me.DevelopButton.TabIndex = 212
        Me.DevelopButton.Text = "DEVELOP"
        Me.DevelopButton.UseVisualStyleBackColor = True
        '
        'saveButton
        '
        Me.saveButton.Location = New System.Drawing.Point(251, 309)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(174, 30)
        Me.saveButton.TabIndex = 213
        Me.saveButton.Text = "SAVE"
        Me.saveButton.UseVisualStyleBackColor = True
        Me.saveButton.Visible = False
        '
        'backButton
        '
        Me.backButton.Location = New System.Drawing.Point(431, 348)
        Me.backButton.Name = "backButton"
        Me.backButton.Size = New System.Drawing.Size(122, 30)
        Me.backButton.TabIndex = 214
        Me.backButton.Text = "BACK"
        Me.backButton.UseVisualStyleBackColor = True
        '
        'FTM12
        '
        Me.FTM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM12.Location = New System.Drawing.Point(367, 247)
        Me.FTM12.MaxLength = 4
        Me.FTM12.Name = "FTM12"
        Me.FTM12.Size = New System.Drawing.Size(30, 18)
        Me.FTM12.TabIndex = 161
        Me.FTM12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM12.Visible = False
        '
        'FTM11
        '
        Me.FTM11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM11.Location = New System.Drawing.Point(367, 226)
        Me.FTM11.MaxLength = 4
        Me.FTM11.Name = "FTM11"
        Me.FTM11.Size = New System.Drawing.Size(30, 18)
        Me.FTM11.TabIndex = 147
        Me.FTM11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM11.Visible = False
        '
        'FTM10
        '
        Me.FTM10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM10.Location = New System.Drawing.Point(367, 205)
        Me.FTM10.MaxLength = 4
        Me.FTM10.Name = "FTM10"
        Me.FTM10.Size = New System.Drawing.Size(30, 18)
        Me.FTM10.TabIndex = 133
        Me.FTM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM10.Visible = False
        '
        'FTM9
        '
        Me.FTM9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM9.Location = New System.Drawing.Point(367, 184)
        Me.FTM9.MaxLength = 4
        Me.FTM9.Name = "FTM9"
        Me.FTM9.Size = New System.Drawing.Size(30, 18)
        Me.FTM9.TabIndex = 119
        Me.FTM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM9.Visible = False
        '
        'FTM8
        '
        Me.FTM8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM8.Location = New System.Drawing.Point(367, 163)
        Me.FTM8.MaxLength = 4
        Me.FTM8.Name = "FTM8"
        Me.FTM8.Size = New System.Drawing.Size(30, 18)
        Me.FTM8.TabIndex = 105
        Me.FTM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM8.Visible = False
        '
        'FTM7
        '
        Me.FTM7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM7.Location = New System.Drawing.Point(367, 142)
        Me.FTM7.MaxLength = 4
        Me.FTM7.Name = "FTM7"
        Me.FTM7.Size = New System.Drawing.Size(30, 18)
        Me.FTM7.TabIndex = 91
        Me.FTM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM7.Visible = False
        '
        'FTM6
        '
        Me.FTM6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM6.Location = New System.Drawing.Point(367, 121)
        Me.FTM6.MaxLength = 4
        Me.FTM6.Name = "FTM6"
        Me.FTM6.Size = New System.Drawing.Size(30, 18)
        Me.FTM6.TabIndex = 77
        Me.FTM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM6.Visible = False
        '
        'FTM5
        '
        Me.FTM5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM5.Location = New System.Drawing.Point(367, 100)
        Me.FTM5.MaxLength = 4
        Me.FTM5.Name = "FTM5"
        Me.FTM5.Size = New System.Drawing.Size(30, 18)
        Me.FTM5.TabIndex = 63
        Me.FTM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM5.Visible = False
        '
        'FTM4
        '
        Me.FTM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM4.Location = New System.Drawing.Point(367, 79)
        Me.FTM4.MaxLength = 4
        Me.FTM4.Name = "FTM4"
        Me.FTM4.Size = New System.Drawing.Size(30, 18)
        Me.FTM4.TabIndex = 49
        Me.FTM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM4.Visible = False
        '
        'FTM3
        '
        Me.FTM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM3.Location = New System.Drawing.Point(367, 58)
        Me.FTM3.MaxLength = 4
        Me.FTM3.Name = "FTM3"
        Me.FTM3.Size = New System.Drawing.Size(30, 18)
        Me.FTM3.TabIndex = 35
        Me.FTM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM3.Visible = False
        '
        'FTM2
        '
        Me.FTM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM2.Location = New System.Drawing.Point(367, 37)
        Me.FTM2.MaxLength = 4
        Me.FTM2.Name = "FTM2"
        Me.FTM2.Size = New System.Drawing.Size(30, 18)
        Me.FTM2.TabIndex = 21
        Me.FTM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM2.Visible = False
        '
        'FTM1
        '
        Me.FTM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTM1.Location = New System.Drawing.Point(367, 16)
        Me.FTM1.MaxLength = 4
        Me.FTM1.Name = "FTM1"
        Me.FTM1.Size = New System.Drawing.Size(30, 18)
        Me.FTM1.TabIndex = 7
        Me.FTM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTM1.Visible = False
        '
        'FTA12
        '
        Me.FTA12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA12.Location = New System.Drawing.Point(399, 247)
        Me.FTA12.MaxLength = 4
        Me.FTA12.Name = "FTA12"
        Me.FTA12.Size = New System.Drawing.Size(30, 18)
        Me.FTA12.TabIndex = 162
        Me.FTA12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA12.Visible = False
        '
        'FTA11
        '
        Me.FTA11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA11.Location = New System.Drawing.Point(399, 226)
        Me.FTA11.MaxLength = 4
        Me.FTA11.Name = "FTA11"
        Me.FTA11.Size = New System.Drawing.Size(30, 18)
        Me.FTA11.TabIndex = 148
        Me.FTA11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA11.Visible = False
        '
        'FTA10
        '
        Me.FTA10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA10.Location = New System.Drawing.Point(399, 205)
        Me.FTA10.MaxLength = 4
        Me.FTA10.Name = "FTA10"
        Me.FTA10.Size = New System.Drawing.Size(30, 18)
        Me.FTA10.TabIndex = 134
        Me.FTA10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA10.Visible = False
        '
        'FTA9
        '
        Me.FTA9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA9.Location = New System.Drawing.Point(399, 184)
        Me.FTA9.MaxLength = 4
        Me.FTA9.Name = "FTA9"
        Me.FTA9.Size = New System.Drawing.Size(30, 18)
        Me.FTA9.TabIndex = 120
        Me.FTA9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA9.Visible = False
        '
        'FTA8
        '
        Me.FTA8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA8.Location = New System.Drawing.Point(399, 163)
        Me.FTA8.MaxLength = 4
        Me.FTA8.Name = "FTA8"
        Me.FTA8.Size = New System.Drawing.Size(30, 18)
        Me.FTA8.TabIndex = 106
        Me.FTA8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA8.Visible = False
        '
        'FTA7
        '
        Me.FTA7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA7.Location = New System.Drawing.Point(399, 142)
        Me.FTA7.MaxLength = 4
        Me.FTA7.Name = "FTA7"
        Me.FTA7.Size = New System.Drawing.Size(30, 18)
        Me.FTA7.TabIndex = 92
        Me.FTA7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA7.Visible = False
        '
        'FTA6
        '
        Me.FTA6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA6.Location = New System.Drawing.Point(399, 121)
        Me.FTA6.MaxLength = 4
        Me.FTA6.Name = "FTA6"
        Me.FTA6.Size = New System.Drawing.Size(30, 18)
        Me.FTA6.TabIndex = 78
        Me.FTA6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA6.Visible = False
        '
        'FTA5
        '
        Me.FTA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA5.Location = New System.Drawing.Point(399, 100)
        Me.FTA5.MaxLength = 4
        Me.FTA5.Name = "FTA5"
        Me.FTA5.Size = New System.Drawing.Size(30, 18)
        Me.FTA5.TabIndex = 64
        Me.FTA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA5.Visible = False
        '
        'FTA4
        '
        Me.FTA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA4.Location = New System.Drawing.Point(399, 79)
        Me.FTA4.MaxLength = 4
        Me.FTA4.Name = "FTA4"
        Me.FTA4.Size = New System.Drawing.Size(30, 18)
        Me.FTA4.TabIndex = 50
        Me.FTA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA4.Visible = False
        '
        'FTA3
        '
        Me.FTA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA3.Location = New System.Drawing.Point(399, 58)
        Me.FTA3.MaxLength = 4
        Me.FTA3.Name = "FTA3"
        Me.FTA3.Size = New System.Drawing.Size(30, 18)
        Me.FTA3.TabIndex = 36
        Me.FTA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA3.Visible = False
        '
        'FTA2
        '
        Me.FTA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA2.Location = New System.Drawing.Point(399, 37)
        Me.FTA2.MaxLength = 4
        Me.FTA2.Name = "FTA2"
        Me.FTA2.Size = New System.Drawing.Size(30, 18)
        Me.FTA2.TabIndex = 22
        Me.FTA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA2.Visible = False
        '
        'FTA1
        '
        Me.FTA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTA1.Location = New System.Drawing.Point(399, 16)
        Me.FTA1.MaxLength = 4
        Me.FTA1.Name = "FTA1"
        Me.FTA1.Size = New System.Drawing.Size(30, 18)
        Me.FTA1.TabIndex = 8
        Me.FTA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FTA1.Visible = False
        '
        'ASSIST12
        '
        Me.ASSIST12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST12.Location = New System.Drawing.Point(463, 247)
        Me.ASSIST12.MaxLength = 4
        Me.ASSIST12.Name = "ASSIST12"
        Me.ASSIST12.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST12.TabIndex = 164
        Me.ASSIST12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST12.Visible = False
        '
        'ASSIST11
        '
        Me.ASSIST11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST11.Location = New System.Drawing.Point(463, 226)
        Me.ASSIST11.MaxLength = 4
        Me.ASSIST11.Name = "ASSIST11"
        Me.ASSIST11.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST11.TabIndex = 150
        Me.ASSIST11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST11.Visible = False
        '
        'ASSIST10
        '
        Me.ASSIST10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST10.Location = New System.Drawing.Point(463, 205)
        Me.ASSIST10.MaxLength = 4
        Me.ASSIST10.Name = "ASSIST10"
        Me.ASSIST10.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST10.TabIndex = 136
        Me.ASSIST10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST10.Visible = False
        '
        'ASSIST9
        '
        Me.ASSIST9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST9.Location = New System.Drawing.Point(463, 184)
        Me.ASSIST9.MaxLength = 4
        Me.ASSIST9.Name = "ASSIST9"
        Me.ASSIST9.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST9.TabIndex = 122
        Me.ASSIST9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST9.Visible = False
        '
        'ASSIST8
        '
        Me.ASSIST8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST8.Location = New System.Drawing.Point(463, 163)
        Me.ASSIST8.MaxLength = 4
        Me.ASSIST8.Name = "ASSIST8"
        Me.ASSIST8.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST8.TabIndex = 108
        Me.ASSIST8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST8.Visible = False
        '
        'ASSIST7
        '
        Me.ASSIST7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST7.Location = New System.Drawing.Point(463, 142)
        Me.ASSIST7.MaxLength = 4
        Me.ASSIST7.Name = "ASSIST7"
        Me.ASSIST7.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST7.TabIndex = 94
        Me.ASSIST7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST7.Visible = False
        '
        'ASSIST6
        '
        Me.ASSIST6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST6.Location = New System.Drawing.Point(463, 121)
        Me.ASSIST6.MaxLength = 4
        Me.ASSIST6.Name = "ASSIST6"
        Me.ASSIST6.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST6.TabIndex = 80
        Me.ASSIST6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST6.Visible = False
        '
        'ASSIST5
        '
        Me.ASSIST5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST5.Location = New System.Drawing.Point(463, 100)
        Me.ASSIST5.MaxLength = 4
        Me.ASSIST5.Name = "ASSIST5"
        Me.ASSIST5.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST5.TabIndex = 66
        Me.ASSIST5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST5.Visible = False
        '
        'ASSIST4
        '
        Me.ASSIST4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST4.Location = New System.Drawing.Point(463, 79)
        Me.ASSIST4.MaxLength = 4
        Me.ASSIST4.Name = "ASSIST4"
        Me.ASSIST4.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST4.TabIndex = 52
        Me.ASSIST4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST4.Visible = False
        '
        'ASSIST3
        '
        Me.ASSIST3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST3.Location = New System.Drawing.Point(463, 58)
        Me.ASSIST3.MaxLength = 4
        Me.ASSIST3.Name = "ASSIST3"
        Me.ASSIST3.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST3.TabIndex = 38
        Me.ASSIST3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST3.Visible = False
        '
        'ASSIST2
        '
        Me.ASSIST2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST2.Location = New System.Drawing.Point(463, 37)
        Me.ASSIST2.MaxLength = 4
        Me.ASSIST2.Name = "ASSIST2"
        Me.ASSIST2.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST2.TabIndex = 24
        Me.ASSIST2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST2.Visible = False
        '
        'ASSIST1
        '
        Me.ASSIST1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ASSIST1.Location = New System.Drawing.Point(463, 16)
        Me.ASSIST1.MaxLength = 4
        Me.ASSIST1.Name = "ASSIST1"
        Me.ASSIST1.Size = New System.Drawing.Size(30, 18)
        Me.ASSIST1.TabIndex = 10
        Me.ASSIST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ASSIST1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(466, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 434
        Me.Label6.Text = "AST"
        '
        'FOUL12
        '
        Me.FOUL12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL12.Location = New System.Drawing.Point(559, 247)
        Me.FOUL12.MaxLength = 4
        Me.FOUL12.Name = "FOUL12"
        Me.FOUL12.Size = New System.Drawing.Size(30, 18)
        Me.FOUL12.TabIndex = 167
        Me.FOUL12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL12.Visible = False
        '
        'STEAL12
        '
        Me.STEAL12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL12.Location = New System.Drawing.Point(495, 247)
        Me.STEAL12.MaxLength = 4
        Me.STEAL12.Name = "STEAL12"
        Me.STEAL12.Size = New System.Drawing.Size(30, 18)
        Me.STEAL12.TabIndex = 165
        Me.STEAL12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL12.Visible = False
        '
        'BLOCK12
        '
        Me.BLOCK12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK12.Location = New System.Drawing.Point(527, 247)
        Me.BLOCK12.MaxLength = 4
        Me.BLOCK12.Name = "BLOCK12"
        Me.BLOCK12.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK12.TabIndex = 166
        Me.BLOCK12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK12.Visible = False
        '
        'REB12
        '
        Me.REB12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB12.Location = New System.Drawing.Point(431, 247)
        Me.REB12.MaxLength = 4
        Me.REB12.Name = "REB12"
        Me.REB12.Size = New System.Drawing.Size(30, 18)
        Me.REB12.TabIndex = 163
        Me.REB12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB12.Visible = False
        '
        'THREEM12
        '
        Me.THREEM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM12.Location = New System.Drawing.Point(303, 247)
        Me.THREEM12.MaxLength = 4
        Me.THREEM12.Name = "THREEM12"
        Me.THREEM12.Size = New System.Drawing.Size(30, 18)
        Me.THREEM12.TabIndex = 159
        Me.THREEM12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM12.Visible = False
        '
        'FGA12
        '
        Me.FGA12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA12.Location = New System.Drawing.Point(271, 247)
        Me.FGA12.MaxLength = 4
        Me.FGA12.Name = "FGA12"
        Me.FGA12.Size = New System.Drawing.Size(30, 18)
        Me.FGA12.TabIndex = 158
        Me.FGA12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA12.Visible = False
        '
        'FGM12
        '
        Me.FGM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM12.Location = New System.Drawing.Point(239, 247)
        Me.FGM12.MaxLength = 4
        Me.FGM12.Name = "FGM12"
        Me.FGM12.Size = New System.Drawing.Size(30, 18)
        Me.FGM12.TabIndex = 157
        Me.FGM12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM12.Visible = False
        '
        'PPG12
        '
        Me.PPG12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG12.Location = New System.Drawing.Point(591, 247)
        Me.PPG12.MaxLength = 4
        Me.PPG12.Name = "PPG12"
        Me.PPG12.Size = New System.Drawing.Size(30, 18)
        Me.PPG12.TabIndex = 168
        Me.PPG12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG12.Visible = False
        '
        'player12
        '
        Me.player12.Location = New System.Drawing.Point(23, 247)
        Me.player12.Name = "player12"
        Me.player12.ReadOnly = True
        Me.player12.Size = New System.Drawing.Size(124, 20)
        Me.player12.TabIndex = 420
        Me.player12.TabStop = False
        Me.player12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL11
        '
        Me.FOUL11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL11.Location = New System.Drawing.Point(559, 226)
        Me.FOUL11.MaxLength = 4
        Me.FOUL11.Name = "FOUL11"
        Me.FOUL11.Size = New System.Drawing.Size(30, 18)
        Me.FOUL11.TabIndex = 153
        Me.FOUL11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL11.Visible = False
        '
        'STEAL11
        '
        Me.STEAL11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL11.Location = New System.Drawing.Point(495, 226)
        Me.STEAL11.MaxLength = 4
        Me.STEAL11.Name = "STEAL11"
        Me.STEAL11.Size = New System.Drawing.Size(30, 18)
        Me.STEAL11.TabIndex = 151
        Me.STEAL11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL11.Visible = False
        '
        'BLOCK11
        '
        Me.BLOCK11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK11.Location = New System.Drawing.Point(527, 226)
        Me.BLOCK11.MaxLength = 4
        Me.BLOCK11.Name = "BLOCK11"
        Me.BLOCK11.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK11.TabIndex = 152
        Me.BLOCK11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK11.Visible = False
        '
        'REB11
        '
        Me.REB11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB11.Location = New System.Drawing.Point(431, 226)
        Me.REB11.MaxLength = 4
        Me.REB11.Name = "REB11"
        Me.REB11.Size = New System.Drawing.Size(30, 18)
        Me.REB11.TabIndex = 149
        Me.REB11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB11.Visible = False
        '
        'THREEM11
        '
        Me.THREEM11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM11.Location = New System.Drawing.Point(303, 226)
        Me.THREEM11.MaxLength = 4
        Me.THREEM11.Name = "THREEM11"
        Me.THREEM11.Size = New System.Drawing.Size(30, 18)
        Me.THREEM11.TabIndex = 145
        Me.THREEM11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM11.Visible = False
        '
        'FGA11
        '
        Me.FGA11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA11.Location = New System.Drawing.Point(271, 226)
        Me.FGA11.MaxLength = 4
        Me.FGA11.Name = "FGA11"
        Me.FGA11.Size = New System.Drawing.Size(30, 18)
        Me.FGA11.TabIndex = 144
        Me.FGA11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA11.Visible = False
        '
        'FGM11
        '
        Me.FGM11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM11.Location = New System.Drawing.Point(239, 226)
        Me.FGM11.MaxLength = 4
        Me.FGM11.Name = "FGM11"
        Me.FGM11.Size = New System.Drawing.Size(30, 18)
        Me.FGM11.TabIndex = 143
        Me.FGM11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM11.Visible = False
        '
        'PPG11
        '
        Me.PPG11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG11.Location = New System.Drawing.Point(591, 226)
        Me.PPG11.MaxLength = 4
        Me.PPG11.Name = "PPG11"
        Me.PPG11.Size = New System.Drawing.Size(30, 18)
        Me.PPG11.TabIndex = 154
        Me.PPG11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG11.Visible = False
        '
        'player11
        '
        Me.player11.Location = New System.Drawing.Point(23, 226)
        Me.player11.Name = "player11"
        Me.player11.ReadOnly = True
        Me.player11.Size = New System.Drawing.Size(124, 20)
        Me.player11.TabIndex = 397
        Me.player11.TabStop = False
        Me.player11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(433, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 12)
        Me.Label37.TabIndex = 414
        Me.Label37.Text = "REB"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(401, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 12)
        Me.Label35.TabIndex = 409
        Me.Label35.Text = "FTA"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(368, 4)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(25, 12)
        Me.Label34.TabIndex = 407
        Me.Label34.Text = "FTM"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(336, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(28, 12)
        Me.Label33.TabIndex = 406
        Me.Label33.Text = "3PTA"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(211, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 12)
        Me.Label32.TabIndex = 403
        Me.Label32.Text = "MIN"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(303, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 12)
        Me.Label31.TabIndex = 401
        Me.Label31.Text = "3PTM"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(272, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 12)
        Me.Label30.TabIndex = 400
        Me.Label30.Text = "FGA"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(241, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 12)
        Me.Label29.TabIndex = 398
        Me.Label29.Text = "FGM"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(151, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 12)
        Me.Label28.TabIndex = 396
        Me.Label28.Text = "POS"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(68, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 12)
        Me.Label27.TabIndex = 395
        Me.Label27.Text = "NAME"
        '
        'FOUL10
        '
        Me.FOUL10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL10.Location = New System.Drawing.Point(559, 205)
        Me.FOUL10.MaxLength = 4
        Me.FOUL10.Name = "FOUL10"
        Me.FOUL10.Size = New System.Drawing.Size(30, 18)
        Me.FOUL10.TabIndex = 139
        Me.FOUL10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL10.Visible = False
        '
        'STEAL10
        '
        Me.STEAL10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL10.Location = New System.Drawing.Point(495, 205)
        Me.STEAL10.MaxLength = 4
        Me.STEAL10.Name = "STEAL10"
        Me.STEAL10.Size = New System.Drawing.Size(30, 18)
        Me.STEAL10.TabIndex = 137
        Me.STEAL10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL10.Visible = False
        '
        'BLOCK10
        '
        Me.BLOCK10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK10.Location = New System.Drawing.Point(527, 205)
        Me.BLOCK10.MaxLength = 4
        Me.BLOCK10.Name = "BLOCK10"
        Me.BLOCK10.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK10.TabIndex = 138
        Me.BLOCK10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK10.Visible = False
        '
        'REB10
        '
        Me.REB10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB10.Location = New System.Drawing.Point(431, 205)
        Me.REB10.MaxLength = 4
        Me.REB10.Name = "REB10"
        Me.REB10.Size = New System.Drawing.Size(30, 18)
        Me.REB10.TabIndex = 135
        Me.REB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB10.Visible = False
        '
        'THREEM10
        '
        Me.THREEM10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM10.Location = New System.Drawing.Point(303, 205)
        Me.THREEM10.MaxLength = 4
        Me.THREEM10.Name = "THREEM10"
        Me.THREEM10.Size = New System.Drawing.Size(30, 18)
        Me.THREEM10.TabIndex = 131
        Me.THREEM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM10.Visible = False
        '
        'FGA10
        '
        Me.FGA10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA10.Location = New System.Drawing.Point(271, 205)
        Me.FGA10.MaxLength = 4
        Me.FGA10.Name = "FGA10"
        Me.FGA10.Size = New System.Drawing.Size(30, 18)
        Me.FGA10.TabIndex = 130
        Me.FGA10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA10.Visible = False
        '
        'FGM10
        '
        Me.FGM10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM10.Location = New System.Drawing.Point(239, 205)
        Me.FGM10.MaxLength = 4
        Me.FGM10.Name = "FGM10"
        Me.FGM10.Size = New System.Drawing.Size(30, 18)
        Me.FGM10.TabIndex = 129
        Me.FGM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM10.Visible = False
        '
        'PPG10
        '
        Me.PPG10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG10.Location = New System.Drawing.Point(591, 205)
        Me.PPG10.MaxLength = 4
        Me.PPG10.Name = "PPG10"
        Me.PPG10.Size = New System.Drawing.Size(30, 18)
        Me.PPG10.TabIndex = 140
        Me.PPG10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG10.Visible = False
        '
        'player10
        '
        Me.player10.Location = New System.Drawing.Point(23, 205)
        Me.player10.Name = "player10"
        Me.player10.ReadOnly = True
        Me.player10.Size = New System.Drawing.Size(124, 20)
        Me.player10.TabIndex = 381
        Me.player10.TabStop = False
        Me.player10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL9
        '
        Me.FOUL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL9.Location = New System.Drawing.Point(559, 184)
        Me.FOUL9.MaxLength = 4
        Me.FOUL9.Name = "FOUL9"
        Me.FOUL9.Size = New System.Drawing.Size(30, 18)
        Me.FOUL9.TabIndex = 125
        Me.FOUL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL9.Visible = False
        '
        'STEAL9
        '
        Me.STEAL9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL9.Location = New System.Drawing.Point(495, 184)
        Me.STEAL9.MaxLength = 4
        Me.STEAL9.Name = "STEAL9"
        Me.STEAL9.Size = New System.Drawing.Size(30, 18)
        Me.STEAL9.TabIndex = 123
        Me.STEAL9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL9.Visible = False
        '
        'BLOCK9
        '
        Me.BLOCK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK9.Location = New System.Drawing.Point(527, 184)
        Me.BLOCK9.MaxLength = 4
        Me.BLOCK9.Name = "BLOCK9"
        Me.BLOCK9.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK9.TabIndex = 124
        Me.BLOCK9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK9.Visible = False
        '
        'REB9
        '
        Me.REB9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB9.Location = New System.Drawing.Point(431, 184)
        Me.REB9.MaxLength = 4
        Me.REB9.Name = "REB9"
        Me.REB9.Size = New System.Drawing.Size(30, 18)
        Me.REB9.TabIndex = 121
        Me.REB9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB9.Visible = False
        '
        'THREEM9
        '
        Me.THREEM9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM9.Location = New System.Drawing.Point(303, 184)
        Me.THREEM9.MaxLength = 4
        Me.THREEM9.Name = "THREEM9"
        Me.THREEM9.Size = New System.Drawing.Size(30, 18)
        Me.THREEM9.TabIndex = 117
        Me.THREEM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM9.Visible = False
        '
        'FGA9
        '
        Me.FGA9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA9.Location = New System.Drawing.Point(271, 184)
        Me.FGA9.MaxLength = 4
        Me.FGA9.Name = "FGA9"
        Me.FGA9.Size = New System.Drawing.Size(30, 18)
        Me.FGA9.TabIndex = 116
        Me.FGA9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA9.Visible = False
        '
        'FGM9
        '
        Me.FGM9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM9.Location = New System.Drawing.Point(239, 184)
        Me.FGM9.MaxLength = 4
        Me.FGM9.Name = "FGM9"
        Me.FGM9.Size = New System.Drawing.Size(30, 18)
        Me.FGM9.TabIndex = 115
        Me.FGM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM9.Visible = False
        '
        'PPG9
        '
        Me.PPG9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG9.Location = New System.Drawing.Point(591, 184)
        Me.PPG9.MaxLength = 4
        Me.PPG9.Name = "PPG9"
        Me.PPG9.Size = New System.Drawing.Size(30, 18)
        Me.PPG9.TabIndex = 126
        Me.PPG9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG9.Visible = False
        '
        'player9
        '
        Me.player9.Location = New System.Drawing.Point(23, 184)
        Me.player9.Name = "player9"
        Me.player9.ReadOnly = True
        Me.player9.Size = New System.Drawing.Size(124, 20)
        Me.player9.TabIndex = 367
        Me.player9.TabStop = False
        Me.player9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL8
        '
        Me.FOUL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL8.Location = New System.Drawing.Point(559, 163)
        Me.FOUL8.MaxLength = 4
        Me.FOUL8.Name = "FOUL8"
        Me.FOUL8.Size = New System.Drawing.Size(30, 18)
        Me.FOUL8.TabIndex = 111
        Me.FOUL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL8.Visible = False
        '
        'STEAL8
        '
        Me.STEAL8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL8.Location = New System.Drawing.Point(495, 163)
        Me.STEAL8.MaxLength = 4
        Me.STEAL8.Name = "STEAL8"
        Me.STEAL8.Size = New System.Drawing.Size(30, 18)
        Me.STEAL8.TabIndex = 109
        Me.STEAL8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL8.Visible = False
        '
        'BLOCK8
        '
        Me.BLOCK8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK8.Location = New System.Drawing.Point(527, 163)
        Me.BLOCK8.MaxLength = 4
        Me.BLOCK8.Name = "BLOCK8"
        Me.BLOCK8.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK8.TabIndex = 110
        Me.BLOCK8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK8.Visible = False
        '
        'REB8
        '
        Me.REB8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB8.Location = New System.Drawing.Point(431, 163)
        Me.REB8.MaxLength = 4
        Me.REB8.Name = "REB8"
        Me.REB8.Size = New System.Drawing.Size(30, 18)
        Me.REB8.TabIndex = 107
        Me.REB8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB8.Visible = False
        '
        'THREEM8
        '
        Me.THREEM8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM8.Location = New System.Drawing.Point(303, 163)
        Me.THREEM8.MaxLength = 4
        Me.THREEM8.Name = "THREEM8"
        Me.THREEM8.Size = New System.Drawing.Size(30, 18)
        Me.THREEM8.TabIndex = 103
        Me.THREEM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM8.Visible = False
        '
        'FGA8
        '
        Me.FGA8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA8.Location = New System.Drawing.Point(271, 163)
        Me.FGA8.MaxLength = 4
        Me.FGA8.Name = "FGA8"
        Me.FGA8.Size = New System.Drawing.Size(30, 18)
        Me.FGA8.TabIndex = 102
        Me.FGA8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA8.Visible = False
        '
        'FGM8
        '
        Me.FGM8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM8.Location = New System.Drawing.Point(239, 163)
        Me.FGM8.MaxLength = 4
        Me.FGM8.Name = "FGM8"
        Me.FGM8.Size = New System.Drawing.Size(30, 18)
        Me.FGM8.TabIndex = 101
        Me.FGM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM8.Visible = False
        '
        'PPG8
        '
        Me.PPG8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG8.Location = New System.Drawing.Point(591, 163)
        Me.PPG8.MaxLength = 4
        Me.PPG8.Name = "PPG8"
        Me.PPG8.Size = New System.Drawing.Size(30, 18)
        Me.PPG8.TabIndex = 112
        Me.PPG8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG8.Visible = False
        '
        'player8
        '
        Me.player8.Location = New System.Drawing.Point(23, 163)
        Me.player8.Name = "player8"
        Me.player8.ReadOnly = True
        Me.player8.Size = New System.Drawing.Size(124, 20)
        Me.player8.TabIndex = 353
        Me.player8.TabStop = False
        Me.player8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL7
        '
        Me.FOUL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL7.Location = New System.Drawing.Point(559, 142)
        Me.FOUL7.MaxLength = 4
        Me.FOUL7.Name = "FOUL7"
        Me.FOUL7.Size = New System.Drawing.Size(30, 18)
        Me.FOUL7.TabIndex = 97
        Me.FOUL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL7.Visible = False
        '
        'STEAL7
        '
        Me.STEAL7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL7.Location = New System.Drawing.Point(495, 142)
        Me.STEAL7.MaxLength = 4
        Me.STEAL7.Name = "STEAL7"
        Me.STEAL7.Size = New System.Drawing.Size(30, 18)
        Me.STEAL7.TabIndex = 95
        Me.STEAL7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL7.Visible = False
        '
        'BLOCK7
        '
        Me.BLOCK7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK7.Location = New System.Drawing.Point(527, 142)
        Me.BLOCK7.MaxLength = 4
        Me.BLOCK7.Name = "BLOCK7"
        Me.BLOCK7.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK7.TabIndex = 96
        Me.BLOCK7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK7.Visible = False
        '
        'REB7
        '
        Me.REB7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB7.Location = New System.Drawing.Point(431, 142)
        Me.REB7.MaxLength = 4
        Me.REB7.Name = "REB7"
        Me.REB7.Size = New System.Drawing.Size(30, 18)
        Me.REB7.TabIndex = 93
        Me.REB7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB7.Visible = False
        '
        'THREEM7
        '
        Me.THREEM7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM7.Location = New System.Drawing.Point(303, 142)
        Me.THREEM7.MaxLength = 4
        Me.THREEM7.Name = "THREEM7"
        Me.THREEM7.Size = New System.Drawing.Size(30, 18)
        Me.THREEM7.TabIndex = 89
        Me.THREEM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM7.Visible = False
        '
        'FGA7
        '
        Me.FGA7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA7.Location = New System.Drawing.Point(271, 142)
        Me.FGA7.MaxLength = 4
        Me.FGA7.Name = "FGA7"
        Me.FGA7.Size = New System.Drawing.Size(30, 18)
        Me.FGA7.TabIndex = 88
        Me.FGA7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA7.Visible = False
        '
        'FGM7
        '
        Me.FGM7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM7.Location = New System.Drawing.Point(239, 142)
        Me.FGM7.MaxLength = 4
        Me.FGM7.Name = "FGM7"
        Me.FGM7.Size = New System.Drawing.Size(30, 18)
        Me.FGM7.TabIndex = 87
        Me.FGM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM7.Visible = False
        '
        'PPG7
        '
        Me.PPG7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG7.Location = New System.Drawing.Point(591, 142)
        Me.PPG7.MaxLength = 4
        Me.PPG7.Name = "PPG7"
        Me.PPG7.Size = New System.Drawing.Size(30, 18)
        Me.PPG7.TabIndex = 98
        Me.PPG7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG7.Visible = False
        '
        'player7
        '
        Me.player7.Location = New System.Drawing.Point(23, 142)
        Me.player7.Name = "player7"
        Me.player7.ReadOnly = True
        Me.player7.Size = New System.Drawing.Size(124, 20)
        Me.player7.TabIndex = 339
        Me.player7.TabStop = False
        Me.player7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL6
        '
        Me.FOUL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL6.Location = New System.Drawing.Point(559, 121)
        Me.FOUL6.MaxLength = 4
        Me.FOUL6.Name = "FOUL6"
        Me.FOUL6.Size = New System.Drawing.Size(30, 18)
        Me.FOUL6.TabIndex = 83
        Me.FOUL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL6.Visible = False
        '
        'STEAL6
        '
        Me.STEAL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL6.Location = New System.Drawing.Point(495, 121)
        Me.STEAL6.MaxLength = 4
        Me.STEAL6.Name = "STEAL6"
        Me.STEAL6.Size = New System.Drawing.Size(30, 18)
        Me.STEAL6.TabIndex = 81
        Me.STEAL6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL6.Visible = False
        '
        'BLOCK6
        '
        Me.BLOCK6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK6.Location = New System.Drawing.Point(527, 121)
        Me.BLOCK6.MaxLength = 4
        Me.BLOCK6.Name = "BLOCK6"
        Me.BLOCK6.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK6.TabIndex = 82
        Me.BLOCK6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK6.Visible = False
        '
        'REB6
        '
        Me.REB6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB6.Location = New System.Drawing.Point(431, 121)
        Me.REB6.MaxLength = 4
        Me.REB6.Name = "REB6"
        Me.REB6.Size = New System.Drawing.Size(30, 18)
        Me.REB6.TabIndex = 79
        Me.REB6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB6.Visible = False
        '
        'THREEM6
        '
        Me.THREEM6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM6.Location = New System.Drawing.Point(303, 121)
        Me.THREEM6.MaxLength = 4
        Me.THREEM6.Name = "THREEM6"
        Me.THREEM6.Size = New System.Drawing.Size(30, 18)
        Me.THREEM6.TabIndex = 75
        Me.THREEM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM6.Visible = False
        '
        'FGA6
        '
        Me.FGA6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA6.Location = New System.Drawing.Point(271, 121)
        Me.FGA6.MaxLength = 4
        Me.FGA6.Name = "FGA6"
        Me.FGA6.Size = New System.Drawing.Size(30, 18)
        Me.FGA6.TabIndex = 74
        Me.FGA6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA6.Visible = False
        '
        'FGM6
        '
        Me.FGM6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM6.Location = New System.Drawing.Point(239, 121)
        Me.FGM6.MaxLength = 4
        Me.FGM6.Name = "FGM6"
        Me.FGM6.Size = New System.Drawing.Size(30, 18)
        Me.FGM6.TabIndex = 73
        Me.FGM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM6.Visible = False
        '
        'PPG6
        '
        Me.PPG6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG6.Location = New System.Drawing.Point(591, 121)
        Me.PPG6.MaxLength = 4
        Me.PPG6.Name = "PPG6"
        Me.PPG6.Size = New System.Drawing.Size(30, 18)
        Me.PPG6.TabIndex = 84
        Me.PPG6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG6.Visible = False
        '
        'player6
        '
        Me.player6.Location = New System.Drawing.Point(23, 121)
        Me.player6.Name = "player6"
        Me.player6.ReadOnly = True
        Me.player6.Size = New System.Drawing.Size(124, 20)
        Me.player6.TabIndex = 325
        Me.player6.TabStop = False
        Me.player6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL5
        '
        Me.FOUL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL5.Location = New System.Drawing.Point(559, 100)
        Me.FOUL5.MaxLength = 4
        Me.FOUL5.Name = "FOUL5"
        Me.FOUL5.Size = New System.Drawing.Size(30, 18)
        Me.FOUL5.TabIndex = 69
        Me.FOUL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL5.Visible = False
        '
        'STEAL5
        '
        Me.STEAL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL5.Location = New System.Drawing.Point(495, 100)
        Me.STEAL5.MaxLength = 4
        Me.STEAL5.Name = "STEAL5"
        Me.STEAL5.Size = New System.Drawing.Size(30, 18)
        Me.STEAL5.TabIndex = 67
        Me.STEAL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL5.Visible = False
        '
        'BLOCK5
        '
        Me.BLOCK5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK5.Location = New System.Drawing.Point(527, 100)
        Me.BLOCK5.MaxLength = 4
        Me.BLOCK5.Name = "BLOCK5"
        Me.BLOCK5.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK5.TabIndex = 68
        Me.BLOCK5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK5.Visible = False
        '
        'REB5
        '
        Me.REB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB5.Location = New System.Drawing.Point(431, 100)
        Me.REB5.MaxLength = 4
        Me.REB5.Name = "REB5"
        Me.REB5.Size = New System.Drawing.Size(30, 18)
        Me.REB5.TabIndex = 65
        Me.REB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB5.Visible = False
        '
        'THREEM5
        '
        Me.THREEM5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM5.Location = New System.Drawing.Point(303, 100)
        Me.THREEM5.MaxLength = 4
        Me.THREEM5.Name = "THREEM5"
        Me.THREEM5.Size = New System.Drawing.Size(30, 18)
        Me.THREEM5.TabIndex = 61
        Me.THREEM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM5.Visible = False
        '
        'FGA5
        '
        Me.FGA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA5.Location = New System.Drawing.Point(271, 100)
        Me.FGA5.MaxLength = 4
        Me.FGA5.Name = "FGA5"
        Me.FGA5.Size = New System.Drawing.Size(30, 18)
        Me.FGA5.TabIndex = 60
        Me.FGA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA5.Visible = False
        '
        'FGM5
        '
        Me.FGM5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM5.Location = New System.Drawing.Point(239, 100)
        Me.FGM5.MaxLength = 4
        Me.FGM5.Name = "FGM5"
        Me.FGM5.Size = New System.Drawing.Size(30, 18)
        Me.FGM5.TabIndex = 59
        Me.FGM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM5.Visible = False
        '
        'PPG5
        '
        Me.PPG5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG5.Location = New System.Drawing.Point(591, 100)
        Me.PPG5.MaxLength = 4
        Me.PPG5.Name = "PPG5"
        Me.PPG5.Size = New System.Drawing.Size(30, 18)
        Me.PPG5.TabIndex = 70
        Me.PPG5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG5.Visible = False
        '
        'player5
        '
        Me.player5.Location = New System.Drawing.Point(23, 100)
        Me.player5.Name = "player5"
        Me.player5.ReadOnly = True
        Me.player5.Size = New System.Drawing.Size(124, 20)
        Me.player5.TabIndex = 311
        Me.player5.TabStop = False
        Me.player5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL4
        '
        Me.FOUL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL4.Location = New System.Drawing.Point(559, 79)
        Me.FOUL4.MaxLength = 4
        Me.FOUL4.Name = "FOUL4"
        Me.FOUL4.Size = New System.Drawing.Size(30, 18)
        Me.FOUL4.TabIndex = 55
        Me.FOUL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL4.Visible = False
        '
        'STEAL4
        '
        Me.STEAL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL4.Location = New System.Drawing.Point(495, 79)
        Me.STEAL4.MaxLength = 4
        Me.STEAL4.Name = "STEAL4"
        Me.STEAL4.Size = New System.Drawing.Size(30, 18)
        Me.STEAL4.TabIndex = 53
        Me.STEAL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL4.Visible = False
        '
        'BLOCK4
        '
        Me.BLOCK4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK4.Location = New System.Drawing.Point(527, 79)
        Me.BLOCK4.MaxLength = 4
        Me.BLOCK4.Name = "BLOCK4"
        Me.BLOCK4.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK4.TabIndex = 54
        Me.BLOCK4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK4.Visible = False
        '
        'REB4
        '
        Me.REB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB4.Location = New System.Drawing.Point(431, 79)
        Me.REB4.MaxLength = 4
        Me.REB4.Name = "REB4"
        Me.REB4.Size = New System.Drawing.Size(30, 18)
        Me.REB4.TabIndex = 51
        Me.REB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB4.Visible = False
        '
        'THREEM4
        '
        Me.THREEM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM4.Location = New System.Drawing.Point(303, 79)
        Me.THREEM4.MaxLength = 4
        Me.THREEM4.Name = "THREEM4"
        Me.THREEM4.Size = New System.Drawing.Size(30, 18)
        Me.THREEM4.TabIndex = 47
        Me.THREEM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM4.Visible = False
        '
        'FGA4
        '
        Me.FGA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA4.Location = New System.Drawing.Point(271, 79)
        Me.FGA4.MaxLength = 4
        Me.FGA4.Name = "FGA4"
        Me.FGA4.Size = New System.Drawing.Size(30, 18)
        Me.FGA4.TabIndex = 46
        Me.FGA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA4.Visible = False
        '
        'FGM4
        '
        Me.FGM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM4.Location = New System.Drawing.Point(239, 79)
        Me.FGM4.MaxLength = 4
        Me.FGM4.Name = "FGM4"
        Me.FGM4.Size = New System.Drawing.Size(30, 18)
        Me.FGM4.TabIndex = 45
        Me.FGM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM4.Visible = False
        '
        'PPG4
        '
        Me.PPG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG4.Location = New System.Drawing.Point(591, 79)
        Me.PPG4.MaxLength = 4
        Me.PPG4.Name = "PPG4"
        Me.PPG4.Size = New System.Drawing.Size(30, 18)
        Me.PPG4.TabIndex = 56
        Me.PPG4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG4.Visible = False
        '
        'player4
        '
        Me.player4.Location = New System.Drawing.Point(23, 79)
        Me.player4.Name = "player4"
        Me.player4.ReadOnly = True
        Me.player4.Size = New System.Drawing.Size(124, 20)
        Me.player4.TabIndex = 297
        Me.player4.TabStop = False
        Me.player4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL3
        '
        Me.FOUL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL3.Location = New System.Drawing.Point(559, 58)
        Me.FOUL3.MaxLength = 4
        Me.FOUL3.Name = "FOUL3"
        Me.FOUL3.Size = New System.Drawing.Size(30, 18)
        Me.FOUL3.TabIndex = 41
        Me.FOUL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL3.Visible = False
        '
        'STEAL3
        '
        Me.STEAL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL3.Location = New System.Drawing.Point(495, 58)
        Me.STEAL3.MaxLength = 4
        Me.STEAL3.Name = "STEAL3"
        Me.STEAL3.Size = New System.Drawing.Size(30, 18)
        Me.STEAL3.TabIndex = 39
        Me.STEAL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL3.Visible = False
        '
        'BLOCK3
        '
        Me.BLOCK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK3.Location = New System.Drawing.Point(527, 58)
        Me.BLOCK3.MaxLength = 4
        Me.BLOCK3.Name = "BLOCK3"
        Me.BLOCK3.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK3.TabIndex = 40
        Me.BLOCK3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK3.Visible = False
        '
        'REB3
        '
        Me.REB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB3.Location = New System.Drawing.Point(431, 58)
        Me.REB3.MaxLength = 4
        Me.REB3.Name = "REB3"
        Me.REB3.Size = New System.Drawing.Size(30, 18)
        Me.REB3.TabIndex = 37
        Me.REB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB3.Visible = False
        '
        'THREEM3
        '
        Me.THREEM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM3.Location = New System.Drawing.Point(303, 58)
        Me.THREEM3.MaxLength = 4
        Me.THREEM3.Name = "THREEM3"
        Me.THREEM3.Size = New System.Drawing.Size(30, 18)
        Me.THREEM3.TabIndex = 33
        Me.THREEM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM3.Visible = False
        '
        'FGA3
        '
        Me.FGA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA3.Location = New System.Drawing.Point(271, 58)
        Me.FGA3.MaxLength = 4
        Me.FGA3.Name = "FGA3"
        Me.FGA3.Size = New System.Drawing.Size(30, 18)
        Me.FGA3.TabIndex = 32
        Me.FGA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA3.Visible = False
        '
        'FGM3
        '
        Me.FGM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM3.Location = New System.Drawing.Point(239, 58)
        Me.FGM3.MaxLength = 4
        Me.FGM3.Name = "FGM3"
        Me.FGM3.Size = New System.Drawing.Size(30, 18)
        Me.FGM3.TabIndex = 31
        Me.FGM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM3.Visible = False
        '
        'PPG3
        '
        Me.PPG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG3.Location = New System.Drawing.Point(591, 58)
        Me.PPG3.MaxLength = 4
        Me.PPG3.Name = "PPG3"
        Me.PPG3.Size = New System.Drawing.Size(30, 18)
        Me.PPG3.TabIndex = 42
        Me.PPG3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG3.Visible = False
        '
        'player3
        '
        Me.player3.Location = New System.Drawing.Point(23, 58)
        Me.player3.Name = "player3"
        Me.player3.ReadOnly = True
        Me.player3.Size = New System.Drawing.Size(124, 20)
        Me.player3.TabIndex = 283
        Me.player3.TabStop = False
        Me.player3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL2
        '
        Me.FOUL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL2.Location = New System.Drawing.Point(559, 37)
        Me.FOUL2.MaxLength = 4
        Me.FOUL2.Name = "FOUL2"
        Me.FOUL2.Size = New System.Drawing.Size(30, 18)
        Me.FOUL2.TabIndex = 27
        Me.FOUL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL2.Visible = False
        '
        'STEAL2
        '
        Me.STEAL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL2.Location = New System.Drawing.Point(495, 37)
        Me.STEAL2.MaxLength = 4
        Me.STEAL2.Name = "STEAL2"
        Me.STEAL2.Size = New System.Drawing.Size(30, 18)
        Me.STEAL2.TabIndex = 25
        Me.STEAL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL2.Visible = False
        '
        'BLOCK2
        '
        Me.BLOCK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK2.Location = New System.Drawing.Point(527, 37)
        Me.BLOCK2.MaxLength = 4
        Me.BLOCK2.Name = "BLOCK2"
        Me.BLOCK2.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK2.TabIndex = 26
        Me.BLOCK2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK2.Visible = False
        '
        'REB2
        '
        Me.REB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB2.Location = New System.Drawing.Point(431, 37)
        Me.REB2.MaxLength = 4
        Me.REB2.Name = "REB2"
        Me.REB2.Size = New System.Drawing.Size(30, 18)
        Me.REB2.TabIndex = 23
        Me.REB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB2.Visible = False
        '
        'THREEM2
        '
        Me.THREEM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM2.Location = New System.Drawing.Point(303, 37)
        Me.THREEM2.MaxLength = 4
        Me.THREEM2.Name = "THREEM2"
        Me.THREEM2.Size = New System.Drawing.Size(30, 18)
        Me.THREEM2.TabIndex = 19
        Me.THREEM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM2.Visible = False
        '
        'FGA2
        '
        Me.FGA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA2.Location = New System.Drawing.Point(271, 37)
        Me.FGA2.MaxLength = 4
        Me.FGA2.Name = "FGA2"
        Me.FGA2.Size = New System.Drawing.Size(30, 18)
        Me.FGA2.TabIndex = 18
        Me.FGA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA2.Visible = False
        '
        'FGM2
        '
        Me.FGM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM2.Location = New System.Drawing.Point(239, 37)
        Me.FGM2.MaxLength = 4
        Me.FGM2.Name = "FGM2"
        Me.FGM2.Size = New System.Drawing.Size(30, 18)
        Me.FGM2.TabIndex = 17
        Me.FGM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM2.Visible = False
        '
        'PPG2
        '
        Me.PPG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG2.Location = New System.Drawing.Point(591, 37)
        Me.PPG2.MaxLength = 4
        Me.PPG2.Name = "PPG2"
        Me.PPG2.Size = New System.Drawing.Size(30, 18)
        Me.PPG2.TabIndex = 28
        Me.PPG2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG2.Visible = False
        '
        'player2
        '
        Me.player2.Location = New System.Drawing.Point(23, 37)
        Me.player2.Name = "player2"
        Me.player2.ReadOnly = True
        Me.player2.Size = New System.Drawing.Size(124, 20)
        Me.player2.TabIndex = 269
        Me.player2.TabStop = False
        Me.player2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FOUL1
        '
        Me.FOUL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOUL1.Location = New System.Drawing.Point(559, 16)
        Me.FOUL1.MaxLength = 4
        Me.FOUL1.Name = "FOUL1"
        Me.FOUL1.Size = New System.Drawing.Size(30, 18)
        Me.FOUL1.TabIndex = 13
        Me.FOUL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FOUL1.Visible = False
        '
        'STEAL1
        '
        Me.STEAL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STEAL1.Location = New System.Drawing.Point(495, 16)
        Me.STEAL1.MaxLength = 4
        Me.STEAL1.Name = "STEAL1"
        Me.STEAL1.Size = New System.Drawing.Size(30, 18)
        Me.STEAL1.TabIndex = 11
        Me.STEAL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STEAL1.Visible = False
        '
        'BLOCK1
        '
        Me.BLOCK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOCK1.Location = New System.Drawing.Point(527, 16)
        Me.BLOCK1.MaxLength = 4
        Me.BLOCK1.Name = "BLOCK1"
        Me.BLOCK1.Size = New System.Drawing.Size(30, 18)
        Me.BLOCK1.TabIndex = 12
        Me.BLOCK1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BLOCK1.Visible = False
        '
        'REB1
        '
        Me.REB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REB1.Location = New System.Drawing.Point(431, 16)
        Me.REB1.MaxLength = 4
        Me.REB1.Name = "REB1"
        Me.REB1.Size = New System.Drawing.Size(30, 18)
        Me.REB1.TabIndex = 9
        Me.REB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REB1.Visible = False
        '
        'THREEM1
        '
        Me.THREEM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEM1.Location = New System.Drawing.Point(303, 16)
        Me.THREEM1.MaxLength = 4
        Me.THREEM1.Name = "THREEM1"
        Me.THREEM1.Size = New System.Drawing.Size(30, 18)
        Me.THREEM1.TabIndex = 5
        Me.THREEM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEM1.Visible = False
        '
        'FGA1
        '
        Me.FGA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGA1.Location = New System.Drawing.Point(271, 16)
        Me.FGA1.MaxLength = 4
        Me.FGA1.Name = "FGA1"
        Me.FGA1.Size = New System.Drawing.Size(30, 18)
        Me.FGA1.TabIndex = 4
        Me.FGA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGA1.Visible = False
        '
        'FGM1
        '
        Me.FGM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FGM1.Location = New System.Drawing.Point(239, 16)
        Me.FGM1.MaxLength = 4
        Me.FGM1.Name = "FGM1"
        Me.FGM1.Size = New System.Drawing.Size(30, 18)
        Me.FGM1.TabIndex = 3
        Me.FGM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FGM1.Visible = False
        '
        'PPG1
        '
        Me.PPG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG1.Location = New System.Drawing.Point(591, 16)
        Me.PPG1.MaxLength = 4
        Me.PPG1.Name = "PPG1"
        Me.PPG1.Size = New System.Drawing.Size(30, 18)
        Me.PPG1.TabIndex = 14
        Me.PPG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PPG1.Visible = False
        '
        'player1
        '
        Me.player1.Location = New System.Drawing.Point(23, 16)
        Me.player1.Name = "player1"
        Me.player1.ReadOnly = True
        Me.player1.Size = New System.Drawing.Size(124, 20)
        Me.player1.TabIndex = 255
        Me.player1.TabStop = False
        Me.player1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(531, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 12)
        Me.Label1.TabIndex = 436
        Me.Label1.Text = "BLK"
        '
        'Label22new
        '
        Me.Label22new.AutoSize = True
        Me.Label22new.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22new.Location = New System.Drawing.Point(498, 4)
        Me.Label22new.Name = "Label22new"
        Me.Label22new.Size = New System.Drawing.Size(21, 12)
        Me.Label22new.TabIndex = 435
        Me.Label22new.Text = "STL"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(595, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 12)
        Me.Label3.TabIndex = 462
        Me.Label3.Text = "PTS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(566, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 461
        Me.Label4.Text = "PF"
        '
        'MIN12
        '
        Me.MIN12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN12.Location = New System.Drawing.Point(207, 247)
        Me.MIN12.MaxLength = 4
        Me.MIN12.Name = "MIN12"
        Me.MIN12.Size = New System.Drawing.Size(30, 18)
        Me.MIN12.TabIndex = 156
        Me.MIN12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN11
        '
        Me.MIN11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN11.Location = New System.Drawing.Point(207, 226)
        Me.MIN11.MaxLength = 4
        Me.MIN11.Name = "MIN11"
        Me.MIN11.Size = New System.Drawing.Size(30, 18)
        Me.MIN11.TabIndex = 142
        Me.MIN11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN10
        '
        Me.MIN10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN10.Location = New System.Drawing.Point(207, 205)
        Me.MIN10.MaxLength = 4
        Me.MIN10.Name = "MIN10"
        Me.MIN10.Size = New System.Drawing.Size(30, 18)
        Me.MIN10.TabIndex = 128
        Me.MIN10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN9
        '
        Me.MIN9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN9.Location = New System.Drawing.Point(207, 184)
        Me.MIN9.MaxLength = 4
        Me.MIN9.Name = "MIN9"
        Me.MIN9.Size = New System.Drawing.Size(30, 18)
        Me.MIN9.TabIndex = 114
        Me.MIN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN8
        '
        Me.MIN8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN8.Location = New System.Drawing.Point(207, 163)
        Me.MIN8.MaxLength = 4
        Me.MIN8.Name = "MIN8"
        Me.MIN8.Size = New System.Drawing.Size(30, 18)
        Me.MIN8.TabIndex = 100
        Me.MIN8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN7
        '
        Me.MIN7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN7.Location = New System.Drawing.Point(207, 142)
        Me.MIN7.MaxLength = 4
        Me.MIN7.Name = "MIN7"
        Me.MIN7.Size = New System.Drawing.Size(30, 18)
        Me.MIN7.TabIndex = 86
        Me.MIN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN6
        '
        Me.MIN6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN6.Location = New System.Drawing.Point(207, 121)
        Me.MIN6.MaxLength = 4
        Me.MIN6.Name = "MIN6"
        Me.MIN6.Size = New System.Drawing.Size(30, 18)
        Me.MIN6.TabIndex = 72
        Me.MIN6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN5
        '
        Me.MIN5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN5.Location = New System.Drawing.Point(207, 100)
        Me.MIN5.MaxLength = 4
        Me.MIN5.Name = "MIN5"
        Me.MIN5.Size = New System.Drawing.Size(30, 18)
        Me.MIN5.TabIndex = 58
        Me.MIN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN4
        '
        Me.MIN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN4.Location = New System.Drawing.Point(207, 79)
        Me.MIN4.MaxLength = 4
        Me.MIN4.Name = "MIN4"
        Me.MIN4.Size = New System.Drawing.Size(30, 18)
        Me.MIN4.TabIndex = 44
        Me.MIN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN3
        '
        Me.MIN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN3.Location = New System.Drawing.Point(207, 58)
        Me.MIN3.MaxLength = 4
        Me.MIN3.Name = "MIN3"
        Me.MIN3.Size = New System.Drawing.Size(30, 18)
        Me.MIN3.TabIndex = 30
        Me.MIN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN2
        '
        Me.MIN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN2.Location = New System.Drawing.Point(207, 37)
        Me.MIN2.MaxLength = 4
        Me.MIN2.Name = "MIN2"
        Me.MIN2.Size = New System.Drawing.Size(30, 18)
        Me.MIN2.TabIndex = 16
        Me.MIN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MIN1
        '
        Me.MIN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MIN1.Location = New System.Drawing.Point(207, 16)
        Me.MIN1.MaxLength = 4
        Me.MIN1.Name = "MIN1"
        Me.MIN1.Size = New System.Drawing.Size(30, 18)
        Me.MIN1.TabIndex = 2
        Me.MIN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'THREEA12
        '
        Me.THREEA12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA12.Location = New System.Drawing.Point(335, 247)
        Me.THREEA12.MaxLength = 4
        Me.THREEA12.Name = "THREEA12"
        Me.THREEA12.Size = New System.Drawing.Size(30, 18)
        Me.THREEA12.TabIndex = 160
        Me.THREEA12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA12.Visible = False
        '
        'THREEA11
        '
        Me.THREEA11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA11.Location = New System.Drawing.Point(335, 226)
        Me.THREEA11.MaxLength = 4
        Me.THREEA11.Name = "THREEA11"
        Me.THREEA11.Size = New System.Drawing.Size(30, 18)
        Me.THREEA11.TabIndex = 146
        Me.THREEA11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA11.Visible = False
        '
        'THREEA10
        '
        Me.THREEA10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA10.Location = New System.Drawing.Point(335, 205)
        Me.THREEA10.MaxLength = 4
        Me.THREEA10.Name = "THREEA10"
        Me.THREEA10.Size = New System.Drawing.Size(30, 18)
        Me.THREEA10.TabIndex = 132
        Me.THREEA10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA10.Visible = False
        '
        'THREEA9
        '
        Me.THREEA9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA9.Location = New System.Drawing.Point(335, 184)
        Me.THREEA9.MaxLength = 4
        Me.THREEA9.Name = "THREEA9"
        Me.THREEA9.Size = New System.Drawing.Size(30, 18)
        Me.THREEA9.TabIndex = 118
        Me.THREEA9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA9.Visible = False
        '
        'THREEA8
        '
        Me.THREEA8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA8.Location = New System.Drawing.Point(335, 163)
        Me.THREEA8.MaxLength = 4
        Me.THREEA8.Name = "THREEA8"
        Me.THREEA8.Size = New System.Drawing.Size(30, 18)
        Me.THREEA8.TabIndex = 104
        Me.THREEA8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA8.Visible = False
        '
        'THREEA7
        '
        Me.THREEA7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA7.Location = New System.Drawing.Point(335, 142)
        Me.THREEA7.MaxLength = 4
        Me.THREEA7.Name = "THREEA7"
        Me.THREEA7.Size = New System.Drawing.Size(30, 18)
        Me.THREEA7.TabIndex = 90
        Me.THREEA7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA7.Visible = False
        '
        'THREEA6
        '
        Me.THREEA6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA6.Location = New System.Drawing.Point(335, 121)
        Me.THREEA6.MaxLength = 4
        Me.THREEA6.Name = "THREEA6"
        Me.THREEA6.Size = New System.Drawing.Size(30, 18)
        Me.THREEA6.TabIndex = 76
        Me.THREEA6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA6.Visible = False
        '
        'THREEA5
        '
        Me.THREEA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA5.Location = New System.Drawing.Point(335, 100)
        Me.THREEA5.MaxLength = 4
        Me.THREEA5.Name = "THREEA5"
        Me.THREEA5.Size = New System.Drawing.Size(30, 18)
        Me.THREEA5.TabIndex = 62
        Me.THREEA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA5.Visible = False
        '
        'THREEA4
        '
        Me.THREEA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA4.Location = New System.Drawing.Point(335, 79)
        Me.THREEA4.MaxLength = 4
        Me.THREEA4.Name = "THREEA4"
        Me.THREEA4.Size = New System.Drawing.Size(30, 18)
        Me.THREEA4.TabIndex = 48
        Me.THREEA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA4.Visible = False
        '
        'THREEA3
        '
        Me.THREEA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA3.Location = New System.Drawing.Point(335, 58)
        Me.THREEA3.MaxLength = 4
        Me.THREEA3.Name = "THREEA3"
        Me.THREEA3.Size = New System.Drawing.Size(30, 18)
        Me.THREEA3.TabIndex = 34
        Me.THREEA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA3.Visible = False
        '
        'THREEA2
        '
        Me.THREEA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA2.Location = New System.Drawing.Point(335, 37)
        Me.THREEA2.MaxLength = 4
        Me.THREEA2.Name = "THREEA2"
        Me.THREEA2.Size = New System.Drawing.Size(30, 18)
        Me.THREEA2.TabIndex = 20
        Me.THREEA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA2.Visible = False
        '
        'THREEA1
        '
        Me.THREEA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.THREEA1.Location = New System.Drawing.Point(335, 16)
        Me.THREEA1.MaxLength = 4
        Me.THREEA1.Name = "THREEA1"
        Me.THREEA1.Size = New System.Drawing.Size(30, 18)
        Me.THREEA1.TabIndex = 6
        Me.THREEA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.THREEA1.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(658, 41)
        Me.Label5.TabIndex = 463
        Me.Label5.Text = "After you play a season with a team, input their season stats here and push DEVELO" & _
    "P to see how their ratings rise and fall for the upcoming season."
        '
        'RoadBG
        '
        Me.RoadBG.BackColor = System.Drawing.Color.Gray
        Me.RoadBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoadBG.ForeColor = System.Drawing.Color.White
        Me.RoadBG.Location = New System.Drawing.Point(35, 4)
        Me.RoadBG.Name = "RoadBG"
        Me.RoadBG.Size = New System.Drawing.Size(561, 22)
        Me.RoadBG.TabIndex = 159
        Me.RoadBG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RoadAccent
        '
        Me.RoadAccent.BackColor = System.Drawing.Color.DimGray
        Me.RoadAccent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RoadAccent.Controls.Add(Me.RoadBG)
        Me.RoadAccent.Location = New System.Drawing.Point(18, 43)
        Me.RoadAccent.Name = "RoadAccent"
        Me.RoadAccent.Size = New System.Drawing.Size(640, 32)
        Me.RoadAccent.TabIndex = 464
        Me.RoadAccent.Visible = False
        '
        'P1POS
        '
        Me.P1POS.AutoSize = True
        Me.P1POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1POS.Location = New System.Drawing.Point(157, 20)
        Me.P1POS.Name = "P1POS"
        Me.P1POS.Size = New System.Drawing.Size(12, 12)
        Me.P1POS.TabIndex = 0
        Me.P1POS.Text = "G"
        '
        'P2POS
        '
        Me.P2POS.AutoSize = True
        Me.P2POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2POS.Location = New System.Drawing.Point(157, 41)
        Me.P2POS.Name = "P2POS"
        Me.P2POS.Size = New System.Drawing.Size(11, 12)
        Me.P2POS.TabIndex = 466
        Me.P2POS.Text = "F"
        '
        'P3POS
        '
        Me.P3POS.AutoSize = True
        Me.P3POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P3POS.Location = New System.Drawing.Point(157, 62)
        Me.P3POS.Name = "P3POS"
        Me.P3POS.Size = New System.Drawing.Size(12, 12)
        Me.P3POS.TabIndex = 467
        Me.P3POS.Text = "C"
        '
        'P6POS
        '
        Me.P6POS.AutoSize = True
        Me.P6POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P6POS.Location = New System.Drawing.Point(157, 125)
        Me.P6POS.Name = "P6POS"
        Me.P6POS.Size = New System.Drawing.Size(12, 12)
        Me.P6POS.TabIndex = 470
        Me.P6POS.Text = "C"
        '
        'P5POS
        '
        Me.P5POS.AutoSize = True
        Me.P5POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P5POS.Location = New System.Drawing.Point(157, 104)
        Me.P5POS.Name = "P5POS"
        Me.P5POS.Size = New System.Drawing.Size(11, 12)
        Me.P5POS.TabIndex = 469
        Me.P5POS.Text = "F"
        '
        'P4POS
        '
        Me.P4POS.AutoSize = True
        Me.P4POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P4POS.Location = New System.Drawing.Point(157, 83)
        Me.P4POS.Name = "P4POS"
        Me.P4POS.Size = New System.Drawing.Size(12, 12)
        Me.P4POS.TabIndex = 468
        Me.P4POS.Text = "G"
        '
        'P9POS
        '
        Me.P9POS.AutoSize = True
        Me.P9POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P9POS.Location = New System.Drawing.Point(157, 188)
        Me.P9POS.Name = "P9POS"
        Me.P9POS.Size = New System.Drawing.Size(12, 12)
        Me.P9POS.TabIndex = 473
        Me.P9POS.Text = "C"
        '
        'P8POS
        '
        Me.P8POS.AutoSize = True
        Me.P8POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P8POS.Location = New System.Drawing.Point(157, 167)
        Me.P8POS.Name = "P8POS"
        Me.P8POS.Size = New System.Drawing.Size(11, 12)
        Me.P8POS.TabIndex = 472
        Me.P8POS.Text = "F"
        '
        'P7POS
        '
        Me.P7POS.AutoSize = True
        Me.P7POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P7POS.Location = New System.Drawing.Point(157, 146)
        Me.P7POS.Name = "P7POS"
        Me.P7POS.Size = New System.Drawing.Size(12, 12)
        Me.P7POS.TabIndex = 471
        Me.P7POS.Text = "G"
        '
        'P12POS
        '
        Me.P12POS.AutoSize = True
        Me.P12POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P12POS.Location = New System.Drawing.Point(157, 251)
        Me.P12POS.Name = "P12POS"
        Me.P12POS.Size = New System.Drawing.Size(12, 12)
        Me.P12POS.TabIndex = 476
        Me.P12POS.Text = "C"
        '
        'P11POS
        '
        Me.P11POS.AutoSize = True
        Me.P11POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P11POS.Location = New System.Drawing.Point(157, 230)
        Me.P11POS.Name = "P11POS"
        Me.P11POS.Size = New System.Drawing.Size(11, 12)
        Me.P11POS.TabIndex = 475
        Me.P11POS.Text = "F"
        '
        'P10POS
        '
        Me.P10POS.AutoSize = True
        Me.P10POS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P10POS.Location = New System.Drawing.Point(157, 209)
        Me.P10POS.Name = "P10POS"
        Me.P10POS.Size = New System.Drawing.Size(12, 12)
        Me.P10POS.TabIndex = 474
        Me.P10POS.Text = "G"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Visitorteam
        '
        Me.Visitorteam.AllowUserToAddRows = False
        Me.Visitorteam.AllowUserToDeleteRows = False
        Me.Visitorteam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Visitorteam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle77
        Me.Visitorteam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Visitorteam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PLNAME, Me.POS, Me.Inat, Me.PPG, Me.Column10, Me.TWOPT, Me.Column2, Me.THREEPT, Me.Column1, Me.FT, Me.Column4, Me.RPG, Me.Column9, Me.BPG, Me.Column8, Me.SPG, Me.Column7, Me.D, Me.Column6, Me.FPG, Me.Column5, Me.APG, Me.Column3})
        Me.Visitorteam.Location = New System.Drawing.Point(18, 83)
        Me.Visitorteam.Name = "Visitorteam"
        Me.Visitorteam.ReadOnly = True
        Me.Visitorteam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Visitorteam.RowHeadersVisible = False
        Me.Visitorteam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Visitorteam.Size = New System.Drawing.Size(640, 220)
        Me.Visitorteam.TabIndex = 477
        Me.Visitorteam.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Disclaimer)
        Me.Panel1.Controls.Add(Me.GP)
        Me.Panel1.Controls.Add(Me.GP12)
        Me.Panel1.Controls.Add(Me.GP11)
        Me.Panel1.Controls.Add(Me.GP10)
        Me.Panel1.Controls.Add(Me.GP9)
        Me.Panel1.Controls.Add(Me.GP8)
        Me.Panel1.Controls.Add(Me.GP7)
        Me.Panel1.Controls.Add(Me.GP6)
        Me.Panel1.Controls.Add(Me.GP5)
        Me.Panel1.Controls.Add(Me.GP4)
        Me.Panel1.Controls.Add(Me.GP3)
        Me.Panel1.Controls.Add(Me.GP2)
        Me.Panel1.Controls.Add(Me.GP1)
        Me.Panel1.Controls.Add(Me.P12POS)
        Me.Panel1.Controls.Add(Me.P11POS)
        Me.Panel1.Controls.Add(Me.P10POS)
        Me.Panel1.Controls.Add(Me.P9POS)
        Me.Panel1.Controls.Add(Me.P8POS)
        Me.Panel1.Controls.Add(Me.P7POS)
        Me.Panel1.Controls.Add(Me.P6POS)
        Me.Panel1.Controls.Add(Me.P5POS)
        Me.Panel1.Controls.Add(Me.P4POS)
        Me.Panel1.Controls.Add(Me.P3POS)
        Me.Panel1.Controls.Add(Me.P2POS)
        Me.Panel1.Controls.Add(Me.P1POS)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.MIN12)
        Me.Panel1.Controls.Add(Me.MIN11)
        Me.Panel1.Controls.Add(Me.MIN10)
        Me.Panel1.Controls.Add(Me.MIN9)
        Me.Panel1.Controls.Add(Me.MIN8)
        Me.Panel1.Controls.Add(Me.MIN7)
        Me.Panel1.Controls.Add(Me.MIN6)
        Me.Panel1.Controls.Add(Me.MIN5)
        Me.Panel1.Controls.Add(Me.MIN4)
        Me.Panel1.Controls.Add(Me.MIN3)
        Me.Panel1.Controls.Add(Me.MIN2)
        Me.Panel1.Controls.Add(Me.MIN1)
        Me.Panel1.Controls.Add(Me.THREEA12)
        Me.Panel1.Controls.Add(Me.THREEA11)
        Me.Panel1.Controls.Add(Me.THREEA10)
        Me.Panel1.Controls.Add(Me.THREEA9)
        Me.Panel1.Controls.Add(Me.THREEA8)
        Me.Panel1.Controls.Add(Me.THREEA7)
        Me.Panel1.Controls.Add(Me.THREEA6)
        Me.Panel1.Controls.Add(Me.THREEA5)
        Me.Panel1.Controls.Add(Me.THREEA4)
        Me.Panel1.Controls.Add(Me.THREEA3)
        Me.Panel1.Controls.Add(Me.THREEA2)
        Me.Panel1.Controls.Add(Me.THREEA1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label22new)
        Me.Panel1.Controls.Add(Me.FTM12)
        Me.Panel1.Controls.Add(Me.FTM11)
        Me.Panel1.Controls.Add(Me.FTM10)
        Me.Panel1.Controls.Add(Me.FTM9)
        Me.Panel1.Controls.Add(Me.FTM8)
        Me.Panel1.Controls.Add(Me.FTM7)
        Me.Panel1.Controls.Add(Me.FTM6)
        Me.Panel1.Controls.Add(Me.FTM5)
        Me.Panel1.Controls.Add(Me.FTM4)
        Me.Panel1.Controls.Add(Me.FTM3)
        Me.Panel1.Controls.Add(Me.FTM2)
        Me.Panel1.Controls.Add(Me.FTM1)
        Me.Panel1.Controls.Add(Me.FTA12)
        Me.Panel1.Controls.Add(Me.FTA11)
        Me.Panel1.Controls.Add(Me.FTA10)
        Me.Panel1.Controls.Add(Me.FTA9)
        Me.Panel1.Controls.Add(Me.FTA8)
        Me.Panel1.Controls.Add(Me.FTA7)
        Me.Panel1.Controls.Add(Me.FTA6)
        Me.Panel1.Controls.Add(Me.FTA5)
        Me.Panel1.Controls.Add(Me.FTA4)
        Me.Panel1.Controls.Add(Me.FTA3)
        Me.Panel1.Controls.Add(Me.FTA2)
        Me.Panel1.Controls.Add(Me.FTA1)
        Me.Panel1.Controls.Add(Me.ASSIST12)
        Me.Panel1.Controls.Add(Me.ASSIST11)
        Me.Panel1.Controls.Add(Me.ASSIST10)
        Me.Panel1.Controls.Add(Me.ASSIST9)
        Me.Panel1.Controls.Add(Me.ASSIST8)
        Me.Panel1.Controls.Add(Me.ASSIST7)
        Me.Panel1.Controls.Add(Me.ASSIST6)
        Me.Panel1.Controls.Add(Me.ASSIST5)
        Me.Panel1.Controls.Add(Me.ASSIST4)
        Me.Panel1.Controls.Add(Me.ASSIST3)
        Me.Panel1.Controls.Add(Me.ASSIST2)
        Me.Panel1.Controls.Add(Me.ASSIST1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.FOUL12)
        Me.Panel1.Controls.Add(Me.STEAL12)
        Me.Panel1.Controls.Add(Me.BLOCK12)
        Me.Panel1.Controls.Add(Me.REB12)
        Me.Panel1.Controls.Add(Me.THREEM12)
        Me.Panel1.Controls.Add(Me.FGA12)
        Me.Panel1.Controls.Add(Me.FGM12)
        Me.Panel1.Controls.Add(Me.PPG12)
        Me.Panel1.Controls.Add(Me.player12)
        Me.Panel1.Controls.Add(Me.FOUL11)
        Me.Panel1.Controls.Add(Me.STEAL11)
        Me.Panel1.Controls.Add(Me.BLOCK11)
        Me.Panel1.Controls.Add(Me.REB11)
        Me.Panel1.Controls.Add(Me.THREEM11)
        Me.Panel1.Controls.Add(Me.FGA11)
        Me.Panel1.Controls.Add(Me.FGM11)
        Me.Panel1.Controls.Add(Me.PPG11)
        Me.Panel1.Controls.Add(Me.player11)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.FOUL10)
        Me.Panel1.Controls.Add(Me.STEAL10)
        Me.Panel1.Controls.Add(Me.BLOCK10)
        Me.Panel1.Controls.Add(Me.REB10)
        Me.Panel1.Controls.Add(Me.THREEM10)
        Me.Panel1.Controls.Add(Me.FGA10)
        Me.Panel1.Controls.Add(Me.FGM10)
        Me.Panel1.Controls.Add(Me.PPG10)
        Me.Panel1.Controls.Add(Me.player10)
        Me.Panel1.Controls.Add(Me.FOUL9)
        Me.Panel1.Controls.Add(Me.STEAL9)
        Me.Panel1.Controls.Add(Me.BLOCK9)
        Me.Panel1.Controls.Add(Me.REB9)
        Me.Panel1.Controls.Add(Me.THREEM9)
        Me.Panel1.Controls.Add(Me.FGA9)
        Me.Panel1.Controls.Add(Me.FGM9)
        Me.Panel1.Controls.Add(Me.PPG9)
        Me.Panel1.Controls.Add(Me.player9)
        Me.Panel1.Controls.Add(Me.FOUL8)
        Me.Panel1.Controls.Add(Me.STEAL8)
        Me.Panel1.Controls.Add(Me.BLOCK8)
        Me.Panel1.Controls.Add(Me.REB8)
        Me.Panel1.Controls.Add(Me.THREEM8)
        Me.Panel1.Controls.Add(Me.FGA8)
        Me.Panel1.Controls.Add(Me.FGM8)
        Me.Panel1.Controls.Add(Me.PPG8)
        Me.Panel1.Controls.Add(Me.player8)
        Me.Panel1.Controls.Add(Me.FOUL7)
        Me.Panel1.Controls.Add(Me.STEAL7)
        Me.Panel1.Controls.Add(Me.BLOCK7)
        Me.Panel1.Controls.Add(Me.REB7)
        Me.Panel1.Controls.Add(Me.THREEM7)
        Me.Panel1.Controls.Add(Me.FGA7)
        Me.Panel1.Controls.Add(Me.FGM7)
        Me.Panel1.Controls.Add(Me.PPG7)
        Me.Panel1.Controls.Add(Me.player7)
        Me.Panel1.Controls.Add(Me.FOUL6)
        Me.Panel1.Controls.Add(Me.STEAL6)
        Me.Panel1.Controls.Add(Me.BLOCK6)
        Me.Panel1.Controls.Add(Me.REB6)
        Me.Panel1.Controls.Add(Me.THREEM6)
        Me.Panel1.Controls.Add(Me.FGA6)
        Me.Panel1.Controls.Add(Me.FGM6)
        Me.Panel1.Controls.Add(Me.PPG6)
        Me.Panel1.Controls.Add(Me.player6)
        Me.Panel1.Controls.Add(Me.FOUL5)
        Me.Panel1.Controls.Add(Me.STEAL5)
        Me.Panel1.Controls.Add(Me.BLOCK5)
        Me.Panel1.Controls.Add(Me.REB5)
        Me.Panel1.Controls.Add(Me.THREEM5)
        Me.Panel1.Controls.Add(Me.FGA5)
        Me.Panel1.Controls.Add(Me.FGM5)
        Me.Panel1.Controls.Add(Me.PPG5)
        Me.Panel1.Controls.Add(Me.player5)
        Me.Panel1.Controls.Add(Me.FOUL4)
        Me.Panel1.Controls.Add(Me.STEAL4)
        Me.Panel1.Controls.Add(Me.BLOCK4)
        Me.Panel1.Controls.Add(Me.REB4)
        Me.Panel1.Controls.Add(Me.THREEM4)
        Me.Panel1.Controls.Add(Me.FGA4)
        Me.Panel1.Controls.Add(Me.FGM4)
        Me.Panel1.Controls.Add(Me.PPG4)
        Me.Panel1.Controls.Add(Me.player4)
        Me.Panel1.Controls.Add(Me.FOUL3)
        Me.Panel1.Controls.Add(Me.STEAL3)
        Me.Panel1.Controls.Add(Me.BLOCK3)
        Me.Panel1.Controls.Add(Me.REB3)
        Me.Panel1.Controls.Add(Me.THREEM3)
        Me.Panel1.Controls.Add(Me.FGA3)
        Me.Panel1.Controls.Add(Me.FGM3)
        Me.Panel1.Controls.Add(Me.PPG3)
        Me.Panel1.Controls.Add(Me.player3)
        Me.Panel1.Controls.Add(Me.FOUL2)
        Me.Panel1.Controls.Add(Me.STEAL2)
        Me.Panel1.Controls.Add(Me.BLOCK2)
        Me.Panel1.Controls.Add(Me.REB2)
        Me.Panel1.Controls.Add(Me.THREEM2)
        Me.Panel1.Controls.Add(Me.FGA2)
        Me.Panel1.Controls.Add(Me.FGM2)
        Me.Panel1.Controls.Add(Me.PPG2)
        Me.Panel1.Controls.Add(Me.player2)
        Me.Panel1.Controls.Add(Me.FOUL1)
        Me.Panel1.Controls.Add(Me.STEAL1)
        Me.Panel1.Controls.Add(Me.BLOCK1)
        Me.Panel1.Controls.Add(Me.REB1)
        Me.Panel1.Controls.Add(Me.THREEM1)
        Me.Panel1.Controls.Add(Me.FGA1)
        Me.Panel1.Controls.Add(Me.FGM1)
        Me.Panel1.Controls.Add(Me.PPG1)
        Me.Panel1.Controls.Add(Me.player1)
        Me.Panel1.Location = New System.Drawing.Point(12, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(671, 272)
        Me.Panel1.TabIndex = 478
        Me.Panel1.Visible = False
        '
        'Disclaimer
        '
        Me.Disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disclaimer.ForeColor = System.Drawing.Color.Maroon
        Me.Disclaimer.Location = New System.Drawing.Point(254, 51)
        Me.Disclaimer.Name = "Disclaimer"
        Me.Disclaimer.Size = New System.Drawing.Size(365, 106)
        Me.Disclaimer.TabIndex = 479
        Me.Disclaimer.Text = resources.GetString("Disclaimer.Text")
        '
        'GP
        '
        Me.GP.AutoSize = True
        Me.GP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP.Location = New System.Drawing.Point(182, 4)
        Me.GP.Name = "GP"
        Me.GP.Size = New System.Drawing.Size(18, 12)
        Me.GP.TabIndex = 489
        Me.GP.Text = "GP"
        '
        'GP12
        '
        Me.GP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP12.Location = New System.Drawing.Point(175, 247)
        Me.GP12.MaxLength = 4
        Me.GP12.Name = "GP12"
        Me.GP12.Size = New System.Drawing.Size(30, 18)
        Me.GP12.TabIndex = 155
        Me.GP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP11
        '
        Me.GP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP11.Location = New System.Drawing.Point(175, 226)
        Me.GP11.MaxLength = 4
        Me.GP11.Name = "GP11"
        Me.GP11.Size = New System.Drawing.Size(30, 18)
        Me.GP11.TabIndex = 141
        Me.GP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP10
        '
        Me.GP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP10.Location = New System.Drawing.Point(175, 205)
        Me.GP10.MaxLength = 4
        Me.GP10.Name = "GP10"
        Me.GP10.Size = New System.Drawing.Size(30, 18)
        Me.GP10.TabIndex = 127
        Me.GP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP9
        '
        Me.GP9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP9.Location = New System.Drawing.Point(175, 184)
        Me.GP9.MaxLength = 4
        Me.GP9.Name = "GP9"
        Me.GP9.Size = New System.Drawing.Size(30, 18)
        Me.GP9.TabIndex = 113
        Me.GP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP8
        '
        Me.GP8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP8.Location = New System.Drawing.Point(175, 163)
        Me.GP8.MaxLength = 4
        Me.GP8.Name = "GP8"
        Me.GP8.Size = New System.Drawing.Size(30, 18)
        Me.GP8.TabIndex = 99
        Me.GP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP7
        '
        Me.GP7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP7.Location = New System.Drawing.Point(175, 142)
        Me.GP7.MaxLength = 4
        Me.GP7.Name = "GP7"
        Me.GP7.Size = New System.Drawing.Size(30, 18)
        Me.GP7.TabIndex = 85
        Me.GP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP6
        '
        Me.GP6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP6.Location = New System.Drawing.Point(175, 121)
        Me.GP6.MaxLength = 4
        Me.GP6.Name = "GP6"
        Me.GP6.Size = New System.Drawing.Size(30, 18)
        Me.GP6.TabIndex = 71
        Me.GP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP5
        '
        Me.GP5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP5.Location = New System.Drawing.Point(175, 100)
        Me.GP5.MaxLength = 4
        Me.GP5.Name = "GP5"
        Me.GP5.Size = New System.Drawing.Size(30, 18)
        Me.GP5.TabIndex = 57
        Me.GP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP4
        '
        Me.GP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP4.Location = New System.Drawing.Point(175, 79)
        Me.GP4.MaxLength = 4
        Me.GP4.Name = "GP4"
        Me.GP4.Size = New System.Drawing.Size(30, 18)
        Me.GP4.TabIndex = 43
        Me.GP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP3
        '
        Me.GP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP3.Location = New System.Drawing.Point(175, 58)
        Me.GP3.MaxLength = 4
        Me.GP3.Name = "GP3"
        Me.GP3.Size = New System.Drawing.Size(30, 18)
        Me.GP3.TabIndex = 29
        Me.GP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP2
        '
        Me.GP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP2.Location = New System.Drawing.Point(175, 37)
        Me.GP2.MaxLength = 4
        Me.GP2.Name = "GP2"
        Me.GP2.Size = New System.Drawing.Size(30, 18)
        Me.GP2.TabIndex = 15
        Me.GP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GP1
        '
        Me.GP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP1.Location = New System.Drawing.Point(175, 16)
        Me.GP1.MaxLength = 4
        Me.GP1.Name = "GP1"
        Me.GP1.Size = New System.Drawing.Size(30, 18)
        Me.GP1.TabIndex = 1
        Me.GP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PLNAME
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLNAME.DefaultCellStyle = DataGridViewCellStyle1
        Me.PLNAME.HeaderText = "NAME"
        Me.PLNAME.Name = "PLNAME"
        Me.PLNAME.ReadOnly = True
        Me.PLNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PLNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PLNAME.Width = 115
        '
        'POS
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.POS.DefaultCellStyle = DataGridViewCellStyle2
        Me.POS.HeaderText = "POS"
        Me.POS.Name = "POS"
        Me.POS.ReadOnly = True
        Me.POS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.POS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POS.Width = 22
        '
        'Inat
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inat.DefaultCellStyle = DataGridViewCellStyle3
        Me.Inat.HeaderText = "IN@"
        Me.Inat.Name = "Inat"
        Me.Inat.ReadOnly = True
        Me.Inat.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Inat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Inat.Width = 22
        '
        'PPG
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPG.DefaultCellStyle = DataGridViewCellStyle4
        Me.PPG.HeaderText = "PPG"
        Me.PPG.Name = "PPG"
        Me.PPG.ReadOnly = True
        Me.PPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PPG.Width = 28
        '
        'Column10
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column10.HeaderText = ""
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 22
        '
        'TWOPT
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.TWOPT.DefaultCellStyle = DataGridViewCellStyle6
        Me.TWOPT.HeaderText = "2PT%"
        Me.TWOPT.Name = "TWOPT"
        Me.TWOPT.ReadOnly = True
        Me.TWOPT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TWOPT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TWOPT.Width = 30
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 22
        '
        'THREEPT
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.THREEPT.DefaultCellStyle = DataGridViewCellStyle8
        Me.THREEPT.HeaderText = "3PT%"
        Me.THREEPT.Name = "THREEPT"
        Me.THREEPT.ReadOnly = True
        Me.THREEPT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.THREEPT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.THREEPT.Width = 30
        '
        'Column1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 22
        '
        'FT
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.FT.DefaultCellStyle = DataGridViewCellStyle10
        Me.FT.HeaderText = "FT%"
        Me.FT.Name = "FT"
        Me.FT.ReadOnly = True
        Me.FT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FT.Width = 30
        '
        'Column4
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column4.HeaderText = ""
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 22
        '
        'RPG
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.RPG.DefaultCellStyle = DataGridViewCellStyle76
        Me.RPG.HeaderText = "RPG"
        Me.RPG.Name = "RPG"
        Me.RPG.ReadOnly = True
        Me.RPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RPG.Width = 30
        '
        'Column9
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column9.HeaderText = ""
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 22
        '
        'BPG
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.BPG.DefaultCellStyle = DataGridViewCellStyle13
        Me.BPG.HeaderText = "BPG"
        Me.BPG.Name = "BPG"
        Me.BPG.ReadOnly = True
        Me.BPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BPG.Width = 23
        '
        'Column8
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column8.HeaderText = ""
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 22
        '
        'SPG
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.SPG.DefaultCellStyle = DataGridViewCellStyle15
        Me.SPG.HeaderText = "SPG"
        Me.SPG.Name = "SPG"
        Me.SPG.ReadOnly = True
        Me.SPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPG.Width = 23
        '
        'Column7
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column7.HeaderText = ""
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 22
        '
        'D
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.D.DefaultCellStyle = DataGridViewCellStyle17
        Me.D.HeaderText = "D"
        Me.D.Name = "D"
        Me.D.ReadOnly = True
        Me.D.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D.Width = 18
        '
        'Column6
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column6.HeaderText = ""
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 20
        '
        'FPG
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.FPG.DefaultCellStyle = DataGridViewCellStyle19
        Me.FPG.HeaderText = "FPG"
        Me.FPG.Name = "FPG"
        Me.FPG.ReadOnly = True
        Me.FPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FPG.Width = 23
        '
        'Column5
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column5.HeaderText = ""
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 22
        '
        'APG
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.APG.DefaultCellStyle = DataGridViewCellStyle21
        Me.APG.HeaderText = "APG"
        Me.APG.Name = "APG"
        Me.APG.ReadOnly = True
        Me.APG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.APG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.APG.Width = 26
        '
        'Column3
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 22
        '
        'Developer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(682, 381)
        Me.ControlBox = False
        Me.Controls.Add(Me.Visitorteam)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RoadAccent)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.backButton)
        Me.Controls.Add(Me.saveButton)
        Me.Controls.Add(Me.DevelopButton)
        Me.Controls.Add(Me.LOAD_BUTTON)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Developer"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Player Developer"
        Me.RoadAccent.ResumeLayout(False)
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
