Partial Class Trader
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Trader))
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
        Me.A_SELECT = New System.Windows.Forms.Button()
        Me.visitorname = New System.Windows.Forms.Label()
        Me.homename = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EXITBUTTON = New System.Windows.Forms.Button()
        Me.BACKBUTTON = New System.Windows.Forms.Button()
        Me.B_RAWTEXT = New System.Windows.Forms.Label()
        Me.B_SELECT = New System.Windows.Forms.Button()
        Me.A_RAWTEXT = New System.Windows.Forms.Label()
        Me.vaccent = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.haccent = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hometeam = New System.Windows.Forms.DataGridView()
        Me.A_SAVE = New System.Windows.Forms.Button()
        Me.B_SAVE = New System.Windows.Forms.Button()
        Me.A_Copy = New System.Windows.Forms.Button()
        Me.A_PASTE = New System.Windows.Forms.Button()
        Me.B_PASTE = New System.Windows.Forms.Button()
        Me.B_COPY = New System.Windows.Forms.Button()
        Me.TRADE = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hometeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Visitorteam
        '
        Me.Visitorteam.AllowUserToAddRows = False
        Me.Visitorteam.AllowUserToDeleteRows = False
        Me.Visitorteam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Visitorteam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.Visitorteam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Visitorteam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PLNAME, Me.POS, Me.INATV, Me.PPG, Me.TWOPT, Me.THREEPT, Me.FT, Me.RPG, Me.BPG, Me.SPG, Me.D, Me.FPG, Me.APG, Me.HT, Me.WT})
        Me.Visitorteam.Location = New System.Drawing.Point(3, 28)
        Me.Visitorteam.Name = "Visitorteam"
        Me.Visitorteam.ReadOnly = True
        Me.Visitorteam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Visitorteam.RowHeadersVisible = False
        Me.Visitorteam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Visitorteam.Size = New System.Drawing.Size(508, 195)
        Me.Visitorteam.TabIndex = 40
        Me.Visitorteam.Visible = False
        '
        'PLNAME
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLNAME.DefaultCellStyle = DataGridViewCellStyle28
        Me.PLNAME.HeaderText = "NAME"
        Me.PLNAME.Name = "PLNAME"
        Me.PLNAME.ReadOnly = True
        Me.PLNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PLNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PLNAME.Width = 124
        '
        'POS
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.POS.DefaultCellStyle = DataGridViewCellStyle29
        Me.POS.HeaderText = "POS"
        Me.POS.Name = "POS"
        Me.POS.ReadOnly = True
        Me.POS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.POS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POS.Width = 22
        '
        'INATV
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.INATV.DefaultCellStyle = DataGridViewCellStyle30
        Me.INATV.HeaderText = "IN@"
        Me.INATV.Name = "INATV"
        Me.INATV.ReadOnly = True
        Me.INATV.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.INATV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.INATV.Width = 25
        '
        'PPG
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PPG.DefaultCellStyle = DataGridViewCellStyle31
        Me.PPG.HeaderText = "PPG"
        Me.PPG.Name = "PPG"
        Me.PPG.ReadOnly = True
        Me.PPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PPG.Width = 30
        '
        'TWOPT
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TWOPT.DefaultCellStyle = DataGridViewCellStyle32
        Me.TWOPT.HeaderText = "2PT%"
        Me.TWOPT.Name = "TWOPT"
        Me.TWOPT.ReadOnly = True
        Me.TWOPT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TWOPT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TWOPT.Width = 30
        '
        'THREEPT
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.THREEPT.DefaultCellStyle = DataGridViewCellStyle33
        Me.THREEPT.HeaderText = "3PT%"
        Me.THREEPT.Name = "THREEPT"
        Me.THREEPT.ReadOnly = True
        Me.THREEPT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.THREEPT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.THREEPT.Width = 30
        '
        'FT
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FT.DefaultCellStyle = DataGridViewCellStyle34
        Me.FT.HeaderText = "FT%"
        Me.FT.Name = "FT"
        Me.FT.ReadOnly = True
        Me.FT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FT.Width = 30
        '
        'RPG
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RPG.DefaultCellStyle = DataGridViewCellStyle35
        Me.RPG.HeaderText = "RPG"
        Me.RPG.Name = "RPG"
        Me.RPG.ReadOnly = True
        Me.RPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RPG.Width = 30
        '
        'BPG
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.BPG.DefaultCellStyle = DataGridViewCellStyle36
        Me.BPG.HeaderText = "BPG"
        Me.BPG.Name = "BPG"
        Me.BPG.ReadOnly = True
        Me.BPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BPG.Width = 25
        '
        'SPG
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SPG.DefaultCellStyle = DataGridViewCellStyle37
        Me.SPG.HeaderText = "SPG"
        Me.SPG.Name = "SPG"
        Me.SPG.ReadOnly = True
        Me.SPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPG.Width = 25
        '
        'D
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.D.DefaultCellStyle = DataGridViewCellStyle38
        Me.D.HeaderText = "D"
        Me.D.Name = "D"
        Me.D.ReadOnly = True
        Me.D.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D.Width = 20
        '
        'FPG
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FPG.DefaultCellStyle = DataGridViewCellStyle39
        Me.FPG.HeaderText = "FPG"
        Me.FPG.Name = "FPG"
        Me.FPG.ReadOnly = True
        Me.FPG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FPG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FPG.Width = 24
        '
        'APG
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.APG.DefaultCellStyle = DataGridViewCellStyle40
        Me.APG.HeaderText = "APG"
        Me.APG.Name = "APG"
        Me.APG.ReadOnly = True
        Me.APG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.APG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.APG.Width = 30
        '
        'HT
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.HT.DefaultCellStyle = DataGridViewCellStyle41
        Me.HT.HeaderText = "HT"
        Me.HT.Name = "HT"
        Me.HT.ReadOnly = True
        Me.HT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HT.Width = 31
        '
        'WT
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.WT.DefaultCellStyle = DataGridViewCellStyle1
        Me.WT.HeaderText = "WT"
        Me.WT.Name = "WT"
        Me.WT.ReadOnly = True
        Me.WT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.WT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WT.Width = 30
        '
        'A_SELECT
        '
        Me.A_SELECT.BackColor = System.Drawing.Color.Transparent
        Me.A_SELECT.Location = New System.Drawing.Point(2, 2)
        Me.A_SELECT.Name = "A_SELECT"
        Me.A_SELECT.Size = New System.Drawing.Size(128, 25)
        Me.A_SELECT.TabIndex = 39
        Me.A_SELECT.Text = "SELECT TEAM A"
        Me.A_SELECT.UseVisualStyleBackColor = False
        '
        'visitorname
        '
        Me.visitorname.BackColor = System.Drawing.Color.Black
        Me.visitorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorname.ForeColor = System.Drawing.Color.White
        Me.visitorname.Location = New System.Drawing.Point(132, 4)
        Me.visitorname.Name = "visitorname"
        Me.visitorname.Size = New System.Drawing.Size(378, 20)
        Me.visitorname.TabIndex = 38
        Me.visitorname.Text = "Visiting Team"
        Me.visitorname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.visitorname.Visible = False
        '
        'homename
        '
        Me.homename.BackColor = System.Drawing.Color.Black
        Me.homename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homename.ForeColor = System.Drawing.Color.White
        Me.homename.Location = New System.Drawing.Point(132, 228)
        Me.homename.Name = "homename"
        Me.homename.Size = New System.Drawing.Size(377, 20)
        Me.homename.TabIndex = 43
        Me.homename.Text = "Visiting Team"
        Me.homename.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.homename.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(-3, 447)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(670, 20)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Double click a player to select him, then double-click a player on the opposite t" & _
    "eam.  Click TRADE to swap, OR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(-3, 467)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(670, 20)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "click COPY to copy a player from a team and PASTE him into the selected slot on t" & _
    "he other team. (All-Star teams)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EXITBUTTON
        '
        Me.EXITBUTTON.Location = New System.Drawing.Point(599, 417)
        Me.EXITBUTTON.Name = "EXITBUTTON"
        Me.EXITBUTTON.Size = New System.Drawing.Size(57, 25)
        Me.EXITBUTTON.TabIndex = 50
        Me.EXITBUTTON.Text = "EXIT"
        Me.EXITBUTTON.UseVisualStyleBackColor = True
        '
        'BACKBUTTON
        '
        Me.BACKBUTTON.Location = New System.Drawing.Point(599, 393)
        Me.BACKBUTTON.Name = "BACKBUTTON"
        Me.BACKBUTTON.Size = New System.Drawing.Size(57, 25)
        Me.BACKBUTTON.TabIndex = 49
        Me.BACKBUTTON.Text = "BACK"
        Me.BACKBUTTON.UseVisualStyleBackColor = True
        '
        'B_RAWTEXT
        '
        Me.B_RAWTEXT.AutoSize = True
        Me.B_RAWTEXT.Location = New System.Drawing.Point(532, 423)
        Me.B_RAWTEXT.Name = "B_RAWTEXT"
        Me.B_RAWTEXT.Size = New System.Drawing.Size(39, 13)
        Me.B_RAWTEXT.TabIndex = 46
        Me.B_RAWTEXT.Text = "B_RAWTEXT"
        Me.B_RAWTEXT.Visible = False
        '
        'B_SELECT
        '
        Me.B_SELECT.BackColor = System.Drawing.Color.Transparent
        Me.B_SELECT.Location = New System.Drawing.Point(2, 226)
        Me.B_SELECT.Name = "B_SELECT"
        Me.B_SELECT.Size = New System.Drawing.Size(128, 25)
        Me.B_SELECT.TabIndex = 44
        Me.B_SELECT.Text = "SELECT TEAM B"
        Me.B_SELECT.UseVisualStyleBackColor = False
        Me.B_SELECT.Visible = False
        '
        'A_RAWTEXT
        '
        Me.A_RAWTEXT.AutoSize = True
        Me.A_RAWTEXT.Location = New System.Drawing.Point(532, 399)
        Me.A_RAWTEXT.Name = "A_RAWTEXT"
        Me.A_RAWTEXT.Size = New System.Drawing.Size(39, 13)
        Me.A_RAWTEXT.TabIndex = 41
        Me.A_RAWTEXT.Text = "A_RAWTEXT"
        Me.A_RAWTEXT.Visible = False
        '
        'vaccent
        '
        Me.vaccent.BackColor = System.Drawing.Color.Silver
        Me.vaccent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaccent.ForeColor = System.Drawing.Color.White
        Me.vaccent.Location = New System.Drawing.Point(131, -15)
        Me.vaccent.Name = "vaccent"
        Me.vaccent.Size = New System.Drawing.Size(380, 208)
        Me.vaccent.TabIndex = 42
        Me.vaccent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vaccent.Visible = False
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'haccent
        '
        Me.haccent.BackColor = System.Drawing.Color.Silver
        Me.haccent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.haccent.ForeColor = System.Drawing.Color.White
        Me.haccent.Location = New System.Drawing.Point(131, 224)
        Me.haccent.Name = "haccent"
        Me.haccent.Size = New System.Drawing.Size(380, 194)
        Me.haccent.TabIndex = 45
        Me.haccent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.haccent.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn26.HeaderText = "WT"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 30
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn25.HeaderText = "HT"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 31
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn24.HeaderText = "APG"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 30
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn23.HeaderText = "FPG"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 24
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn22.HeaderText = "D"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 20
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn21.HeaderText = "SPG"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 25
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn20.HeaderText = "BPG"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 25
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn19.HeaderText = "RPG"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 30
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn18.HeaderText = "FT%"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 30
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn17.HeaderText = "3PT%"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 30
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn16.HeaderText = "2PT%"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn15.HeaderText = "PPG"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 30
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn14.HeaderText = "IN@"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 25
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn13.HeaderText = "POS"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 22
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn12.HeaderText = "NAME"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 124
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
        Me.Hometeam.Location = New System.Drawing.Point(3, 252)
        Me.Hometeam.Name = "Hometeam"
        Me.Hometeam.ReadOnly = True
        Me.Hometeam.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Hometeam.RowHeadersVisible = False
        Me.Hometeam.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Hometeam.Size = New System.Drawing.Size(508, 195)
        Me.Hometeam.TabIndex = 72
        Me.Hometeam.Visible = False
        '
        'A_SAVE
        '
        Me.A_SAVE.BackColor = System.Drawing.Color.Transparent
        Me.A_SAVE.Enabled = False
        Me.A_SAVE.Location = New System.Drawing.Point(521, 2)
        Me.A_SAVE.Name = "A_SAVE"
        Me.A_SAVE.Size = New System.Drawing.Size(128, 25)
        Me.A_SAVE.TabIndex = 73
        Me.A_SAVE.Text = "SAVE TEAM A"
        Me.A_SAVE.UseVisualStyleBackColor = False
        '
        'B_SAVE
        '
        Me.B_SAVE.BackColor = System.Drawing.Color.Transparent
        Me.B_SAVE.Enabled = False
        Me.B_SAVE.Location = New System.Drawing.Point(521, 226)
        Me.B_SAVE.Name = "B_SAVE"
        Me.B_SAVE.Size = New System.Drawing.Size(128, 25)
        Me.B_SAVE.TabIndex = 74
        Me.B_SAVE.Text = "SAVE TEAM B"
        Me.B_SAVE.UseVisualStyleBackColor = False
        '
        'A_Copy
        '
        Me.A_Copy.BackColor = System.Drawing.Color.Transparent
        Me.A_Copy.Enabled = False
        Me.A_Copy.Location = New System.Drawing.Point(521, 33)
        Me.A_Copy.Name = "A_Copy"
        Me.A_Copy.Size = New System.Drawing.Size(128, 25)
        Me.A_Copy.TabIndex = 75
        Me.A_Copy.Text = "COPY"
        Me.A_Copy.UseVisualStyleBackColor = False
        '
        'A_PASTE
        '
        Me.A_PASTE.BackColor = System.Drawing.Color.Transparent
        Me.A_PASTE.Enabled = False
        Me.A_PASTE.Location = New System.Drawing.Point(521, 58)
        Me.A_PASTE.Name = "A_PASTE"
        Me.A_PASTE.Size = New System.Drawing.Size(128, 25)
        Me.A_PASTE.TabIndex = 76
        Me.A_PASTE.Text = "PASTE"
        Me.A_PASTE.UseVisualStyleBackColor = False
        '
        'B_PASTE
        '
        Me.B_PASTE.BackColor = System.Drawing.Color.Transparent
        Me.B_PASTE.Enabled = False
        Me.B_PASTE.Location = New System.Drawing.Point(521, 282)
        Me.B_PASTE.Name = "B_PASTE"
        Me.B_PASTE.Size = New System.Drawing.Size(128, 25)
        Me.B_PASTE.TabIndex = 78
        Me.B_PASTE.Text = "PASTE"
        Me.B_PASTE.UseVisualStyleBackColor = False
        '
        'B_COPY
        '
        Me.B_COPY.BackColor = System.Drawing.Color.Transparent
        Me.B_COPY.Enabled = False
        Me.B_COPY.Location = New System.Drawing.Point(521, 257)
        Me.B_COPY.Name = "B_COPY"
        Me.B_COPY.Size = New System.Drawing.Size(128, 25)
        Me.B_COPY.TabIndex = 77
        Me.B_COPY.Text = "COPY"
        Me.B_COPY.UseVisualStyleBackColor = False
        '
        'TRADE
        '
        Me.TRADE.BackColor = System.Drawing.Color.Transparent
        Me.TRADE.Enabled = False
        Me.TRADE.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRADE.Location = New System.Drawing.Point(521, 108)
        Me.TRADE.Name = "TRADE"
        Me.TRADE.Size = New System.Drawing.Size(128, 85)
        Me.TRADE.TabIndex = 79
        Me.TRADE.Text = "TRADE"
        Me.TRADE.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkSalmon
        Me.Label5.Location = New System.Drawing.Point(-3, 483)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(670, 20)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "Starters (IN@ position) cannot be changed here.  Adjust those in the TEAM EDITOR." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Firebrick
        Me.Label6.Location = New System.Drawing.Point(515, 314)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 13)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Remember, a team"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Firebrick
        Me.Label7.Location = New System.Drawing.Point(514, 328)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 13)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "MUST be saved in order"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Firebrick
        Me.Label8.Location = New System.Drawing.Point(516, 341)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 13)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "for changes to take"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Firebrick
        Me.Label9.Location = New System.Drawing.Point(514, 354)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 13)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "effect. (Applies to both"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Firebrick
        Me.Label10.Location = New System.Drawing.Point(515, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 85
        Me.Label10.Text = "teams, A and B.)"
        '
        'Trader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(663, 499)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TRADE)
        Me.Controls.Add(Me.B_PASTE)
        Me.Controls.Add(Me.B_COPY)
        Me.Controls.Add(Me.A_PASTE)
        Me.Controls.Add(Me.A_Copy)
        Me.Controls.Add(Me.B_SAVE)
        Me.Controls.Add(Me.A_SAVE)
        Me.Controls.Add(Me.Hometeam)
        Me.Controls.Add(Me.Visitorteam)
        Me.Controls.Add(Me.A_SELECT)
        Me.Controls.Add(Me.visitorname)
        Me.Controls.Add(Me.homename)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EXITBUTTON)
        Me.Controls.Add(Me.BACKBUTTON)
        Me.Controls.Add(Me.B_RAWTEXT)
        Me.Controls.Add(Me.B_SELECT)
        Me.Controls.Add(Me.A_RAWTEXT)
        Me.Controls.Add(Me.vaccent)
        Me.Controls.Add(Me.haccent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Trader"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Pro Basketball Player Trader"
        CType(Me.Visitorteam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hometeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
