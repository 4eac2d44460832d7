Partial Class Gamecenter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gamecenter))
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
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.homename = New System.Windows.Forms.Label()
        Me.haccent = New System.Windows.Forms.Label()
        Me.visitorname = New System.Windows.Forms.Label()
        Me.vaccent = New System.Windows.Forms.Label()
        Me.Clock = New System.Windows.Forms.Label()
        Me.vscoreboard = New System.Windows.Forms.Label()
        Me.vtolboard = New System.Windows.Forms.Label()
        Me.vfoulsboard = New System.Windows.Forms.Label()
        Me.vbonusboard = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.quarterboard = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.hbonusboard = New System.Windows.Forms.Label()
        Me.hfoulsboard = New System.Windows.Forms.Label()
        Me.htolboard = New System.Windows.Forms.Label()
        Me.hscoreboard = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ROLLBUTTON = New System.Windows.Forms.Button()
        Me.exportButton = New System.Windows.Forms.Button()
        Me.Autoplay = New System.Windows.Forms.CheckBox()
        Me.OptionsButton = New System.Windows.Forms.Button()
        Me.savestatsbutton = New System.Windows.Forms.Button()
        Me.returnbutton = New System.Windows.Forms.Button()
        Me.morestatsbutton = New System.Windows.Forms.Button()
        Me.backbutton = New System.Windows.Forms.Button()
        Me.exitbutton = New System.Windows.Forms.Button()
        Me.gamesoundbutton = New System.Windows.Forms.Button()
        Me.pxp = New System.Windows.Forms.Label()
        Me.Visitorstats = New System.Windows.Forms.DataGridView()
        Me.MIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.visabb1 = New System.Windows.Forms.Label()
        Me.visabb3 = New System.Windows.Forms.Label()
        Me.visabb4 = New System.Windows.Forms.Label()
        Me.visabb2 = New System.Windows.Forms.Label()
        Me.vfullTO = New System.Windows.Forms.Button()
        Me.voffense = New System.Windows.Forms.ComboBox()
        Me.hompanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tiplabel = New System.Windows.Forms.Label()
        Me.hhistory = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h20TO = New System.Windows.Forms.Button()
        Me.Homestats = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hhstatslink = New System.Windows.Forms.Label()
        Me.hGstatslink = New System.Windows.Forms.Label()
        Me.hsubnow = New System.Windows.Forms.Label()
        Me.hdefense = New System.Windows.Forms.ComboBox()
        Me.Hometeam = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hoffense = New System.Windows.Forms.ComboBox()
        Me.hfullTO = New System.Windows.Forms.Button()
        Me.homabb4 = New System.Windows.Forms.Label()
        Me.homabb2 = New System.Windows.Forms.Label()
        Me.homabb3 = New System.Windows.Forms.Label()
        Me.homabb1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.vispanel = New System.Windows.Forms.Panel()
        Me.vhistory = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.v20TO = New System.Windows.Forms.Button()
        Me.vHstatslink = New System.Windows.Forms.Label()
        Me.vGstatslink = New System.Windows.Forms.Label()
        Me.vsubnow = New System.Windows.Forms.Label()
        Me.Vdefense = New System.Windows.Forms.ComboBox()
        Me.Visitorteam = New System.Windows.Forms.DataGridView()
        Me.POS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.statpanel = New System.Windows.Forms.Panel()
        Me.gNotes = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pxpbox = New System.Windows.Forms.TextBox()
        Me.statbox = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.hballboard = New System.Windows.Forms.PictureBox()
        Me.vballboard = New System.Windows.Forms.PictureBox()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Quicksimmer = New System.Windows.Forms.Button()
        Me.Check_Time = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.AutoplaySlider = New System.Windows.Forms.TrackBar()
        Me.Autoplaysample = New System.Windows.Forms.Label()
        Me.AutoplaySpeedDisplay = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckStraightSim = New System.Windows.Forms.CheckBox()
        Me.Check_Foul = New System.Windows.Forms.CheckBox()
        Me.Check_Aqua = New System.Windows.Forms.CheckBox()
        Me.Check_Gold = New System.Windows.Forms.CheckBox()
        Me.Check_Sub = New System.Windows.Forms.CheckBox()
        Me.CheckQuarter = New System.Windows.Forms.CheckBox()
        Me.CheckDead = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.HOMcoachlabel = New System.Windows.Forms.Label()
        Me.VIScoachlabel = New System.Windows.Forms.Label()
        Me.hchangecoach = New System.Windows.Forms.Button()
        Me.vchangecoach = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textbox191919 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.Visitorstats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hompanel.SuspendLayout()
        CType(Me.hhistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Homestats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hometeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vispanel.SuspendLayout()
        CType(Me.vhistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.statpanel.SuspendLayout()
        CType(Me.hballboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vballboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoplaySlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'homename
        '
        Me.homename.BackColor = System.Drawing.Color.Black
        Me.homename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homename.ForeColor = System.Drawing.Color.White
        Me.homename.Location = New System.Drawing.Point(362, 9)
        Me.homename.Name = "homename"
        Me.homename.Size = New System.Drawing.Size(238, 20)
        Me.homename.TabIndex = 11
        Me.homename.Text = "Visiting Team"
        Me.homename.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'haccent
        '
        Me.haccent.BackColor = System.Drawing.Color.Silver
        Me.haccent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.haccent.ForeColor = System.Drawing.Color.White
        Me.haccent.Location = New System.Drawing.Point(362, 5)
        Me.haccent.Name = "haccent"
        Me.haccent.Size = New System.Drawing.Size(238, 28)
        Me.haccent.TabIndex = 12
        Me.haccent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'visitorname
        '
        Me.visitorname.BackColor = System.Drawing.Color.Black
        Me.visitorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorname.ForeColor = System.Drawing.Color.White
        Me.visitorname.Location = New System.Drawing.Point(3, 9)
        Me.visitorname.Name = "visitorname"
        Me.visitorname.Size = New System.Drawing.Size(238, 20)
        Me.visitorname.TabIndex = 9
        Me.visitorname.Text = "Visiting Team"
        Me.visitorname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vaccent
        '
        Me.vaccent.BackColor = System.Drawing.Color.Silver
        Me.vaccent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaccent.ForeColor = System.Drawing.Color.White
        Me.vaccent.Location = New System.Drawing.Point(3, 5)
        Me.vaccent.Name = "vaccent"
        Me.vaccent.Size = New System.Drawing.Size(238, 28)
        Me.vaccent.TabIndex = 10
        Me.vaccent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clock
        '
        Me.Clock.BackColor = System.Drawing.Color.Black
        Me.Clock.Font = New System.Drawing.Font("Microsoft Sans Serif", 23.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clock.ForeColor = System.Drawing.Color.Gold
        Me.Clock.Location = New System.Drawing.Point(251, 9)
        Me.Clock.Name = "Clock"
        Me.Clock.Size = New System.Drawing.Size(100, 36)
        Me.Clock.TabIndex = 13
        Me.Clock.Text = "00:00"
        Me.Clock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vscoreboard
        '
        Me.vscoreboard.BackColor = System.Drawing.Color.Black
        Me.vscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vscoreboard.ForeColor = System.Drawing.Color.Gold
        Me.vscoreboard.Location = New System.Drawing.Point(100, 33)
        Me.vscoreboard.Name = "vscoreboard"
        Me.vscoreboard.Size = New System.Drawing.Size(68, 36)
        Me.vscoreboard.TabIndex = 15
        Me.vscoreboard.Text = "000"
        Me.vscoreboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vtolboard
        '
        Me.vtolboard.BackColor = System.Drawing.Color.Black
        Me.vtolboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vtolboard.ForeColor = System.Drawing.Color.Beige
        Me.vtolboard.Location = New System.Drawing.Point(60, 45)
        Me.vtolboard.Name = "vtolboard"
        Me.vtolboard.Size = New System.Drawing.Size(31, 33)
        Me.vtolboard.TabIndex = 16
        Me.vtolboard.Text = "5"
        Me.vtolboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vfoulsboard
        '
        Me.vfoulsboard.BackColor = System.Drawing.Color.Black
        Me.vfoulsboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vfoulsboard.ForeColor = System.Drawing.Color.IndianRed
        Me.vfoulsboard.Location = New System.Drawing.Point(15, 45)
        Me.vfoulsboard.Name = "vfoulsboard"
        Me.vfoulsboard.Size = New System.Drawing.Size(39, 33)
        Me.vfoulsboard.TabIndex = 17
        Me.vfoulsboard.Text = "20"
        Me.vfoulsboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vbonusboard
        '
        Me.vbonusboard.BackColor = System.Drawing.Color.Black
        Me.vbonusboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vbonusboard.ForeColor = System.Drawing.Color.LawnGreen
        Me.vbonusboard.Location = New System.Drawing.Point(100, 66)
        Me.vbonusboard.Name = "vbonusboard"
        Me.vbonusboard.Size = New System.Drawing.Size(68, 12)
        Me.vbonusboard.TabIndex = 18
        Me.vbonusboard.Text = "BONUS"
        Me.vbonusboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Beige
        Me.Label6.Location = New System.Drawing.Point(60, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 10)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "TOL"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.IndianRed
        Me.Label7.Location = New System.Drawing.Point(15, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 10)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "FOULS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'quarterboard
        '
        Me.quarterboard.BackColor = System.Drawing.Color.Black
        Me.quarterboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quarterboard.ForeColor = System.Drawing.Color.Gold
        Me.quarterboard.Location = New System.Drawing.Point(279, 48)
        Me.quarterboard.Name = "quarterboard"
        Me.quarterboard.Size = New System.Drawing.Size(43, 30)
        Me.quarterboard.TabIndex = 21
        Me.quarterboard.Text = "1"
        Me.quarterboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.IndianRed
        Me.Label11.Location = New System.Drawing.Point(546, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 10)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "FOULS"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Beige
        Me.Label12.Location = New System.Drawing.Point(509, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 10)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "TOL"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hbonusboard
        '
        Me.hbonusboard.BackColor = System.Drawing.Color.Black
        Me.hbonusboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hbonusboard.ForeColor = System.Drawing.Color.LawnGreen
        Me.hbonusboard.Location = New System.Drawing.Point(430, 66)
        Me.hbonusboard.Name = "hbonusboard"
        Me.hbonusboard.Size = New System.Drawing.Size(68, 12)
        Me.hbonusboard.TabIndex = 28
        Me.hbonusboard.Text = "BONUS"
        Me.hbonusboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hfoulsboard
        '
        Me.hfoulsboard.BackColor = System.Drawing.Color.Black
        Me.hfoulsboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hfoulsboard.ForeColor = System.Drawing.Color.IndianRed
        Me.hfoulsboard.Location = New System.Drawing.Point(546, 45)
        Me.hfoulsboard.Name = "hfoulsboard"
        Me.hfoulsboard.Size = New System.Drawing.Size(39, 33)
        Me.hfoulsboard.TabIndex = 27
        Me.hfoulsboard.Text = "20"
        Me.hfoulsboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'htolboard
        '
        Me.htolboard.BackColor = System.Drawing.Color.Black
        Me.htolboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.htolboard.ForeColor = System.Drawing.Color.Beige
        Me.htolboard.Location = New System.Drawing.Point(509, 45)
        Me.htolboard.Name = "htolboard"
        Me.htolboard.Size = New System.Drawing.Size(31, 33)
        Me.htolboard.TabIndex = 26
        Me.htolboard.Text = "5"
        Me.htolboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hscoreboard
        '
        Me.hscoreboard.BackColor = System.Drawing.Color.Black
        Me.hscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hscoreboard.ForeColor = System.Drawing.Color.Gold
        Me.hscoreboard.Location = New System.Drawing.Point(430, 33)
        Me.hscoreboard.Name = "hscoreboard"
        Me.hscoreboard.Size = New System.Drawing.Size(68, 36)
        Me.hscoreboard.TabIndex = 25
        Me.hscoreboard.Text = "000"
        Me.hscoreboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.ROLLBUTTON)
        Me.Panel1.Controls.Add(Me.exportButton)
        Me.Panel1.Controls.Add(Me.Autoplay)
        Me.Panel1.Controls.Add(Me.OptionsButton)
        Me.Panel1.Controls.Add(Me.savestatsbutton)
        Me.Panel1.Controls.Add(Me.returnbutton)
        Me.Panel1.Controls.Add(Me.morestatsbutton)
        Me.Panel1.Controls.Add(Me.backbutton)
        Me.Panel1.Controls.Add(Me.exitbutton)
        Me.Panel1.Location = New System.Drawing.Point(0, -16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(753, 147)
        Me.Panel1.TabIndex = 32
        '
        'ROLLBUTTON
        '
        Me.ROLLBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ROLLBUTTON.Location = New System.Drawing.Point(607, 86)
        Me.ROLLBUTTON.Name = "ROLLBUTTON"
        Me.ROLLBUTTON.Size = New System.Drawing.Size(91, 42)
        Me.ROLLBUTTON.TabIndex = 0
        Me.ROLLBUTTON.Text = "ROLL"
        Me.ROLLBUTTON.UseVisualStyleBackColor = True
        '
        'exportButton
        '
        Me.exportButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exportButton.Location = New System.Drawing.Point(607, 86)
        Me.exportButton.Name = "exportButton"
        Me.exportButton.Size = New System.Drawing.Size(91, 42)
        Me.exportButton.TabIndex = 9
        Me.exportButton.Text = "EXPORT PLAYER STATS (CSV)"
        Me.exportButton.UseVisualStyleBackColor = True
        Me.exportButton.Visible = False
        '
        'Autoplay
        '
        Me.Autoplay.AutoSize = True
        Me.Autoplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autoplay.ForeColor = System.Drawing.Color.White
        Me.Autoplay.Location = New System.Drawing.Point(618, 129)
        Me.Autoplay.Name = "Autoplay"
        Me.Autoplay.Size = New System.Drawing.Size(75, 17)
        Me.Autoplay.TabIndex = 8
        Me.Autoplay.Text = "Autoplay"
        Me.Autoplay.UseVisualStyleBackColor = True
        '
        'OptionsButton
        '
        Me.OptionsButton.Location = New System.Drawing.Point(606, 64)
        Me.OptionsButton.Name = "OptionsButton"
        Me.OptionsButton.Size = New System.Drawing.Size(92, 23)
        Me.OptionsButton.TabIndex = 7
        Me.OptionsButton.Text = "OPTIONS"
        Me.OptionsButton.UseVisualStyleBackColor = True
        '
        'savestatsbutton
        '
        Me.savestatsbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savestatsbutton.Location = New System.Drawing.Point(606, 42)
        Me.savestatsbutton.Name = "savestatsbutton"
        Me.savestatsbutton.Size = New System.Drawing.Size(92, 23)
        Me.savestatsbutton.TabIndex = 5
        Me.savestatsbutton.Text = "SAVE STATS"
        Me.savestatsbutton.UseVisualStyleBackColor = True
        Me.savestatsbutton.Visible = False
        '
        'returnbutton
        '
        Me.returnbutton.Location = New System.Drawing.Point(606, 64)
        Me.returnbutton.Name = "returnbutton"
        Me.returnbutton.Size = New System.Drawing.Size(92, 23)
        Me.returnbutton.TabIndex = 6
        Me.returnbutton.Text = "RETURN"
        Me.returnbutton.UseVisualStyleBackColor = True
        Me.returnbutton.Visible = False
        '
        'morestatsbutton
        '
        Me.morestatsbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.morestatsbutton.Location = New System.Drawing.Point(606, 42)
        Me.morestatsbutton.Name = "morestatsbutton"
        Me.morestatsbutton.Size = New System.Drawing.Size(92, 23)
        Me.morestatsbutton.TabIndex = 2
        Me.morestatsbutton.Text = "MORE STATS"
        Me.morestatsbutton.UseVisualStyleBackColor = True
        '
        'backbutton
        '
        Me.backbutton.Location = New System.Drawing.Point(606, 20)
        Me.backbutton.Name = "backbutton"
        Me.backbutton.Size = New System.Drawing.Size(50, 23)
        Me.backbutton.TabIndex = 3
        Me.backbutton.Text = "BACK"
        Me.backbutton.UseVisualStyleBackColor = True
        '
        'exitbutton
        '
        Me.exitbutton.Location = New System.Drawing.Point(655, 20)
        Me.exitbutton.Name = "exitbutton"
        Me.exitbutton.Size = New System.Drawing.Size(43, 23)
        Me.exitbutton.TabIndex = 4
        Me.exitbutton.Text = "EXIT"
        Me.exitbutton.UseVisualStyleBackColor = True
        '
        'gamesoundbutton
        '
        Me.gamesoundbutton.Location = New System.Drawing.Point(52, 54)
        Me.gamesoundbutton.Name = "gamesoundbutton"
        Me.gamesoundbutton.Size = New System.Drawing.Size(137, 48)
        Me.gamesoundbutton.TabIndex = 7
        Me.gamesoundbutton.Text = "SOUND OFF"
        Me.gamesoundbutton.UseVisualStyleBackColor = True
        '
        'pxp
        '
        Me.pxp.BackColor = System.Drawing.Color.Moccasin
        Me.pxp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pxp.Location = New System.Drawing.Point(7, 80)
        Me.pxp.Name = "pxp"
        Me.pxp.Padding = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.pxp.Size = New System.Drawing.Size(586, 48)
        Me.pxp.TabIndex = 33
        Me.pxp.Text = resources.GetString("pxp.Text")
        '
        'Visitorstats
        '
        Me.Visitorstats.AllowUserToAddRows = False
        Me.Visitorstats.AllowUserToDeleteRows = False
        Me.Visitorstats.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Visitorstats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Visitorstats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Visitorstats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MIN, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn1})
        Me.Visitorstats.Location = New System.Drawing.Point(243, 15)
        Me.Visitorstats.Name = "Visitorstats"
        Me.Visitorstats.ReadOnly = True
        Me.Visitorstats.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Visitorstats.RowHeadersVisible = False
        Me.Visitorstats.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Visitorstats.Size = New System.Drawing.Size(291, 195)
        Me.Visitorstats.TabIndex = 35
        Me.Visitorstats.TabStop = False
        Me.Visitorstats.Visible = False
        '
        'MIN
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        Me.MIN.DefaultCellStyle = DataGridViewCellStyle2
        Me.MIN.HeaderText = "MIN"
        Me.MIN.Name = "MIN"
        Me.MIN.ReadOnly = True
        Me.MIN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MIN.Width = 24
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "FGM-A"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 35
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "3PM-A"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 35
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "FTM-A"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 35
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "REB"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 24
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "AST"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 24
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn7.HeaderText = "STL"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 24
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn8.HeaderText = "BLK"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 24
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn9.HeaderText = "TO"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 20
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn10.HeaderText = "PF"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 20
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn1.HeaderText = "PTS"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 24
        '
        'visabb1
        '
        Me.visabb1.BackColor = System.Drawing.Color.Black
        Me.visabb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visabb1.ForeColor = System.Drawing.Color.White
        Me.visabb1.Location = New System.Drawing.Point(542, 9)
        Me.visabb1.Name = "visabb1"
        Me.visabb1.Size = New System.Drawing.Size(127, 20)
        Me.visabb1.TabIndex = 36
        Me.visabb1.Text = "VIS"
        Me.visabb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'visabb3
        '
        Me.visabb3.BackColor = System.Drawing.Color.Black
        Me.visabb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visabb3.ForeColor = System.Drawing.Color.White
        Me.visabb3.Location = New System.Drawing.Point(542, 26)
        Me.visabb3.Name = "visabb3"
        Me.visabb3.Size = New System.Drawing.Size(127, 20)
        Me.visabb3.TabIndex = 37
        Me.visabb3.Text = "OFFENSE"
        Me.visabb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'visabb4
        '
        Me.visabb4.BackColor = System.Drawing.Color.Black
        Me.visabb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visabb4.ForeColor = System.Drawing.Color.White
        Me.visabb4.Location = New System.Drawing.Point(542, 87)
        Me.visabb4.Name = "visabb4"
        Me.visabb4.Size = New System.Drawing.Size(127, 20)
        Me.visabb4.TabIndex = 39
        Me.visabb4.Text = "DEFENSE"
        Me.visabb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'visabb2
        '
        Me.visabb2.BackColor = System.Drawing.Color.Black
        Me.visabb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visabb2.ForeColor = System.Drawing.Color.White
        Me.visabb2.Location = New System.Drawing.Point(542, 70)
        Me.visabb2.Name = "visabb2"
        Me.visabb2.Size = New System.Drawing.Size(127, 20)
        Me.visabb2.TabIndex = 38
        Me.visabb2.Text = "VIS"
        Me.visabb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vfullTO
        '
        Me.vfullTO.Enabled = False
        Me.vfullTO.Location = New System.Drawing.Point(542, 131)
        Me.vfullTO.Name = "vfullTO"
        Me.vfullTO.Size = New System.Drawing.Size(69, 23)
        Me.vfullTO.TabIndex = 4
        Me.vfullTO.Text = "FULL TO"
        Me.vfullTO.UseVisualStyleBackColor = True
        '
        'voffense
        '
        Me.voffense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.voffense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.voffense.FormattingEnabled = True
        Me.voffense.Items.AddRange(New Object() {"Normal Offense (:15)", "Speed Offense (:10)", "3-point Offense (:15)", "Quick 3 Offense (:10)", "Inside Offense (:15)", "Slow Offense (:20)", "Slow Three (:20)"})
        Me.voffense.Location = New System.Drawing.Point(542, 46)
        Me.voffense.Name = "voffense"
        Me.voffense.Size = New System.Drawing.Size(128, 21)
        Me.voffense.TabIndex = 47
        '
        'hompanel
        '
        Me.hompanel.Controls.Add(Me.Label8)
        Me.hompanel.Controls.Add(Me.tiplabel)
        Me.hompanel.Controls.Add(Me.hhistory)
        Me.hompanel.Controls.Add(Me.h20TO)
        Me.hompanel.Controls.Add(Me.Homestats)
        Me.hompanel.Controls.Add(Me.Hhstatslink)
        Me.hompanel.Controls.Add(Me.hGstatslink)
        Me.hompanel.Controls.Add(Me.hsubnow)
        Me.hompanel.Controls.Add(Me.hdefense)
        Me.hompanel.Controls.Add(Me.Hometeam)
        Me.hompanel.Controls.Add(Me.hoffense)
        Me.hompanel.Controls.Add(Me.hfullTO)
        Me.hompanel.Controls.Add(Me.homabb4)
        Me.hompanel.Controls.Add(Me.homabb2)
        Me.hompanel.Controls.Add(Me.homabb3)
        Me.hompanel.Controls.Add(Me.homabb1)
        Me.hompanel.Controls.Add(Me.Label17)
        Me.hompanel.Location = New System.Drawing.Point(0, 323)
        Me.hompanel.Name = "hompanel"
        Me.hompanel.Size = New System.Drawing.Size(721, 279)
        Me.hompanel.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(670, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 105
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'tiplabel
        '
        Me.tiplabel.BackColor = System.Drawing.Color.Black
        Me.tiplabel.ForeColor = System.Drawing.Color.Orange
        Me.tiplabel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tiplabel.Location = New System.Drawing.Point(0, 228)
        Me.tiplabel.Name = "tiplabel"
        Me.tiplabel.Size = New System.Drawing.Size(707, 18)
        Me.tiplabel.TabIndex = 103
        Me.tiplabel.Text = "TIP: To turn sound on or off, adjust coaches, or tweak autoplay settings, click t" & _
            "he OPTIONS button at the top of the page."
        Me.tiplabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'hhistory
        '
        Me.hhistory.AllowUserToAddRows = False
        Me.hhistory.AllowUserToDeleteRows = False
        Me.hhistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.hhistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.hhistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.hhistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.APG, Me.HT, Me.WT})
        Me.hhistory.Location = New System.Drawing.Point(243, 33)
        Me.hhistory.Name = "hhistory"
        Me.hhistory.ReadOnly = True
        Me.hhistory.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.hhistory.RowHeadersVisible = False
        Me.hhistory.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.hhistory.Size = New System.Drawing.Size(291, 195)
        Me.hhistory.TabIndex = 54
        Me.hhistory.TabStop = False
        Me.hhistory.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn11.HeaderText = "2PT%"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 30
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn12.HeaderText = "3PT%"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 30
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn13.HeaderText = "FT%"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn15.HeaderText = "RPG"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 30
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn16.HeaderText = "BPG"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 25
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn17.HeaderText = "SPG"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 25
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn18.HeaderText = "D"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 20
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn19.HeaderText = "FPG"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 24
        '
        'APG
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APG.DefaultCellStyle = DataGridViewCellStyle22
        Me.APG.HeaderText = "APG"
        Me.APG.Name = "APG"
        Me.APG.ReadOnly = True
        Me.APG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.APG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.APG.Width = 25
        '
        'HT
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HT.DefaultCellStyle = DataGridViewCellStyle23
        Me.HT.HeaderText = "HT"
        Me.HT.Name = "HT"
        Me.HT.ReadOnly = True
        Me.HT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HT.Width = 25
        '
        'WT
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WT.DefaultCellStyle = DataGridViewCellStyle24
        Me.WT.HeaderText = "WT"
        Me.WT.Name = "WT"
        Me.WT.ReadOnly = True
        Me.WT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.WT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WT.Width = 25
        '
        'h20TO
        '
        Me.h20TO.Enabled = False
        Me.h20TO.Location = New System.Drawing.Point(610, 146)
        Me.h20TO.Name = "h20TO"
        Me.h20TO.Size = New System.Drawing.Size(60, 23)
        Me.h20TO.TabIndex = 102
        Me.h20TO.Text = ":20 TO"
        Me.h20TO.UseVisualStyleBackColor = True
        '
        'Homestats
        '
        Me.Homestats.AllowUserToAddRows = False
        Me.Homestats.AllowUserToDeleteRows = False
        Me.Homestats.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Homestats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.Homestats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Homestats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30})
        Me.Homestats.Location = New System.Drawing.Point(243, 33)
        Me.Homestats.Name = "Homestats"
        Me.Homestats.ReadOnly = True
        Me.Homestats.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Homestats.RowHeadersVisible = False
        Me.Homestats.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Homestats.Size = New System.Drawing.Size(291, 195)
        Me.Homestats.TabIndex = 56
        Me.Homestats.TabStop = False
        Me.Homestats.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn20.HeaderText = "MIN"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 24
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn21.HeaderText = "FGM-A"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 35
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn22.HeaderText = "3PM-A"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 35
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn23.HeaderText = "FTM-A"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 35
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn24.HeaderText = "REB"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 24
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn25.HeaderText = "AST"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 24
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn26.HeaderText = "STL"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 24
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn27.HeaderText = "BLK"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 24
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn28.HeaderText = "TO"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 20
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn29.HeaderText = "PF"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 20
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn30.HeaderText = "PTS"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 24
        '
        'Hhstatslink
        '
        Me.Hhstatslink.BackColor = System.Drawing.Color.Gray
        Me.Hhstatslink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hhstatslink.Location = New System.Drawing.Point(383, 18)
        Me.Hhstatslink.Name = "Hhstatslink"
        Me.Hhstatslink.Size = New System.Drawing.Size(139, 15)
        Me.Hhstatslink.TabIndex = 66
        Me.Hhstatslink.Text = "XXXX HISTORICAL"
        Me.Hhstatslink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hGstatslink
        '
        Me.hGstatslink.BackColor = System.Drawing.Color.Gray
        Me.hGstatslink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hGstatslink.Location = New System.Drawing.Point(244, 18)
        Me.hGstatslink.Name = "hGstatslink"
        Me.hGstatslink.Size = New System.Drawing.Size(139, 15)
        Me.hGstatslink.TabIndex = 65
        Me.hGstatslink.Text = "XXXX GAME STATS"
        Me.hGstatslink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hsubnow
        '
        Me.hsubnow.BackColor = System.Drawing.Color.DimGray
        Me.hsubnow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hsubnow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hsubnow.ForeColor = System.Drawing.Color.Turquoise
        Me.hsubnow.Location = New System.Drawing.Point(542, 172)
        Me.hsubnow.Name = "hsubnow"
        Me.hsubnow.Size = New System.Drawing.Size(127, 20)
        Me.hsubnow.TabIndex = 64
        Me.hsubnow.Text = "SUB NOW"
        Me.hsubnow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hdefense
        '
        Me.hdefense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hdefense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hdefense.FormattingEnabled = True
        Me.hdefense.Items.AddRange(New Object() {"Normal", "Press", "Foul"})
        Me.hdefense.Location = New System.Drawing.Point(542, 122)
        Me.hdefense.Name = "hdefense"
        Me.hdefense.Size = New System.Drawing.Size(128, 21)
        Me.hdefense.TabIndex = 63
        '
        'Hometeam
        '
        Me.Hometeam.AllowUserToAddRows = False
        Me.Hometeam.AllowUserToDeleteRows = False
        Me.Hometeam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Hometeam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.Hometeam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Hometeam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34})
        Me.Hometeam.Location = New System.Drawing.Point(39, 33)
        Me.Hometeam.Name = "Hometeam"
        Me.Hometeam.ReadOnly = True
        Me.Hometeam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Hometeam.RowHeadersVisible = False
        Me.Hometeam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Hometeam.Size = New System.Drawing.Size(205, 195)
        Me.Hometeam.TabIndex = 62
        Me.Hometeam.TabStop = False
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn31.HeaderText = "POS"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 22
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn32.HeaderText = "NAME"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Width = 124
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn33.HeaderText = "PPG"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Width = 30
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn34.HeaderText = "IN@"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Width = 27
        '
        'hoffense
        '
        Me.hoffense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hoffense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hoffense.FormattingEnabled = True
        Me.hoffense.Items.AddRange(New Object() {"Normal Offense (:15)", "Speed Offense (:10)", "3-point Offense (:15)", "Quick 3 Offense (:10)", "Inside Offense (:15)", "Slow Offense (:20)", "Slow Three (:20)"})
        Me.hoffense.Location = New System.Drawing.Point(542, 61)
        Me.hoffense.Name = "hoffense"
        Me.hoffense.Size = New System.Drawing.Size(128, 21)
        Me.hoffense.TabIndex = 61
        '
        'hfullTO
        '
        Me.hfullTO.Enabled = False
        Me.hfullTO.Location = New System.Drawing.Point(542, 146)
        Me.hfullTO.Name = "hfullTO"
        Me.hfullTO.Size = New System.Drawing.Size(69, 23)
        Me.hfullTO.TabIndex = 100
        Me.hfullTO.Text = "FULL TO"
        Me.hfullTO.UseVisualStyleBackColor = True
        '
        'homabb4
        '
        Me.homabb4.BackColor = System.Drawing.Color.Black
        Me.homabb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homabb4.ForeColor = System.Drawing.Color.White
        Me.homabb4.Location = New System.Drawing.Point(542, 102)
        Me.homabb4.Name = "homabb4"
        Me.homabb4.Size = New System.Drawing.Size(127, 20)
        Me.homabb4.TabIndex = 60
        Me.homabb4.Text = "DEFENSE"
        Me.homabb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'homabb2
        '
        Me.homabb2.BackColor = System.Drawing.Color.Black
        Me.homabb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homabb2.ForeColor = System.Drawing.Color.White
        Me.homabb2.Location = New System.Drawing.Point(542, 85)
        Me.homabb2.Name = "homabb2"
        Me.homabb2.Size = New System.Drawing.Size(127, 20)
        Me.homabb2.TabIndex = 59
        Me.homabb2.Text = "VIS"
        Me.homabb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'homabb3
        '
        Me.homabb3.BackColor = System.Drawing.Color.Black
        Me.homabb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homabb3.ForeColor = System.Drawing.Color.White
        Me.homabb3.Location = New System.Drawing.Point(542, 41)
        Me.homabb3.Name = "homabb3"
        Me.homabb3.Size = New System.Drawing.Size(127, 20)
        Me.homabb3.TabIndex = 58
        Me.homabb3.Text = "OFFENSE"
        Me.homabb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'homabb1
        '
        Me.homabb1.BackColor = System.Drawing.Color.Black
        Me.homabb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homabb1.ForeColor = System.Drawing.Color.White
        Me.homabb1.Location = New System.Drawing.Point(542, 24)
        Me.homabb1.Name = "homabb1"
        Me.homabb1.Size = New System.Drawing.Size(127, 20)
        Me.homabb1.TabIndex = 57
        Me.homabb1.Text = "VIS"
        Me.homabb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Moccasin
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(268, 85)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(4, 2, 2, 4)
        Me.Label17.Size = New System.Drawing.Size(254, 58)
        Me.Label17.TabIndex = 107
        Me.Label17.Text = "Due to limitations in processing speed, players stats don't display at the highes" & _
            "t speed level.  They are still being tracked and can be viewed when paused."
        '
        'vispanel
        '
        Me.vispanel.Controls.Add(Me.Visitorstats)
        Me.vispanel.Controls.Add(Me.vhistory)
        Me.vispanel.Controls.Add(Me.Label10)
        Me.vispanel.Controls.Add(Me.v20TO)
        Me.vispanel.Controls.Add(Me.vHstatslink)
        Me.vispanel.Controls.Add(Me.vGstatslink)
        Me.vispanel.Controls.Add(Me.vsubnow)
        Me.vispanel.Controls.Add(Me.Vdefense)
        Me.vispanel.Controls.Add(Me.Visitorteam)
        Me.vispanel.Controls.Add(Me.voffense)
        Me.vispanel.Controls.Add(Me.vfullTO)
        Me.vispanel.Controls.Add(Me.visabb4)
        Me.vispanel.Controls.Add(Me.visabb2)
        Me.vispanel.Controls.Add(Me.visabb3)
        Me.vispanel.Controls.Add(Me.visabb1)
        Me.vispanel.Controls.Add(Me.Label15)
        Me.vispanel.Location = New System.Drawing.Point(0, 130)
        Me.vispanel.Name = "vispanel"
        Me.vispanel.Size = New System.Drawing.Size(710, 210)
        Me.vispanel.TabIndex = 48
        '
        'vhistory
        '
        Me.vhistory.AllowUserToAddRows = False
        Me.vhistory.AllowUserToDeleteRows = False
        Me.vhistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.vhistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.vhistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.vhistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        Me.vhistory.Location = New System.Drawing.Point(243, 15)
        Me.vhistory.Name = "vhistory"
        Me.vhistory.ReadOnly = True
        Me.vhistory.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.vhistory.RowHeadersVisible = False
        Me.vhistory.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.vhistory.Size = New System.Drawing.Size(291, 195)
        Me.vhistory.TabIndex = 106
        Me.vhistory.TabStop = False
        Me.vhistory.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn35.HeaderText = "2PT%"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Width = 30
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn36.HeaderText = "3PT%"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Width = 30
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn37.HeaderText = "FT%"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Width = 30
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn38.HeaderText = "RPG"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Width = 30
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn39.HeaderText = "BPG"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Width = 25
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn40.HeaderText = "SPG"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn40.Width = 25
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn41.HeaderText = "D"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn41.Width = 20
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn42.HeaderText = "FPG"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn42.Width = 24
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn43.HeaderText = "APG"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn43.Width = 25
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn44.HeaderText = "HT"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn44.Width = 25
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn45.HeaderText = "WT"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.Width = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(670, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'v20TO
        '
        Me.v20TO.Enabled = False
        Me.v20TO.Location = New System.Drawing.Point(610, 131)
        Me.v20TO.Name = "v20TO"
        Me.v20TO.Size = New System.Drawing.Size(60, 23)
        Me.v20TO.TabIndex = 101
        Me.v20TO.Text = ":20 TO"
        Me.v20TO.UseVisualStyleBackColor = True
        '
        'vHstatslink
        '
        Me.vHstatslink.BackColor = System.Drawing.Color.Gray
        Me.vHstatslink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vHstatslink.Location = New System.Drawing.Point(383, 0)
        Me.vHstatslink.Name = "vHstatslink"
        Me.vHstatslink.Size = New System.Drawing.Size(139, 15)
        Me.vHstatslink.TabIndex = 53
        Me.vHstatslink.Text = "XXXX HISTORICAL"
        Me.vHstatslink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vGstatslink
        '
        Me.vGstatslink.BackColor = System.Drawing.Color.Gray
        Me.vGstatslink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vGstatslink.Location = New System.Drawing.Point(244, 0)
        Me.vGstatslink.Name = "vGstatslink"
        Me.vGstatslink.Size = New System.Drawing.Size(139, 15)
        Me.vGstatslink.TabIndex = 52
        Me.vGstatslink.Text = "XXXX GAME STATS"
        Me.vGstatslink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vsubnow
        '
        Me.vsubnow.BackColor = System.Drawing.Color.DimGray
        Me.vsubnow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vsubnow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vsubnow.ForeColor = System.Drawing.Color.Turquoise
        Me.vsubnow.Location = New System.Drawing.Point(542, 157)
        Me.vsubnow.Name = "vsubnow"
        Me.vsubnow.Size = New System.Drawing.Size(127, 20)
        Me.vsubnow.TabIndex = 51
        Me.vsubnow.Text = "SUB NOW"
        Me.vsubnow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Vdefense
        '
        Me.Vdefense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Vdefense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vdefense.FormattingEnabled = True
        Me.Vdefense.Items.AddRange(New Object() {"Normal", "Press", "Foul"})
        Me.Vdefense.Location = New System.Drawing.Point(542, 107)
        Me.Vdefense.Name = "Vdefense"
        Me.Vdefense.Size = New System.Drawing.Size(128, 21)
        Me.Vdefense.TabIndex = 50
        '
        'Visitorteam
        '
        Me.Visitorteam.AllowUserToAddRows = False
        Me.Visitorteam.AllowUserToDeleteRows = False
        Me.Visitorteam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Visitorteam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle54
        Me.Visitorteam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Visitorteam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.POS, Me.PLNAME, Me.PPG, Me.FPG})
        Me.Visitorteam.Location = New System.Drawing.Point(39, 15)
        Me.Visitorteam.Name = "Visitorteam"
        Me.Visitorteam.ReadOnly = True
        Me.Visitorteam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Visitorteam.RowHeadersVisible = False
        Me.Visitorteam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Visitorteam.Size = New System.Drawing.Size(205, 195)
        Me.Visitorteam.TabIndex = 48
        Me.Visitorteam.TabStop = False
        '
        'POS
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.POS.DefaultCellStyle = DataGridViewCellStyle55
        Me.POS.HeaderText = "POS"
        Me.POS.Name = "POS"
        Me.POS.ReadOnly = True
        Me.POS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.POS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POS.Width = 22
        '
        'PLNAME
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLNAME.DefaultCellStyle = DataGridViewCellStyle56
        Me.PLNAME.HeaderText = "NAME"
        Me.PLNAME.Name = "PLNAME"
        Me.PLNAME.ReadOnly = True
        Me.PLNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PLNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PLNAME.Width = 124
        '
        'PPG
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PPG.DefaultCellStyle = DataGridViewCellStyle57
        Me.PPG.HeaderText = "PPG"
        Me.PPG.Name = "PPG"
        Me.PPG.ReadOnly = True
        Me.PPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PPG.Width = 30
        '
        'FPG
        '
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FPG.DefaultCellStyle = DataGridViewCellStyle58
        Me.FPG.HeaderText = "IN@"
        Me.FPG.Name = "FPG"
        Me.FPG.ReadOnly = True
        Me.FPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FPG.Width = 27
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Moccasin
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(268, 70)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(4, 2, 2, 4)
        Me.Label15.Size = New System.Drawing.Size(254, 58)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "Due to limitations in processing speed, players stats don't display at the highes" & _
            "t speed level.  They are still being tracked and can be viewed when paused."
        '
        'statpanel
        '
        Me.statpanel.BackColor = System.Drawing.Color.SteelBlue
        Me.statpanel.Controls.Add(Me.gNotes)
        Me.statpanel.Controls.Add(Me.Label13)
        Me.statpanel.Controls.Add(Me.Label3)
        Me.statpanel.Controls.Add(Me.Label2)
        Me.statpanel.Controls.Add(Me.pxpbox)
        Me.statpanel.Controls.Add(Me.statbox)
        Me.statpanel.Location = New System.Drawing.Point(0, 558)
        Me.statpanel.Name = "statpanel"
        Me.statpanel.Size = New System.Drawing.Size(711, 439)
        Me.statpanel.TabIndex = 49
        Me.statpanel.Visible = False
        '
        'gNotes
        '
        Me.gNotes.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gNotes.Location = New System.Drawing.Point(17, 30)
        Me.gNotes.Multiline = True
        Me.gNotes.Name = "gNotes"
        Me.gNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gNotes.Size = New System.Drawing.Size(678, 98)
        Me.gNotes.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(17, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "GAME NOTES (EDITABLE)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(14, 308)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "PLAY-BY-PLAY ARCHIVE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(14, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "TEAM STATS"
        '
        'pxpbox
        '
        Me.pxpbox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pxpbox.Location = New System.Drawing.Point(15, 327)
        Me.pxpbox.Multiline = True
        Me.pxpbox.Name = "pxpbox"
        Me.pxpbox.ReadOnly = True
        Me.pxpbox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.pxpbox.Size = New System.Drawing.Size(678, 91)
        Me.pxpbox.TabIndex = 1
        Me.pxpbox.WordWrap = False
        '
        'statbox
        '
        Me.statbox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statbox.Location = New System.Drawing.Point(15, 150)
        Me.statbox.Multiline = True
        Me.statbox.Name = "statbox"
        Me.statbox.ReadOnly = True
        Me.statbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.statbox.Size = New System.Drawing.Size(678, 155)
        Me.statbox.TabIndex = 0
        '
        'hballboard
        '
        Me.hballboard.BackColor = System.Drawing.Color.SteelBlue
        Me.hballboard.Image = My.Resources.Resources.ball
        Me.hballboard.Location = New System.Drawing.Point(376, 33)
        Me.hballboard.Name = "hballboard"
        Me.hballboard.Size = New System.Drawing.Size(45, 44)
        Me.hballboard.TabIndex = 31
        Me.hballboard.TabStop = False
        Me.hballboard.Visible = False
        '
        'vballboard
        '
        Me.vballboard.BackColor = System.Drawing.Color.SteelBlue
        Me.vballboard.Image = My.Resources.Resources.ball
        Me.vballboard.Location = New System.Drawing.Point(176, 34)
        Me.vballboard.Name = "vballboard"
        Me.vballboard.Size = New System.Drawing.Size(45, 44)
        Me.vballboard.TabIndex = 24
        Me.vballboard.TabStop = False
        Me.vballboard.Visible = False
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.SteelBlue
        Me.OptionsPanel.Controls.Add(Me.TrackBar1)
        Me.OptionsPanel.Controls.Add(Me.Label18)
        Me.OptionsPanel.Controls.Add(Me.Quicksimmer)
        Me.OptionsPanel.Controls.Add(Me.Check_Time)
        Me.OptionsPanel.Controls.Add(Me.Label21)
        Me.OptionsPanel.Controls.Add(Me.AutoplaySlider)
        Me.OptionsPanel.Controls.Add(Me.Autoplaysample)
        Me.OptionsPanel.Controls.Add(Me.AutoplaySpeedDisplay)
        Me.OptionsPanel.Controls.Add(Me.Label16)
        Me.OptionsPanel.Controls.Add(Me.CheckStraightSim)
        Me.OptionsPanel.Controls.Add(Me.Check_Foul)
        Me.OptionsPanel.Controls.Add(Me.Check_Aqua)
        Me.OptionsPanel.Controls.Add(Me.Check_Gold)
        Me.OptionsPanel.Controls.Add(Me.Check_Sub)
        Me.OptionsPanel.Controls.Add(Me.CheckQuarter)
        Me.OptionsPanel.Controls.Add(Me.CheckDead)
        Me.OptionsPanel.Controls.Add(Me.Label14)
        Me.OptionsPanel.Controls.Add(Me.HOMcoachlabel)
        Me.OptionsPanel.Controls.Add(Me.VIScoachlabel)
        Me.OptionsPanel.Controls.Add(Me.hchangecoach)
        Me.OptionsPanel.Controls.Add(Me.vchangecoach)
        Me.OptionsPanel.Controls.Add(Me.Label5)
        Me.OptionsPanel.Controls.Add(Me.gamesoundbutton)
        Me.OptionsPanel.Controls.Add(Me.textbox191919)
        Me.OptionsPanel.Location = New System.Drawing.Point(0, 558)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(711, 439)
        Me.OptionsPanel.TabIndex = 50
        Me.OptionsPanel.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 10
        Me.TrackBar1.Location = New System.Drawing.Point(397, 293)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(245, 45)
        Me.TrackBar1.TabIndex = 40
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.Value = 100
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Yellow
        Me.Label18.Location = New System.Drawing.Point(398, 278)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Volume:"
        '
        'Quicksimmer
        '
        Me.Quicksimmer.ForeColor = System.Drawing.Color.Red
        Me.Quicksimmer.Location = New System.Drawing.Point(498, 55)
        Me.Quicksimmer.Name = "Quicksimmer"
        Me.Quicksimmer.Size = New System.Drawing.Size(137, 48)
        Me.Quicksimmer.TabIndex = 38
        Me.Quicksimmer.Text = "QUICKSIM TO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GAME END"
        Me.Quicksimmer.UseVisualStyleBackColor = True
        '
        'Check_Time
        '
        Me.Check_Time.AutoSize = True
        Me.Check_Time.Checked = True
        Me.Check_Time.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Time.ForeColor = System.Drawing.Color.White
        Me.Check_Time.Location = New System.Drawing.Point(53, 255)
        Me.Check_Time.Name = "Check_Time"
        Me.Check_Time.Size = New System.Drawing.Size(350, 17)
        Me.Check_Time.TabIndex = 37
        Me.Check_Time.Text = "Switch to full manual control the final :60 of each quarter"
        Me.Check_Time.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Yellow
        Me.Label21.Location = New System.Drawing.Point(391, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(145, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Autoplay Speed Sample:"
        '
        'AutoplaySlider
        '
        Me.AutoplaySlider.LargeChange = 10
        Me.AutoplaySlider.Location = New System.Drawing.Point(390, 127)
        Me.AutoplaySlider.Maximum = 54
        Me.AutoplaySlider.Minimum = 14
        Me.AutoplaySlider.Name = "AutoplaySlider"
        Me.AutoplaySlider.Size = New System.Drawing.Size(245, 45)
        Me.AutoplaySlider.TabIndex = 36
        Me.AutoplaySlider.TickFrequency = 5
        Me.AutoplaySlider.Value = 35
        '
        'Autoplaysample
        '
        Me.Autoplaysample.BackColor = System.Drawing.Color.Moccasin
        Me.Autoplaysample.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autoplaysample.Location = New System.Drawing.Point(394, 180)
        Me.Autoplaysample.Name = "Autoplaysample"
        Me.Autoplaysample.Padding = New System.Windows.Forms.Padding(4, 2, 2, 4)
        Me.Autoplaysample.Size = New System.Drawing.Size(241, 51)
        Me.Autoplaysample.TabIndex = 34
        Me.Autoplaysample.Text = "Initiating Speed Sample..."
        '
        'AutoplaySpeedDisplay
        '
        Me.AutoplaySpeedDisplay.AutoSize = True
        Me.AutoplaySpeedDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoplaySpeedDisplay.ForeColor = System.Drawing.Color.White
        Me.AutoplaySpeedDisplay.Location = New System.Drawing.Point(500, 112)
        Me.AutoplaySpeedDisplay.Name = "AutoplaySpeedDisplay"
        Me.AutoplaySpeedDisplay.Size = New System.Drawing.Size(100, 13)
        Me.AutoplaySpeedDisplay.TabIndex = 25
        Me.AutoplaySpeedDisplay.Text = "Autoplay Speed:"
        Me.AutoplaySpeedDisplay.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Yellow
        Me.Label16.Location = New System.Drawing.Point(391, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Autoplay Delay:"
        '
        'CheckStraightSim
        '
        Me.CheckStraightSim.AutoSize = True
        Me.CheckStraightSim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckStraightSim.ForeColor = System.Drawing.Color.White
        Me.CheckStraightSim.Location = New System.Drawing.Point(53, 128)
        Me.CheckStraightSim.Name = "CheckStraightSim"
        Me.CheckStraightSim.Size = New System.Drawing.Size(254, 17)
        Me.CheckStraightSim.TabIndex = 22
        Me.CheckStraightSim.Text = "Stop only when game ends (straight sim)"
        Me.CheckStraightSim.UseVisualStyleBackColor = True
        '
        'Check_Foul
        '
        Me.Check_Foul.AutoSize = True
        Me.Check_Foul.Checked = True
        Me.Check_Foul.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Foul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Foul.ForeColor = System.Drawing.Color.White
        Me.Check_Foul.Location = New System.Drawing.Point(53, 236)
        Me.Check_Foul.Name = "Check_Foul"
        Me.Check_Foul.Size = New System.Drawing.Size(311, 17)
        Me.Check_Foul.TabIndex = 21
        Me.Check_Foul.Text = "Stop when player fouls out / is ejected / is injured"
        Me.Check_Foul.UseVisualStyleBackColor = True
        '
        'Check_Aqua
        '
        Me.Check_Aqua.AutoSize = True
        Me.Check_Aqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Aqua.ForeColor = System.Drawing.Color.White
        Me.Check_Aqua.Location = New System.Drawing.Point(53, 218)
        Me.Check_Aqua.Name = "Check_Aqua"
        Me.Check_Aqua.Size = New System.Drawing.Size(295, 17)
        Me.Check_Aqua.TabIndex = 20
        Me.Check_Aqua.Text = "Stop when human-coached player doubles PPG"
        Me.Check_Aqua.UseVisualStyleBackColor = True
        '
        'Check_Gold
        '
        Me.Check_Gold.AutoSize = True
        Me.Check_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Gold.ForeColor = System.Drawing.Color.White
        Me.Check_Gold.Location = New System.Drawing.Point(53, 200)
        Me.Check_Gold.Name = "Check_Gold"
        Me.Check_Gold.Size = New System.Drawing.Size(298, 17)
        Me.Check_Gold.TabIndex = 19
        Me.Check_Gold.Text = "Stop when human-coached player exceeds PPG"
        Me.Check_Gold.UseVisualStyleBackColor = True
        '
        'Check_Sub
        '
        Me.Check_Sub.AutoSize = True
        Me.Check_Sub.Checked = True
        Me.Check_Sub.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Sub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Sub.ForeColor = System.Drawing.Color.White
        Me.Check_Sub.Location = New System.Drawing.Point(53, 182)
        Me.Check_Sub.Name = "Check_Sub"
        Me.Check_Sub.Size = New System.Drawing.Size(294, 17)
        Me.Check_Sub.TabIndex = 18
        Me.Check_Sub.Text = "Stop when human-coached player requests sub"
        Me.Check_Sub.UseVisualStyleBackColor = True
        '
        'CheckQuarter
        '
        Me.CheckQuarter.AutoSize = True
        Me.CheckQuarter.Checked = True
        Me.CheckQuarter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckQuarter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckQuarter.ForeColor = System.Drawing.Color.White
        Me.CheckQuarter.Location = New System.Drawing.Point(53, 164)
        Me.CheckQuarter.Name = "CheckQuarter"
        Me.CheckQuarter.Size = New System.Drawing.Size(171, 17)
        Me.CheckQuarter.TabIndex = 17
        Me.CheckQuarter.Text = "Stop at half / quarter end"
        Me.CheckQuarter.UseVisualStyleBackColor = True
        '
        'CheckDead
        '
        Me.CheckDead.AutoSize = True
        Me.CheckDead.Checked = True
        Me.CheckDead.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckDead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDead.ForeColor = System.Drawing.Color.White
        Me.CheckDead.Location = New System.Drawing.Point(53, 146)
        Me.CheckDead.Name = "CheckDead"
        Me.CheckDead.Size = New System.Drawing.Size(243, 17)
        Me.CheckDead.TabIndex = 16
        Me.CheckDead.Text = "Stop on dead balls / sub opportunities"
        Me.CheckDead.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Yellow
        Me.Label14.Location = New System.Drawing.Point(57, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Autoplay Options:"
        '
        'HOMcoachlabel
        '
        Me.HOMcoachlabel.AutoSize = True
        Me.HOMcoachlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HOMcoachlabel.ForeColor = System.Drawing.Color.Yellow
        Me.HOMcoachlabel.Location = New System.Drawing.Point(356, 40)
        Me.HOMcoachlabel.Name = "HOMcoachlabel"
        Me.HOMcoachlabel.Size = New System.Drawing.Size(79, 13)
        Me.HOMcoachlabel.TabIndex = 14
        Me.HOMcoachlabel.Text = "HOM Coach:"
        '
        'VIScoachlabel
        '
        Me.VIScoachlabel.AutoSize = True
        Me.VIScoachlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VIScoachlabel.ForeColor = System.Drawing.Color.Yellow
        Me.VIScoachlabel.Location = New System.Drawing.Point(205, 40)
        Me.VIScoachlabel.Name = "VIScoachlabel"
        Me.VIScoachlabel.Size = New System.Drawing.Size(71, 13)
        Me.VIScoachlabel.TabIndex = 13
        Me.VIScoachlabel.Text = "VIS Coach:"
        '
        'hchangecoach
        '
        Me.hchangecoach.Location = New System.Drawing.Point(351, 54)
        Me.hchangecoach.Name = "hchangecoach"
        Me.hchangecoach.Size = New System.Drawing.Size(137, 48)
        Me.hchangecoach.TabIndex = 12
        Me.hchangecoach.Text = "CPU"
        Me.hchangecoach.UseVisualStyleBackColor = True
        '
        'vchangecoach
        '
        Me.vchangecoach.Location = New System.Drawing.Point(201, 54)
        Me.vchangecoach.Name = "vchangecoach"
        Me.vchangecoach.Size = New System.Drawing.Size(137, 48)
        Me.vchangecoach.TabIndex = 11
        Me.vchangecoach.Text = "HUMAN"
        Me.vchangecoach.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(56, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Audio Setting:"
        '
        'textbox191919
        '
        Me.textbox191919.AutoSize = True
        Me.textbox191919.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textbox191919.ForeColor = System.Drawing.Color.White
        Me.textbox191919.Location = New System.Drawing.Point(14, 8)
        Me.textbox191919.Name = "textbox191919"
        Me.textbox191919.Size = New System.Drawing.Size(122, 16)
        Me.textbox191919.TabIndex = 2
        Me.textbox191919.Text = "GAME OPTIONS"
        '
        'Gamecenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(705, 566)
        Me.Controls.Add(Me.OptionsPanel)
        Me.Controls.Add(Me.statpanel)
        Me.Controls.Add(Me.vispanel)
        Me.Controls.Add(Me.hompanel)
        Me.Controls.Add(Me.pxp)
        Me.Controls.Add(Me.hballboard)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.hbonusboard)
        Me.Controls.Add(Me.hfoulsboard)
        Me.Controls.Add(Me.htolboard)
        Me.Controls.Add(Me.hscoreboard)
        Me.Controls.Add(Me.vballboard)
        Me.Controls.Add(Me.quarterboard)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.vbonusboard)
        Me.Controls.Add(Me.vfoulsboard)
        Me.Controls.Add(Me.vtolboard)
        Me.Controls.Add(Me.vscoreboard)
        Me.Controls.Add(Me.Clock)
        Me.Controls.Add(Me.homename)
        Me.Controls.Add(Me.haccent)
        Me.Controls.Add(Me.visitorname)
        Me.Controls.Add(Me.vaccent)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Gamecenter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Pro Basketball"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Visitorstats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hompanel.ResumeLayout(False)
        Me.hompanel.PerformLayout()
        CType(Me.hhistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Homestats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hometeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vispanel.ResumeLayout(False)
        Me.vispanel.PerformLayout()
        CType(Me.vhistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.statpanel.ResumeLayout(False)
        Me.statpanel.PerformLayout()
        CType(Me.hballboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vballboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoplaySlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
