Partial Class TeamSelect
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TeamSelect))
        Me.visitorname = New System.Windows.Forms.Label()
        Me.selectvisitorbutton = New System.Windows.Forms.Button()
        Me.Visitorteam = New System.Windows.Forms.DataGridView()
        Me.PLNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INATV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TWOPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.THREEPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FPG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.vrawtext = New System.Windows.Forms.Label()
        Me.vaccent = New System.Windows.Forms.Label()
        Me.selecthomebutton = New System.Windows.Forms.Button()
        Me.homename = New System.Windows.Forms.Label()
        Me.haccent = New System.Windows.Forms.Label()
        Me.hrawtext = New System.Windows.Forms.Label()
        Me.Advance = New System.Windows.Forms.Button()
        Me.soundbutton = New System.Windows.Forms.Button()
        Me.backbutton = New System.Windows.Forms.Button()
        Me.exitbutton = New System.Windows.Forms.Button()
        Me.hcoachbutton = New System.Windows.Forms.Button()
        Me.vcoachbutton = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.vScratch = New System.Windows.Forms.Button()
        Me.hscratch = New System.Windows.Forms.Button()
        Me.AllowInjuries = New System.Windows.Forms.CheckBox()
        Me.Speed_Sim = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.formattype = New System.Windows.Forms.ComboBox()
        Me.periodclocktype = New System.Windows.Forms.ComboBox()
        Me.shotclocktype = New System.Windows.Forms.ComboBox()
        Me.foulouttype = New System.Windows.Forms.ComboBox()
        Me.technicalfoultype = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TimeoutSituation = New System.Windows.Forms.ComboBox()
        Me.HCAdv = New System.Windows.Forms.CheckBox()
        Me.Hometeam = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NName = New System.Windows.Forms.TextBox()
        Me.NCapacity = New System.Windows.Forms.TextBox()
        Me.PlayoffBox = New System.Windows.Forms.CheckBox()
        Me.vjerseysel = New System.Windows.Forms.Button()
        Me.hjerseysel = New System.Windows.Forms.Button()
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hometeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'visitorname
        '
        Me.visitorname.BackColor = System.Drawing.Color.Black
        Me.visitorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorname.ForeColor = System.Drawing.Color.White
        Me.visitorname.Location = New System.Drawing.Point(204, 5)
        Me.visitorname.Name = "visitorname"
        Me.visitorname.Size = New System.Drawing.Size(378, 20)
        Me.visitorname.TabIndex = 0
        Me.visitorname.Text = "Visiting Team"
        Me.visitorname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.visitorname.Visible = False
        '
        'selectvisitorbutton
        '
        Me.selectvisitorbutton.BackColor = System.Drawing.Color.Transparent
        Me.selectvisitorbutton.Location = New System.Drawing.Point(74, 3)
        Me.selectvisitorbutton.Name = "selectvisitorbutton"
        Me.selectvisitorbutton.Size = New System.Drawing.Size(128, 25)
        Me.selectvisitorbutton.TabIndex = 1
        Me.selectvisitorbutton.Text = "SELECT VISITOR"
        Me.selectvisitorbutton.UseVisualStyleBackColor = False
        '
        'Visitorteam
        '
        Me.Visitorteam.AllowUserToAddRows = False
        Me.Visitorteam.AllowUserToDeleteRows = False
        Me.Visitorteam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Visitorteam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Visitorteam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Visitorteam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PLNAME, Me.POS, Me.INATV, Me.PPG, Me.TWOPT, Me.THREEPT, Me.FT, Me.RPG, Me.BPG, Me.SPG, Me.D, Me.FPG, Me.APG, Me.HT, Me.WT})
        Me.Visitorteam.Location = New System.Drawing.Point(75, 29)
        Me.Visitorteam.Name = "Visitorteam"
        Me.Visitorteam.ReadOnly = True
        Me.Visitorteam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Visitorteam.RowHeadersVisible = False
        Me.Visitorteam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Visitorteam.Size = New System.Drawing.Size(508, 195)
        Me.Visitorteam.TabIndex = 2
        Me.Visitorteam.Visible = False
        '
        'PLNAME
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLNAME.DefaultCellStyle = DataGridViewCellStyle2
        Me.PLNAME.HeaderText = "NAME"
        Me.PLNAME.Name = "PLNAME"
        Me.PLNAME.ReadOnly = True
        Me.PLNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PLNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PLNAME.Width = 124
        '
        'POS
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.POS.DefaultCellStyle = DataGridViewCellStyle3
        Me.POS.HeaderText = "POS"
        Me.POS.Name = "POS"
        Me.POS.ReadOnly = True
        Me.POS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.POS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POS.Width = 22
        '
        'INATV
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.INATV.DefaultCellStyle = DataGridViewCellStyle4
        Me.INATV.HeaderText = "IN@"
        Me.INATV.Name = "INATV"
        Me.INATV.ReadOnly = True
        Me.INATV.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.INATV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.INATV.Width = 25
        '
        'PPG
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PPG.DefaultCellStyle = DataGridViewCellStyle5
        Me.PPG.HeaderText = "PPG"
        Me.PPG.Name = "PPG"
        Me.PPG.ReadOnly = True
        Me.PPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PPG.Width = 30
        '
        'TWOPT
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TWOPT.DefaultCellStyle = DataGridViewCellStyle6
        Me.TWOPT.HeaderText = "2PT%"
        Me.TWOPT.Name = "TWOPT"
        Me.TWOPT.ReadOnly = True
        Me.TWOPT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TWOPT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TWOPT.Width = 30
        '
        'THREEPT
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.THREEPT.DefaultCellStyle = DataGridViewCellStyle7
        Me.THREEPT.HeaderText = "3PT%"
        Me.THREEPT.Name = "THREEPT"
        Me.THREEPT.ReadOnly = True
        Me.THREEPT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.THREEPT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.THREEPT.Width = 30
        '
        'FT
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FT.DefaultCellStyle = DataGridViewCellStyle8
        Me.FT.HeaderText = "FT%"
        Me.FT.Name = "FT"
        Me.FT.ReadOnly = True
        Me.FT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FT.Width = 30
        '
        'RPG
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RPG.DefaultCellStyle = DataGridViewCellStyle9
        Me.RPG.HeaderText = "RPG"
        Me.RPG.Name = "RPG"
        Me.RPG.ReadOnly = True
        Me.RPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RPG.Width = 30
        '
        'BPG
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.BPG.DefaultCellStyle = DataGridViewCellStyle10
        Me.BPG.HeaderText = "BPG"
        Me.BPG.Name = "BPG"
        Me.BPG.ReadOnly = True
        Me.BPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BPG.Width = 25
        '
        'SPG
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SPG.DefaultCellStyle = DataGridViewCellStyle11
        Me.SPG.HeaderText = "SPG"
        Me.SPG.Name = "SPG"
        Me.SPG.ReadOnly = True
        Me.SPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPG.Width = 25
        '
        'D
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.D.DefaultCellStyle = DataGridViewCellStyle12
        Me.D.HeaderText = "D"
        Me.D.Name = "D"
        Me.D.ReadOnly = True
        Me.D.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D.Width = 20
        '
        'FPG
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FPG.DefaultCellStyle = DataGridViewCellStyle13
        Me.FPG.HeaderText = "FPG"
        Me.FPG.Name = "FPG"
        Me.FPG.ReadOnly = True
        Me.FPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FPG.Width = 24
        '
        'APG
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.APG.DefaultCellStyle = DataGridViewCellStyle14
        Me.APG.HeaderText = "APG"
        Me.APG.Name = "APG"
        Me.APG.ReadOnly = True
        Me.APG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.APG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.APG.Width = 30
        '
        'HT
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.HT.DefaultCellStyle = DataGridViewCellStyle15
        Me.HT.HeaderText = "HT"
        Me.HT.Name = "HT"
        Me.HT.ReadOnly = True
        Me.HT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HT.Width = 31
        '
        'WT
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.WT.DefaultCellStyle = DataGridViewCellStyle16
        Me.WT.HeaderText = "WT"
        Me.WT.Name = "WT"
        Me.WT.ReadOnly = True
        Me.WT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.WT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WT.Width = 30
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'vrawtext
        '
        Me.vrawtext.AutoSize = True
        Me.vrawtext.Location = New System.Drawing.Point(12, 9)
        Me.vrawtext.Name = "vrawtext"
        Me.vrawtext.Size = New System.Drawing.Size(39, 13)
        Me.vrawtext.TabIndex = 3
        Me.vrawtext.Text = "vrawtext"
        Me.vrawtext.Visible = False
        '
        'vaccent
        '
        Me.vaccent.BackColor = System.Drawing.Color.Silver
        Me.vaccent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaccent.ForeColor = System.Drawing.Color.White
        Me.vaccent.Location = New System.Drawing.Point(203, -14)
        Me.vaccent.Name = "vaccent"
        Me.vaccent.Size = New System.Drawing.Size(380, 208)
        Me.vaccent.TabIndex = 4
        Me.vaccent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vaccent.Visible = False
        '
        'selecthomebutton
        '
        Me.selecthomebutton.BackColor = System.Drawing.Color.Transparent
        Me.selecthomebutton.Location = New System.Drawing.Point(74, 227)
        Me.selecthomebutton.Name = "selecthomebutton"
        Me.selecthomebutton.Size = New System.Drawing.Size(128, 25)
        Me.selecthomebutton.TabIndex = 6
        Me.selecthomebutton.Text = "SELECT HOME"
        Me.selecthomebutton.UseVisualStyleBackColor = False
        Me.selecthomebutton.Visible = False
        '
        'homename
        '
        Me.homename.BackColor = System.Drawing.Color.Black
        Me.homename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homename.ForeColor = System.Drawing.Color.White
        Me.homename.Location = New System.Drawing.Point(204, 229)
        Me.homename.Name = "homename"
        Me.homename.Size = New System.Drawing.Size(377, 20)
        Me.homename.TabIndex = 5
        Me.homename.Text = "Visiting Team"
        Me.homename.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.homename.Visible = False
        '
        'haccent
        '
        Me.haccent.BackColor = System.Drawing.Color.Silver
        Me.haccent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.haccent.ForeColor = System.Drawing.Color.White
        Me.haccent.Location = New System.Drawing.Point(203, 225)
        Me.haccent.Name = "haccent"
        Me.haccent.Size = New System.Drawing.Size(380, 194)
        Me.haccent.TabIndex = 8
        Me.haccent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.haccent.Visible = False
        '
        'hrawtext
        '
        Me.hrawtext.AutoSize = True
        Me.hrawtext.Location = New System.Drawing.Point(12, 203)
        Me.hrawtext.Name = "hrawtext"
        Me.hrawtext.Size = New System.Drawing.Size(39, 13)
        Me.hrawtext.TabIndex = 9
        Me.hrawtext.Text = "hrawtext"
        Me.hrawtext.Visible = False
        '
        'Advance
        '
        Me.Advance.Location = New System.Drawing.Point(600, 327)
        Me.Advance.Name = "Advance"
        Me.Advance.Size = New System.Drawing.Size(96, 43)
        Me.Advance.TabIndex = 10
        Me.Advance.Text = "ADVANCE"
        Me.Advance.UseVisualStyleBackColor = True
        Me.Advance.Visible = False
        '
        'soundbutton
        '
        Me.soundbutton.Location = New System.Drawing.Point(600, 371)
        Me.soundbutton.Name = "soundbutton"
        Me.soundbutton.Size = New System.Drawing.Size(96, 25)
        Me.soundbutton.TabIndex = 11
        Me.soundbutton.Text = "SOUND ON"
        Me.soundbutton.UseVisualStyleBackColor = True
        '
        'backbutton
        '
        Me.backbutton.Location = New System.Drawing.Point(600, 395)
        Me.backbutton.Name = "backbutton"
        Me.backbutton.Size = New System.Drawing.Size(96, 25)
        Me.backbutton.TabIndex = 12
        Me.backbutton.Text = "BACK"
        Me.backbutton.UseVisualStyleBackColor = True
        '
        'exitbutton
        '
        Me.exitbutton.Location = New System.Drawing.Point(600, 419)
        Me.exitbutton.Name = "exitbutton"
        Me.exitbutton.Size = New System.Drawing.Size(96, 25)
        Me.exitbutton.TabIndex = 13
        Me.exitbutton.Text = "EXIT"
        Me.exitbutton.UseVisualStyleBackColor = True
        '
        'hcoachbutton
        '
        Me.hcoachbutton.BackColor = System.Drawing.Color.Transparent
        Me.hcoachbutton.Location = New System.Drawing.Point(0, 251)
        Me.hcoachbutton.Name = "hcoachbutton"
        Me.hcoachbutton.Size = New System.Drawing.Size(75, 43)
        Me.hcoachbutton.TabIndex = 14
        Me.hcoachbutton.Text = "HUMAN COACH"
        Me.hcoachbutton.UseVisualStyleBackColor = False
        Me.hcoachbutton.Visible = False
        '
        'vcoachbutton
        '
        Me.vcoachbutton.BackColor = System.Drawing.Color.Transparent
        Me.vcoachbutton.Location = New System.Drawing.Point(0, 26)
        Me.vcoachbutton.Name = "vcoachbutton"
        Me.vcoachbutton.Size = New System.Drawing.Size(75, 43)
        Me.vcoachbutton.TabIndex = 15
        Me.vcoachbutton.Text = "HUMAN COACH"
        Me.vcoachbutton.UseVisualStyleBackColor = False
        Me.vcoachbutton.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(0, 448)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(670, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Double click a player, then click the SCRATCH button to scratch/unscratch the pla" & _
    "yer from the game."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 465)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(670, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Double click two players to swap their starter roles (see the IN@ column for star" & _
    "ter positions)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vScratch
        '
        Me.vScratch.BackColor = System.Drawing.Color.Transparent
        Me.vScratch.Location = New System.Drawing.Point(0, 70)
        Me.vScratch.Name = "vScratch"
        Me.vScratch.Size = New System.Drawing.Size(75, 43)
        Me.vScratch.TabIndex = 18
        Me.vScratch.Text = "SCRATCH"
        Me.vScratch.UseVisualStyleBackColor = False
        Me.vScratch.Visible = False
        '
        'hscratch
        '
        Me.hscratch.BackColor = System.Drawing.Color.Transparent
        Me.hscratch.Location = New System.Drawing.Point(0, 296)
        Me.hscratch.Name = "hscratch"
        Me.hscratch.Size = New System.Drawing.Size(75, 43)
        Me.hscratch.TabIndex = 19
        Me.hscratch.Text = "SCRATCH"
        Me.hscratch.UseVisualStyleBackColor = False
        Me.hscratch.Visible = False
        '
        'AllowInjuries
        '
        Me.AllowInjuries.AutoSize = True
        Me.AllowInjuries.Checked = True
        Me.AllowInjuries.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllowInjuries.Location = New System.Drawing.Point(604, 209)
        Me.AllowInjuries.Name = "AllowInjuries"
        Me.AllowInjuries.Size = New System.Drawing.Size(87, 17)
        Me.AllowInjuries.TabIndex = 20
        Me.AllowInjuries.Text = "Allow Injuries"
        Me.AllowInjuries.UseVisualStyleBackColor = True
        '
        'Speed_Sim
        '
        Me.Speed_Sim.AutoSize = True
        Me.Speed_Sim.Location = New System.Drawing.Point(604, 226)
        Me.Speed_Sim.Name = "Speed_Sim"
        Me.Speed_Sim.Size = New System.Drawing.Size(86, 17)
        Me.Speed_Sim.TabIndex = 21
        Me.Speed_Sim.Text = "Fast Autosim"
        Me.Speed_Sim.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(602, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 12)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Format:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(602, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 12)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Period Clock:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(602, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Shot Clock:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(602, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 12)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Foul out at:"
        '
        'formattype
        '
        Me.formattype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.formattype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.formattype.FormattingEnabled = True
        Me.formattype.Items.AddRange(New Object() {"Four quarters", "Two halves"})
        Me.formattype.Location = New System.Drawing.Point(599, 15)
        Me.formattype.Name = "formattype"
        Me.formattype.Size = New System.Drawing.Size(97, 21)
        Me.formattype.TabIndex = 26
        '
        'periodclocktype
        '
        Me.periodclocktype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.periodclocktype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.periodclocktype.FormattingEnabled = True
        Me.periodclocktype.Items.AddRange(New Object() {"20:00", "15:00", "12:00", "10:00", "08:00", "05:00"})
        Me.periodclocktype.Location = New System.Drawing.Point(599, 48)
        Me.periodclocktype.Name = "periodclocktype"
        Me.periodclocktype.Size = New System.Drawing.Size(97, 21)
        Me.periodclocktype.TabIndex = 27
        '
        'shotclocktype
        '
        Me.shotclocktype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.shotclocktype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shotclocktype.FormattingEnabled = True
        Me.shotclocktype.Items.AddRange(New Object() {":30", ":24"})
        Me.shotclocktype.Location = New System.Drawing.Point(599, 81)
        Me.shotclocktype.Name = "shotclocktype"
        Me.shotclocktype.Size = New System.Drawing.Size(97, 21)
        Me.shotclocktype.TabIndex = 28
        '
        'foulouttype
        '
        Me.foulouttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.foulouttype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.foulouttype.FormattingEnabled = True
        Me.foulouttype.Items.AddRange(New Object() {"5 fouls", "6 fouls"})
        Me.foulouttype.Location = New System.Drawing.Point(599, 115)
        Me.foulouttype.Name = "foulouttype"
        Me.foulouttype.Size = New System.Drawing.Size(97, 21)
        Me.foulouttype.TabIndex = 29
        '
        'technicalfoultype
        '
        Me.technicalfoultype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.technicalfoultype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.technicalfoultype.FormattingEnabled = True
        Me.technicalfoultype.Items.AddRange(New Object() {"1 FT and ball", "2 FTs and ball"})
        Me.technicalfoultype.Location = New System.Drawing.Point(599, 150)
        Me.technicalfoultype.Name = "technicalfoultype"
        Me.technicalfoultype.Size = New System.Drawing.Size(97, 21)
        Me.technicalfoultype.TabIndex = 31
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(602, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 12)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Technical Foul is:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(602, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 12)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Timeouts:"
        '
        'TimeoutSituation
        '
        Me.TimeoutSituation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeoutSituation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeoutSituation.FormattingEnabled = True
        Me.TimeoutSituation.Items.AddRange(New Object() {"NBA 17-18", "NBA (old)", "4 Full, 2 (:30)s", "3 Full, 2 (:30)s"})
        Me.TimeoutSituation.Location = New System.Drawing.Point(599, 185)
        Me.TimeoutSituation.Name = "TimeoutSituation"
        Me.TimeoutSituation.Size = New System.Drawing.Size(97, 21)
        Me.TimeoutSituation.TabIndex = 33
        '
        'HCAdv
        '
        Me.HCAdv.AutoSize = True
        Me.HCAdv.Location = New System.Drawing.Point(604, 244)
        Me.HCAdv.Name = "HCAdv"
        Me.HCAdv.Size = New System.Drawing.Size(81, 17)
        Me.HCAdv.TabIndex = 34
        Me.HCAdv.Text = "Neutral Site"
        Me.HCAdv.UseVisualStyleBackColor = True
        '
        'Hometeam
        '
        Me.Hometeam.AllowUserToAddRows = False
        Me.Hometeam.AllowUserToDeleteRows = False
        Me.Hometeam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Hometeam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.Hometeam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Hometeam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        Me.Hometeam.Location = New System.Drawing.Point(75, 253)
        Me.Hometeam.Name = "Hometeam"
        Me.Hometeam.ReadOnly = True
        Me.Hometeam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Hometeam.RowHeadersVisible = False
        Me.Hometeam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Hometeam.Size = New System.Drawing.Size(508, 195)
        Me.Hometeam.TabIndex = 35
        Me.Hometeam.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn12.HeaderText = "NAME"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 124
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn13.HeaderText = "POS"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 22
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn14.HeaderText = "IN@"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 25
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn15.HeaderText = "PPG"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 30
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn16.HeaderText = "2PT%"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 30
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn17.HeaderText = "3PT%"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 30
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn18.HeaderText = "FT%"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 30
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn19.HeaderText = "RPG"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 30
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn20.HeaderText = "BPG"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 25
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn21.HeaderText = "SPG"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 25
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn22.HeaderText = "D"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 20
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn23.HeaderText = "FPG"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 24
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn24.HeaderText = "APG"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 30
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn25.HeaderText = "HT"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 31
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn26.HeaderText = "WT"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 30
        '
        'NName
        '
        Me.NName.Location = New System.Drawing.Point(604, 282)
        Me.NName.Name = "NName"
        Me.NName.Size = New System.Drawing.Size(92, 20)
        Me.NName.TabIndex = 36
        Me.NName.Text = "Arena Name"
        Me.NName.Visible = False
        '
        'NCapacity
        '
        Me.NCapacity.Location = New System.Drawing.Point(604, 304)
        Me.NCapacity.Name = "NCapacity"
        Me.NCapacity.Size = New System.Drawing.Size(92, 20)
        Me.NCapacity.TabIndex = 37
        Me.NCapacity.Text = "Arena Capacity"
        Me.NCapacity.Visible = False
        '
        'PlayoffBox
        '
        Me.PlayoffBox.AutoSize = True
        Me.PlayoffBox.Location = New System.Drawing.Point(604, 262)
        Me.PlayoffBox.Name = "PlayoffBox"
        Me.PlayoffBox.Size = New System.Drawing.Size(89, 17)
        Me.PlayoffBox.TabIndex = 38
        Me.PlayoffBox.Text = "Playoff Game"
        Me.PlayoffBox.UseVisualStyleBackColor = True
        '
        'vjerseysel
        '
        Me.vjerseysel.BackColor = System.Drawing.Color.Transparent
        Me.vjerseysel.Location = New System.Drawing.Point(0, 114)
        Me.vjerseysel.Name = "vjerseysel"
        Me.vjerseysel.Size = New System.Drawing.Size(75, 43)
        Me.vjerseysel.TabIndex = 39
        Me.vjerseysel.Text = "ROAD JERSEY"
        Me.vjerseysel.UseVisualStyleBackColor = False
        Me.vjerseysel.Visible = False
        '
        'hjerseysel
        '
        Me.hjerseysel.BackColor = System.Drawing.Color.Transparent
        Me.hjerseysel.Location = New System.Drawing.Point(0, 341)
        Me.hjerseysel.Name = "hjerseysel"
        Me.hjerseysel.Size = New System.Drawing.Size(75, 43)
        Me.hjerseysel.TabIndex = 40
        Me.hjerseysel.Text = "HOME JERSEY"
        Me.hjerseysel.UseVisualStyleBackColor = False
        Me.hjerseysel.Visible = False
        '
        'TeamSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Tan
        Me.ClientSize = New System.Drawing.Size(713, 484)
        Me.Controls.Add(Me.hjerseysel)
        Me.Controls.Add(Me.vjerseysel)
        Me.Controls.Add(Me.PlayoffBox)
        Me.Controls.Add(Me.NCapacity)
        Me.Controls.Add(Me.NName)
        Me.Controls.Add(Me.Hometeam)
        Me.Controls.Add(Me.HCAdv)
        Me.Controls.Add(Me.TimeoutSituation)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.technicalfoultype)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.foulouttype)
        Me.Controls.Add(Me.shotclocktype)
        Me.Controls.Add(Me.periodclocktype)
        Me.Controls.Add(Me.formattype)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Speed_Sim)
        Me.Controls.Add(Me.AllowInjuries)
        Me.Controls.Add(Me.hscratch)
        Me.Controls.Add(Me.vScratch)
        Me.Controls.Add(Me.homename)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.vcoachbutton)
        Me.Controls.Add(Me.hcoachbutton)
        Me.Controls.Add(Me.exitbutton)
        Me.Controls.Add(Me.backbutton)
        Me.Controls.Add(Me.soundbutton)
        Me.Controls.Add(Me.Advance)
        Me.Controls.Add(Me.hrawtext)
        Me.Controls.Add(Me.selecthomebutton)
        Me.Controls.Add(Me.haccent)
        Me.Controls.Add(Me.vrawtext)
        Me.Controls.Add(Me.Visitorteam)
        Me.Controls.Add(Me.selectvisitorbutton)
        Me.Controls.Add(Me.visitorname)
        Me.Controls.Add(Me.vaccent)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TeamSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Pro Basketball"
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hometeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
