Partial Class TeamSelect
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TeamSelect))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.visitoroffense = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.plusminus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Penalty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.visitorname = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.visitorlocale = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.visitordefense = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.visitorgoalie = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vcontrol = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hcontrol = New System.Windows.Forms.ComboBox()
        Me.homegoalie = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Homedefense = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.homeoffense = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.homename = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Homelocale = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Speedticker = New System.Windows.Forms.Label()
        Me.NeutralCapacity = New System.Windows.Forms.TextBox()
        Me.NeutralName = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.showtime = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Neutrallabel = New System.Windows.Forms.Label()
        Me.CapacityLabel = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.vpp0 = New System.Windows.Forms.Label()
        Me.vppper = New System.Windows.Forms.Label()
        Me.hppper = New System.Windows.Forms.Label()
        Me.hpp1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GoaliePanel = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.hg3startbox = New System.Windows.Forms.CheckBox()
        Me.hg2startbox = New System.Windows.Forms.CheckBox()
        Me.hg1startbox = New System.Windows.Forms.CheckBox()
        Me.vg3startbox = New System.Windows.Forms.CheckBox()
        Me.vg2startbox = New System.Windows.Forms.CheckBox()
        Me.vg1startbox = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.hddice1 = New System.Windows.Forms.Label()
        Me.hddice3 = New System.Windows.Forms.Label()
        Me.hddice2 = New System.Windows.Forms.Label()
        Me.vddice3 = New System.Windows.Forms.Label()
        Me.vddice2 = New System.Windows.Forms.Label()
        Me.vddice1 = New System.Windows.Forms.Label()
        Me.hgrating3 = New System.Windows.Forms.Label()
        Me.hgrating2 = New System.Windows.Forms.Label()
        Me.hgrating1 = New System.Windows.Forms.Label()
        Me.vgrating3 = New System.Windows.Forms.Label()
        Me.vgrating2 = New System.Windows.Forms.Label()
        Me.vgrating1 = New System.Windows.Forms.Label()
        Me.hg3adj = New System.Windows.Forms.Label()
        Me.hg2adj = New System.Windows.Forms.Label()
        Me.hg1adj = New System.Windows.Forms.Label()
        Me.vg3adj = New System.Windows.Forms.Label()
        Me.vg2adj = New System.Windows.Forms.Label()
        Me.vg1adj = New System.Windows.Forms.Label()
        Me.hgoalie3 = New System.Windows.Forms.Label()
        Me.hgoalie2 = New System.Windows.Forms.Label()
        Me.hgoalie1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.vgoalie3 = New System.Windows.Forms.Label()
        Me.vgoalie2 = New System.Windows.Forms.Label()
        Me.vgoalie1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.hg3change = New System.Windows.Forms.Label()
        Me.hg2change = New System.Windows.Forms.Label()
        Me.hg1change = New System.Windows.Forms.Label()
        Me.vg3change = New System.Windows.Forms.Label()
        Me.vg2change = New System.Windows.Forms.Label()
        Me.vg1change = New System.Windows.Forms.Label()
        Me.vcontrolBUTT = New System.Windows.Forms.Button()
        Me.hcontrolBUTT = New System.Windows.Forms.Button()
        Me.VJersey = New System.Windows.Forms.Button()
        Me.HJersey = New System.Windows.Forms.Button()
        CType(Me.visitoroffense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visitordefense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visitorgoalie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.homegoalie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Homedefense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.homeoffense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GoaliePanel.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(266, -5)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(9, 500)
        Me.Panel1.TabIndex = 0
        'visitoroffense
        Me.visitoroffense.AllowUserToAddRows = False
        Me.visitoroffense.AllowUserToDeleteRows = False
        Me.visitoroffense.AllowUserToResizeColumns = False
        Me.visitoroffense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.visitoroffense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.visitoroffense.BackgroundColor = System.Drawing.SystemColors.Control
        Me.visitoroffense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.visitoroffense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.visitoroffense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.visitoroffense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.visitoroffense.ColumnHeadersHeight = 14
        Me.visitoroffense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.visitoroffense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.plusminus, Me.Penalty})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.visitoroffense.DefaultCellStyle = DataGridViewCellStyle2
        Me.visitoroffense.EnableHeadersVisualStyles = False
        Me.visitoroffense.Location = New System.Drawing.Point(5, 47)
        Me.visitoroffense.MultiSelect = False
        Me.visitoroffense.Name = "visitoroffense"
        Me.visitoroffense.ReadOnly = True
        Me.visitoroffense.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.visitoroffense.RowHeadersVisible = False
        Me.visitoroffense.RowHeadersWidth = 38
        Me.visitoroffense.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.visitoroffense.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.visitoroffense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.visitoroffense.ShowCellToolTips = False
        Me.visitoroffense.Size = New System.Drawing.Size(255, 164)
        Me.visitoroffense.TabIndex = 377
        Me.visitoroffense.Visible = False
        'DataGridViewTextBoxColumn88
        Me.DataGridViewTextBoxColumn88.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn88.HeaderText = ""
        Me.DataGridViewTextBoxColumn88.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        Me.DataGridViewTextBoxColumn88.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn88.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn88.Width = 140
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.HeaderText = "LINE"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 25
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn9.HeaderText = "G%"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 30
        'plusminus
        Me.plusminus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plusminus.DefaultCellStyle = DataGridViewCellStyle6
        Me.plusminus.HeaderText = "+/-"
        Me.plusminus.MinimumWidth = 6
        Me.plusminus.Name = "plusminus"
        Me.plusminus.ReadOnly = True
        Me.plusminus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.plusminus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.plusminus.Width = 30
        'Penalty
        Me.Penalty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Penalty.DefaultCellStyle = DataGridViewCellStyle7
        Me.Penalty.HeaderText = "PIM"
        Me.Penalty.MinimumWidth = 6
        Me.Penalty.Name = "Penalty"
        Me.Penalty.ReadOnly = True
        Me.Penalty.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Penalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Penalty.Width = 30
        'visitorname
        Me.visitorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorname.Location = New System.Drawing.Point(7, 22)
        Me.visitorname.Name = "visitorname"
        Me.visitorname.Size = New System.Drawing.Size(256, 21)
        Me.visitorname.TabIndex = 372
        Me.visitorname.Text = "Visiting Team"
        Me.visitorname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.visitorname.Visible = False
        'Button2
        Me.Button2.Location = New System.Drawing.Point(457, -1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Load Home"
        Me.Button2.UseVisualStyleBackColor = True
        'visitorlocale
        Me.visitorlocale.AutoSize = True
        Me.visitorlocale.BackColor = System.Drawing.Color.Transparent
        Me.visitorlocale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorlocale.Location = New System.Drawing.Point(4, 4)
        Me.visitorlocale.Name = "visitorlocale"
        Me.visitorlocale.Size = New System.Drawing.Size(49, 13)
        Me.visitorlocale.TabIndex = 373
        Me.visitorlocale.Text = "League"
        Me.visitorlocale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.visitorlocale.Visible = False
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(215, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 379
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        'Label2
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 21)
        Me.Label2.TabIndex = 380
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        'visitordefense
        Me.visitordefense.AllowUserToAddRows = False
        Me.visitordefense.AllowUserToDeleteRows = False
        Me.visitordefense.AllowUserToResizeColumns = False
        Me.visitordefense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.visitordefense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.visitordefense.BackgroundColor = System.Drawing.SystemColors.Control
        Me.visitordefense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.visitordefense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.visitordefense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.visitordefense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.visitordefense.ColumnHeadersHeight = 14
        Me.visitordefense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.visitordefense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.visitordefense.DefaultCellStyle = DataGridViewCellStyle9
        Me.visitordefense.EnableHeadersVisualStyles = False
        Me.visitordefense.Location = New System.Drawing.Point(5, 211)
        Me.visitordefense.MultiSelect = False
        Me.visitordefense.Name = "visitordefense"
        Me.visitordefense.ReadOnly = True
        Me.visitordefense.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.visitordefense.RowHeadersVisible = False
        Me.visitordefense.RowHeadersWidth = 38
        Me.visitordefense.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.visitordefense.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.visitordefense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.visitordefense.ShowCellToolTips = False
        Me.visitordefense.Size = New System.Drawing.Size(255, 164)
        Me.visitordefense.TabIndex = 381
        Me.visitordefense.Visible = False
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 140
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn2.HeaderText = "LINE"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 25
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn3.HeaderText = "G%"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 30
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn4.HeaderText = "+/-"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 30
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn5.HeaderText = "PIM"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 30
        'visitorgoalie
        Me.visitorgoalie.AllowUserToAddRows = False
        Me.visitorgoalie.AllowUserToDeleteRows = False
        Me.visitorgoalie.AllowUserToResizeColumns = False
        Me.visitorgoalie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.visitorgoalie.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.visitorgoalie.BackgroundColor = System.Drawing.SystemColors.Control
        Me.visitorgoalie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.visitorgoalie.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.visitorgoalie.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.visitorgoalie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.visitorgoalie.ColumnHeadersHeight = 14
        Me.visitorgoalie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.visitorgoalie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.visitorgoalie.DefaultCellStyle = DataGridViewCellStyle16
        Me.visitorgoalie.EnableHeadersVisualStyles = False
        Me.visitorgoalie.Location = New System.Drawing.Point(5, 375)
        Me.visitorgoalie.MultiSelect = False
        Me.visitorgoalie.Name = "visitorgoalie"
        Me.visitorgoalie.ReadOnly = True
        Me.visitorgoalie.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.visitorgoalie.RowHeadersVisible = False
        Me.visitorgoalie.RowHeadersWidth = 38
        Me.visitorgoalie.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.visitorgoalie.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.visitorgoalie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.visitorgoalie.ShowCellToolTips = False
        Me.visitorgoalie.Size = New System.Drawing.Size(168, 62)
        Me.visitorgoalie.TabIndex = 382
        Me.visitorgoalie.Visible = False
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn6.HeaderText = "GOALIES"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 140
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn7.HeaderText = "ADJ"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 25
        'vcontrol
        Me.vcontrol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.vcontrol.FormattingEnabled = True
        Me.vcontrol.Items.AddRange(New Object() {"HUMAN", "CPU"})
        Me.vcontrol.Location = New System.Drawing.Point(174, 376)
        Me.vcontrol.Name = "vcontrol"
        Me.vcontrol.Size = New System.Drawing.Size(89, 21)
        Me.vcontrol.TabIndex = 398
        Me.vcontrol.Visible = False
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(-24, 437)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(783, 14)
        Me.Label3.TabIndex = 399
        Me.Label3.Text = "        Double-click a NAME to scratch from game.  Double-click two players' LINE N" &
    "UMBERS to swap their lines."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'hcontrol
        Me.hcontrol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hcontrol.FormattingEnabled = True
        Me.hcontrol.Items.AddRange(New Object() {"HUMAN", "CPU"})
        Me.hcontrol.Location = New System.Drawing.Point(447, 376)
        Me.hcontrol.Name = "hcontrol"
        Me.hcontrol.Size = New System.Drawing.Size(89, 21)
        Me.hcontrol.TabIndex = 408
        Me.hcontrol.Visible = False
        'homegoalie
        Me.homegoalie.AllowUserToAddRows = False
        Me.homegoalie.AllowUserToDeleteRows = False
        Me.homegoalie.AllowUserToResizeColumns = False
        Me.homegoalie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.homegoalie.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.homegoalie.BackgroundColor = System.Drawing.SystemColors.Control
        Me.homegoalie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.homegoalie.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.homegoalie.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.homegoalie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.homegoalie.ColumnHeadersHeight = 14
        Me.homegoalie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.homegoalie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.homegoalie.DefaultCellStyle = DataGridViewCellStyle20
        Me.homegoalie.EnableHeadersVisualStyles = False
        Me.homegoalie.Location = New System.Drawing.Point(278, 375)
        Me.homegoalie.MultiSelect = False
        Me.homegoalie.Name = "homegoalie"
        Me.homegoalie.ReadOnly = True
        Me.homegoalie.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.homegoalie.RowHeadersVisible = False
        Me.homegoalie.RowHeadersWidth = 38
        Me.homegoalie.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.homegoalie.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.homegoalie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.homegoalie.ShowCellToolTips = False
        Me.homegoalie.Size = New System.Drawing.Size(168, 62)
        Me.homegoalie.TabIndex = 407
        Me.homegoalie.Visible = False
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn10.HeaderText = "GOALIES"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 140
        'DataGridViewTextBoxColumn11
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn11.HeaderText = "ADJ"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 25
        'Homedefense
        Me.Homedefense.AllowUserToAddRows = False
        Me.Homedefense.AllowUserToDeleteRows = False
        Me.Homedefense.AllowUserToResizeColumns = False
        Me.Homedefense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Homedefense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Homedefense.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Homedefense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Homedefense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Homedefense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Homedefense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.Homedefense.ColumnHeadersHeight = 14
        Me.Homedefense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Homedefense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Homedefense.DefaultCellStyle = DataGridViewCellStyle24
        Me.Homedefense.EnableHeadersVisualStyles = False
        Me.Homedefense.Location = New System.Drawing.Point(278, 211)
        Me.Homedefense.MultiSelect = False
        Me.Homedefense.Name = "Homedefense"
        Me.Homedefense.ReadOnly = True
        Me.Homedefense.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Homedefense.RowHeadersVisible = False
        Me.Homedefense.RowHeadersWidth = 38
        Me.Homedefense.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Homedefense.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Homedefense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Homedefense.ShowCellToolTips = False
        Me.Homedefense.Size = New System.Drawing.Size(255, 164)
        Me.Homedefense.TabIndex = 406
        Me.Homedefense.Visible = False
        'DataGridViewTextBoxColumn12
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 140
        'DataGridViewTextBoxColumn13
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn13.HeaderText = "LINE"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 25
        'DataGridViewTextBoxColumn14
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn14.HeaderText = "G%"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 30
        'DataGridViewTextBoxColumn15
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn15.HeaderText = "+/-"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 30
        'DataGridViewTextBoxColumn16
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn16.HeaderText = "PIM"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 30
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(488, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 404
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        'homeoffense
        Me.homeoffense.AllowUserToAddRows = False
        Me.homeoffense.AllowUserToDeleteRows = False
        Me.homeoffense.AllowUserToResizeColumns = False
        Me.homeoffense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.homeoffense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.homeoffense.BackgroundColor = System.Drawing.SystemColors.Control
        Me.homeoffense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.homeoffense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.homeoffense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.homeoffense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.homeoffense.ColumnHeadersHeight = 14
        Me.homeoffense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.homeoffense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.homeoffense.DefaultCellStyle = DataGridViewCellStyle31
        Me.homeoffense.EnableHeadersVisualStyles = False
        Me.homeoffense.Location = New System.Drawing.Point(278, 47)
        Me.homeoffense.MultiSelect = False
        Me.homeoffense.Name = "homeoffense"
        Me.homeoffense.ReadOnly = True
        Me.homeoffense.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.homeoffense.RowHeadersVisible = False
        Me.homeoffense.RowHeadersWidth = 38
        Me.homeoffense.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.homeoffense.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.homeoffense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.homeoffense.ShowCellToolTips = False
        Me.homeoffense.Size = New System.Drawing.Size(255, 164)
        Me.homeoffense.TabIndex = 403
        Me.homeoffense.Visible = False
        'DataGridViewTextBoxColumn17
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn17.HeaderText = ""
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 140
        'DataGridViewTextBoxColumn18
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn18.HeaderText = "LINE"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 25
        'DataGridViewTextBoxColumn19
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn19.HeaderText = "G%"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 30
        'DataGridViewTextBoxColumn20
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn20.HeaderText = "+/-"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 30
        'DataGridViewTextBoxColumn21
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn21.HeaderText = "PIM"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 30
        'homename
        Me.homename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homename.Location = New System.Drawing.Point(280, 22)
        Me.homename.Name = "homename"
        Me.homename.Size = New System.Drawing.Size(256, 21)
        Me.homename.TabIndex = 401
        Me.homename.Text = "Home Team"
        Me.homename.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.homename.Visible = False
        'Button1
        Me.Button1.Location = New System.Drawing.Point(182, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Load Visitor"
        Me.Button1.UseVisualStyleBackColor = True
        'Homelocale
        Me.Homelocale.AutoSize = True
        Me.Homelocale.BackColor = System.Drawing.Color.Transparent
        Me.Homelocale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Homelocale.Location = New System.Drawing.Point(277, 4)
        Me.Homelocale.Name = "Homelocale"
        Me.Homelocale.Size = New System.Drawing.Size(49, 13)
        Me.Homelocale.TabIndex = 402
        Me.Homelocale.Text = "League"
        Me.Homelocale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Homelocale.Visible = False
        'Label7
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(276, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 21)
        Me.Label7.TabIndex = 405
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        'OpenFileDialog2
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.RoyalBlue
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Controls.Add(Me.Button9)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Speedticker)
        Me.Panel2.Controls.Add(Me.NeutralCapacity)
        Me.Panel2.Controls.Add(Me.NeutralName)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.ComboBox7)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.ComboBox6)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.ComboBox4)
        Me.Panel2.Controls.Add(Me.ComboBox5)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.showtime)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.ComboBox3)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Neutrallabel)
        Me.Panel2.Controls.Add(Me.CapacityLabel)
        Me.Panel2.Controls.Add(Me.TrackBar1)
        Me.Panel2.Location = New System.Drawing.Point(541, -2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(183, 449)
        Me.Panel2.TabIndex = 410
        'Button12
        Me.Button12.Location = New System.Drawing.Point(15, 278)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(127, 23)
        Me.Button12.TabIndex = 439
        Me.Button12.Text = "ON"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.Location = New System.Drawing.Point(15, 243)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(127, 23)
        Me.Button11.TabIndex = 438
        Me.Button11.Text = "REGULAR SEASON"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = True
        'Button10
        Me.Button10.Location = New System.Drawing.Point(15, 140)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(127, 23)
        Me.Button10.TabIndex = 437
        Me.Button10.Text = "GAME"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = True
        'Button9
        Me.Button9.Location = New System.Drawing.Point(15, 104)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(127, 23)
        Me.Button9.TabIndex = 415
        Me.Button9.Text = "HOME HOSTS"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.UseVisualStyleBackColor = True
        'Label21
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(50, 300)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 18)
        Me.Label21.TabIndex = 436
        Me.Label21.Text = "Speed:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.Visible = False
        'Speedticker
        Me.Speedticker.BackColor = System.Drawing.Color.Transparent
        Me.Speedticker.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speedticker.ForeColor = System.Drawing.Color.White
        Me.Speedticker.Location = New System.Drawing.Point(98, 300)
        Me.Speedticker.Name = "Speedticker"
        Me.Speedticker.Size = New System.Drawing.Size(34, 18)
        Me.Speedticker.TabIndex = 435
        Me.Speedticker.Text = "100%"
        Me.Speedticker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Speedticker.Visible = False
        'NeutralCapacity
        Me.NeutralCapacity.Location = New System.Drawing.Point(15, 67)
        Me.NeutralCapacity.Name = "NeutralCapacity"
        Me.NeutralCapacity.Size = New System.Drawing.Size(127, 20)
        Me.NeutralCapacity.TabIndex = 433
        Me.NeutralCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NeutralCapacity.Visible = False
        'NeutralName
        Me.NeutralName.Location = New System.Drawing.Point(15, 33)
        Me.NeutralName.Name = "NeutralName"
        Me.NeutralName.Size = New System.Drawing.Size(127, 20)
        Me.NeutralName.TabIndex = 431
        Me.NeutralName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NeutralName.Visible = False
        'Button5
        Me.Button5.Location = New System.Drawing.Point(15, 344)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(127, 24)
        Me.Button5.TabIndex = 429
        Me.Button5.Text = "SOUND: OFF"
        Me.Button5.UseVisualStyleBackColor = True
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(18, 322)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox1.TabIndex = 427
        Me.CheckBox1.Text = "Autoroll"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'ComboBox7
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"ON", "OFF"})
        Me.ComboBox7.Location = New System.Drawing.Point(15, 278)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox7.TabIndex = 426
        Me.ComboBox7.Visible = False
        'Label12
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(18, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 17)
        Me.Label12.TabIndex = 425
        Me.Label12.Text = "Fighting:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox6
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"REGULAR SEASON", "PLAYOFF"})
        Me.ComboBox6.Location = New System.Drawing.Point(15, 243)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox6.TabIndex = 424
        Me.ComboBox6.Visible = False
        'Label11
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(18, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 17)
        Me.Label11.TabIndex = 423
        Me.Label11.Text = "Regular / Playoff:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox4
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"PLAYOFF", "ONE 20 MIN", "5 MIN 4-V-4, SO", "5 MIN 3-V-3, SO", "NONE"})
        Me.ComboBox4.Location = New System.Drawing.Point(15, 207)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox4.TabIndex = 417
        'ComboBox5
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"HOME HOSTS", "NEUTRAL SITE"})
        Me.ComboBox5.Location = New System.Drawing.Point(15, 105)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox5.TabIndex = 422
        Me.ComboBox5.Visible = False
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(18, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 17)
        Me.Label10.TabIndex = 421
        Me.Label10.Text = "Game Site:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'showtime
        Me.showtime.Enabled = False
        Me.showtime.Location = New System.Drawing.Point(15, 369)
        Me.showtime.Name = "showtime"
        Me.showtime.Size = New System.Drawing.Size(127, 41)
        Me.showtime.TabIndex = 419
        Me.showtime.Text = "ADVANCE"
        Me.showtime.UseVisualStyleBackColor = True
        'Button4
        Me.Button4.Location = New System.Drawing.Point(83, 411)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(59, 24)
        Me.Button4.TabIndex = 418
        Me.Button4.Text = "EXIT"
        Me.Button4.UseVisualStyleBackColor = True
        'Button3
        Me.Button3.Location = New System.Drawing.Point(15, 411)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 24)
        Me.Button3.TabIndex = 414
        Me.Button3.Text = "MENU"
        Me.Button3.UseVisualStyleBackColor = True
        'ComboBox3
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"20 MINUTES", "15 MINUTES", "12 MINUTES"})
        Me.ComboBox3.Location = New System.Drawing.Point(15, 174)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox3.TabIndex = 416
        'ComboBox1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"GAME", "QUICKSIM"})
        Me.ComboBox1.Location = New System.Drawing.Point(15, 140)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox1.TabIndex = 414
        Me.ComboBox1.Visible = False
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(17, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 27)
        Me.Label9.TabIndex = 403
        Me.Label9.Text = "Overtime Type:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(18, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 27)
        Me.Label8.TabIndex = 402
        Me.Label8.Text = "Period Length:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(17, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 27)
        Me.Label5.TabIndex = 400
        Me.Label5.Text = "Game or Quick Sim:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Neutrallabel
        Me.Neutrallabel.BackColor = System.Drawing.Color.Transparent
        Me.Neutrallabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Neutrallabel.ForeColor = System.Drawing.Color.Gold
        Me.Neutrallabel.Location = New System.Drawing.Point(18, 18)
        Me.Neutrallabel.Name = "Neutrallabel"
        Me.Neutrallabel.Size = New System.Drawing.Size(120, 17)
        Me.Neutrallabel.TabIndex = 430
        Me.Neutrallabel.Text = "Arena Name:"
        Me.Neutrallabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Neutrallabel.Visible = False
        'CapacityLabel
        Me.CapacityLabel.BackColor = System.Drawing.Color.Transparent
        Me.CapacityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CapacityLabel.ForeColor = System.Drawing.Color.Gold
        Me.CapacityLabel.Location = New System.Drawing.Point(18, 53)
        Me.CapacityLabel.Name = "CapacityLabel"
        Me.CapacityLabel.Size = New System.Drawing.Size(120, 17)
        Me.CapacityLabel.TabIndex = 432
        Me.CapacityLabel.Text = "Arena Capacity:"
        Me.CapacityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CapacityLabel.Visible = False
        'TrackBar1
        Me.TrackBar1.Location = New System.Drawing.Point(81, 313)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(67, 45)
        Me.TrackBar1.TabIndex = 434
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBar1.Value = 5
        Me.TrackBar1.Visible = False
        'vpp0
        Me.vpp0.BackColor = System.Drawing.Color.Transparent
        Me.vpp0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vpp0.ForeColor = System.Drawing.Color.Black
        Me.vpp0.Location = New System.Drawing.Point(193, 402)
        Me.vpp0.Name = "vpp0"
        Me.vpp0.Size = New System.Drawing.Size(45, 14)
        Me.vpp0.TabIndex = 400
        Me.vpp0.Text = "PP ADJ"
        Me.vpp0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vpp0.Visible = False
        'vppper
        Me.vppper.BackColor = System.Drawing.Color.Transparent
        Me.vppper.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vppper.ForeColor = System.Drawing.Color.Black
        Me.vppper.Location = New System.Drawing.Point(199, 416)
        Me.vppper.Name = "vppper"
        Me.vppper.Size = New System.Drawing.Size(34, 14)
        Me.vppper.TabIndex = 411
        Me.vppper.Text = "0"
        Me.vppper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vppper.Visible = False
        'hppper
        Me.hppper.BackColor = System.Drawing.Color.Transparent
        Me.hppper.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hppper.ForeColor = System.Drawing.Color.Black
        Me.hppper.Location = New System.Drawing.Point(475, 416)
        Me.hppper.Name = "hppper"
        Me.hppper.Size = New System.Drawing.Size(34, 14)
        Me.hppper.TabIndex = 413
        Me.hppper.Text = "0"
        Me.hppper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hppper.Visible = False
        'hpp1
        Me.hpp1.BackColor = System.Drawing.Color.Transparent
        Me.hpp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hpp1.ForeColor = System.Drawing.Color.Black
        Me.hpp1.Location = New System.Drawing.Point(469, 402)
        Me.hpp1.Name = "hpp1"
        Me.hpp1.Size = New System.Drawing.Size(45, 14)
        Me.hpp1.TabIndex = 412
        Me.hpp1.Text = "PP ADJ"
        Me.hpp1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hpp1.Visible = False
        'GoaliePanel
        Me.GoaliePanel.BackgroundImage = My.Resources.Resources.net
        Me.GoaliePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoaliePanel.Controls.Add(Me.Label20)
        Me.GoaliePanel.Controls.Add(Me.Label18)
        Me.GoaliePanel.Controls.Add(Me.hg3startbox)
        Me.GoaliePanel.Controls.Add(Me.hg2startbox)
        Me.GoaliePanel.Controls.Add(Me.hg1startbox)
        Me.GoaliePanel.Controls.Add(Me.vg3startbox)
        Me.GoaliePanel.Controls.Add(Me.vg2startbox)
        Me.GoaliePanel.Controls.Add(Me.vg1startbox)
        Me.GoaliePanel.Controls.Add(Me.Button6)
        Me.GoaliePanel.Controls.Add(Me.Button7)
        Me.GoaliePanel.Controls.Add(Me.Button8)
        Me.GoaliePanel.Controls.Add(Me.hddice1)
        Me.GoaliePanel.Controls.Add(Me.hddice3)
        Me.GoaliePanel.Controls.Add(Me.hddice2)
        Me.GoaliePanel.Controls.Add(Me.vddice3)
        Me.GoaliePanel.Controls.Add(Me.vddice2)
        Me.GoaliePanel.Controls.Add(Me.vddice1)
        Me.GoaliePanel.Controls.Add(Me.hgrating3)
        Me.GoaliePanel.Controls.Add(Me.hgrating2)
        Me.GoaliePanel.Controls.Add(Me.hgrating1)
        Me.GoaliePanel.Controls.Add(Me.vgrating3)
        Me.GoaliePanel.Controls.Add(Me.vgrating2)
        Me.GoaliePanel.Controls.Add(Me.vgrating1)
        Me.GoaliePanel.Controls.Add(Me.hg3adj)
        Me.GoaliePanel.Controls.Add(Me.hg2adj)
        Me.GoaliePanel.Controls.Add(Me.hg1adj)
        Me.GoaliePanel.Controls.Add(Me.vg3adj)
        Me.GoaliePanel.Controls.Add(Me.vg2adj)
        Me.GoaliePanel.Controls.Add(Me.vg1adj)
        Me.GoaliePanel.Controls.Add(Me.hgoalie3)
        Me.GoaliePanel.Controls.Add(Me.hgoalie2)
        Me.GoaliePanel.Controls.Add(Me.hgoalie1)
        Me.GoaliePanel.Controls.Add(Me.Label6)
        Me.GoaliePanel.Controls.Add(Me.vgoalie3)
        Me.GoaliePanel.Controls.Add(Me.vgoalie2)
        Me.GoaliePanel.Controls.Add(Me.vgoalie1)
        Me.GoaliePanel.Controls.Add(Me.Label13)
        Me.GoaliePanel.Controls.Add(Me.Label14)
        Me.GoaliePanel.Controls.Add(Me.Label15)
        Me.GoaliePanel.Controls.Add(Me.Label16)
        Me.GoaliePanel.Controls.Add(Me.PictureBox5)
        Me.GoaliePanel.Controls.Add(Me.PictureBox4)
        Me.GoaliePanel.Controls.Add(Me.PictureBox3)
        Me.GoaliePanel.Controls.Add(Me.PictureBox2)
        Me.GoaliePanel.Controls.Add(Me.PictureBox6)
        Me.GoaliePanel.Controls.Add(Me.PictureBox1)
        Me.GoaliePanel.Controls.Add(Me.Panel3)
        Me.GoaliePanel.Controls.Add(Me.Panel4)
        Me.GoaliePanel.Controls.Add(Me.Label17)
        Me.GoaliePanel.Controls.Add(Me.Label19)
        Me.GoaliePanel.Controls.Add(Me.hg3change)
        Me.GoaliePanel.Controls.Add(Me.hg2change)
        Me.GoaliePanel.Controls.Add(Me.hg1change)
        Me.GoaliePanel.Controls.Add(Me.vg3change)
        Me.GoaliePanel.Controls.Add(Me.vg2change)
        Me.GoaliePanel.Controls.Add(Me.vg1change)
        Me.GoaliePanel.Location = New System.Drawing.Point(529, 261)
        Me.GoaliePanel.Name = "GoaliePanel"
        Me.GoaliePanel.Size = New System.Drawing.Size(702, 462)
        Me.GoaliePanel.TabIndex = 414
        Me.GoaliePanel.Visible = False
        'Label20
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(-1, 1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(700, 21)
        Me.Label20.TabIndex = 514
        Me.Label20.Text = "Goalies face a pregame ""dice modifier"" that has a chance to increase or decrease " &
    "their rating."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(392, 247)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(180, 12)
        Me.Label18.TabIndex = 513
        Me.Label18.Text = "OLD RATING          GAME RATING"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'hg3startbox
        Me.hg3startbox.AutoSize = True
        Me.hg3startbox.BackColor = System.Drawing.Color.DarkRed
        Me.hg3startbox.Location = New System.Drawing.Point(164, 359)
        Me.hg3startbox.Name = "hg3startbox"
        Me.hg3startbox.Size = New System.Drawing.Size(15, 14)
        Me.hg3startbox.TabIndex = 512
        Me.hg3startbox.UseVisualStyleBackColor = False
        'hg2startbox
        Me.hg2startbox.AutoSize = True
        Me.hg2startbox.BackColor = System.Drawing.Color.DarkRed
        Me.hg2startbox.Location = New System.Drawing.Point(164, 316)
        Me.hg2startbox.Name = "hg2startbox"
        Me.hg2startbox.Size = New System.Drawing.Size(15, 14)
        Me.hg2startbox.TabIndex = 511
        Me.hg2startbox.UseVisualStyleBackColor = False
        'hg1startbox
        Me.hg1startbox.AutoSize = True
        Me.hg1startbox.BackColor = System.Drawing.Color.DarkRed
        Me.hg1startbox.Location = New System.Drawing.Point(164, 274)
        Me.hg1startbox.Name = "hg1startbox"
        Me.hg1startbox.Size = New System.Drawing.Size(15, 14)
        Me.hg1startbox.TabIndex = 510
        Me.hg1startbox.UseVisualStyleBackColor = False
        'vg3startbox
        Me.vg3startbox.AutoSize = True
        Me.vg3startbox.BackColor = System.Drawing.Color.DarkRed
        Me.vg3startbox.Location = New System.Drawing.Point(164, 190)
        Me.vg3startbox.Name = "vg3startbox"
        Me.vg3startbox.Size = New System.Drawing.Size(15, 14)
        Me.vg3startbox.TabIndex = 509
        Me.vg3startbox.UseVisualStyleBackColor = False
        'vg2startbox
        Me.vg2startbox.AutoSize = True
        Me.vg2startbox.BackColor = System.Drawing.Color.DarkRed
        Me.vg2startbox.Location = New System.Drawing.Point(164, 145)
        Me.vg2startbox.Name = "vg2startbox"
        Me.vg2startbox.Size = New System.Drawing.Size(15, 14)
        Me.vg2startbox.TabIndex = 508
        Me.vg2startbox.UseVisualStyleBackColor = False
        'vg1startbox
        Me.vg1startbox.AutoSize = True
        Me.vg1startbox.BackColor = System.Drawing.Color.DarkRed
        Me.vg1startbox.Location = New System.Drawing.Point(164, 103)
        Me.vg1startbox.Name = "vg1startbox"
        Me.vg1startbox.Size = New System.Drawing.Size(15, 14)
        Me.vg1startbox.TabIndex = 507
        Me.vg1startbox.UseVisualStyleBackColor = False
        'Button6
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(91, 414)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(170, 32)
        Me.Button6.TabIndex = 503
        Me.Button6.Text = "BACK"
        Me.Button6.UseVisualStyleBackColor = True
        'Button7
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(266, 414)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(170, 32)
        Me.Button7.TabIndex = 502
        Me.Button7.Text = "MAIN MENU"
        Me.Button7.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(442, 414)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(170, 32)
        Me.Button8.TabIndex = 501
        Me.Button8.Text = "NEXT"
        Me.Button8.UseVisualStyleBackColor = True
        'hddice1
        Me.hddice1.AutoSize = True
        Me.hddice1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hddice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hddice1.Location = New System.Drawing.Point(473, 268)
        Me.hddice1.Name = "hddice1"
        Me.hddice1.Size = New System.Drawing.Size(14, 13)
        Me.hddice1.TabIndex = 494
        Me.hddice1.Text = "0"
        'hddice3
        Me.hddice3.AutoSize = True
        Me.hddice3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hddice3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hddice3.Location = New System.Drawing.Point(473, 354)
        Me.hddice3.Name = "hddice3"
        Me.hddice3.Size = New System.Drawing.Size(14, 13)
        Me.hddice3.TabIndex = 498
        Me.hddice3.Text = "0"
        'hddice2
        Me.hddice2.AutoSize = True
        Me.hddice2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hddice2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hddice2.Location = New System.Drawing.Point(473, 311)
        Me.hddice2.Name = "hddice2"
        Me.hddice2.Size = New System.Drawing.Size(14, 13)
        Me.hddice2.TabIndex = 496
        Me.hddice2.Text = "0"
        'vddice3
        Me.vddice3.AutoSize = True
        Me.vddice3.BackColor = System.Drawing.Color.White
        Me.vddice3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vddice3.Location = New System.Drawing.Point(473, 184)
        Me.vddice3.Name = "vddice3"
        Me.vddice3.Size = New System.Drawing.Size(14, 13)
        Me.vddice3.TabIndex = 493
        Me.vddice3.Text = "0"
        'vddice2
        Me.vddice2.AutoSize = True
        Me.vddice2.BackColor = System.Drawing.Color.White
        Me.vddice2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vddice2.Location = New System.Drawing.Point(473, 141)
        Me.vddice2.Name = "vddice2"
        Me.vddice2.Size = New System.Drawing.Size(14, 13)
        Me.vddice2.TabIndex = 491
        Me.vddice2.Text = "0"
        'vddice1
        Me.vddice1.AutoSize = True
        Me.vddice1.BackColor = System.Drawing.Color.White
        Me.vddice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vddice1.Location = New System.Drawing.Point(473, 98)
        Me.vddice1.Name = "vddice1"
        Me.vddice1.Size = New System.Drawing.Size(14, 13)
        Me.vddice1.TabIndex = 489
        Me.vddice1.Text = "0"
        'hgrating3
        Me.hgrating3.BackColor = System.Drawing.Color.Black
        Me.hgrating3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgrating3.ForeColor = System.Drawing.Color.Gold
        Me.hgrating3.Location = New System.Drawing.Point(510, 345)
        Me.hgrating3.Name = "hgrating3"
        Me.hgrating3.Size = New System.Drawing.Size(37, 43)
        Me.hgrating3.TabIndex = 486
        Me.hgrating3.Text = "-5"
        Me.hgrating3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hgrating2
        Me.hgrating2.BackColor = System.Drawing.Color.Black
        Me.hgrating2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgrating2.ForeColor = System.Drawing.Color.Gold
        Me.hgrating2.Location = New System.Drawing.Point(510, 302)
        Me.hgrating2.Name = "hgrating2"
        Me.hgrating2.Size = New System.Drawing.Size(37, 43)
        Me.hgrating2.TabIndex = 485
        Me.hgrating2.Text = "-5"
        Me.hgrating2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hgrating1
        Me.hgrating1.BackColor = System.Drawing.Color.Black
        Me.hgrating1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgrating1.ForeColor = System.Drawing.Color.Gold
        Me.hgrating1.Location = New System.Drawing.Point(510, 259)
        Me.hgrating1.Name = "hgrating1"
        Me.hgrating1.Size = New System.Drawing.Size(37, 43)
        Me.hgrating1.TabIndex = 484
        Me.hgrating1.Text = "-5"
        Me.hgrating1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vgrating3
        Me.vgrating3.BackColor = System.Drawing.Color.Black
        Me.vgrating3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgrating3.ForeColor = System.Drawing.Color.Gold
        Me.vgrating3.Location = New System.Drawing.Point(510, 175)
        Me.vgrating3.Name = "vgrating3"
        Me.vgrating3.Size = New System.Drawing.Size(37, 43)
        Me.vgrating3.TabIndex = 483
        Me.vgrating3.Text = "-5"
        Me.vgrating3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vgrating2
        Me.vgrating2.BackColor = System.Drawing.Color.Black
        Me.vgrating2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgrating2.ForeColor = System.Drawing.Color.Gold
        Me.vgrating2.Location = New System.Drawing.Point(510, 132)
        Me.vgrating2.Name = "vgrating2"
        Me.vgrating2.Size = New System.Drawing.Size(37, 43)
        Me.vgrating2.TabIndex = 482
        Me.vgrating2.Text = "-5"
        Me.vgrating2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vgrating1
        Me.vgrating1.BackColor = System.Drawing.Color.Black
        Me.vgrating1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgrating1.ForeColor = System.Drawing.Color.Gold
        Me.vgrating1.Location = New System.Drawing.Point(510, 89)
        Me.vgrating1.Name = "vgrating1"
        Me.vgrating1.Size = New System.Drawing.Size(37, 43)
        Me.vgrating1.TabIndex = 481
        Me.vgrating1.Text = "-5"
        Me.vgrating1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hg3adj
        Me.hg3adj.BackColor = System.Drawing.Color.Black
        Me.hg3adj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hg3adj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.hg3adj.Location = New System.Drawing.Point(408, 345)
        Me.hg3adj.Name = "hg3adj"
        Me.hg3adj.Size = New System.Drawing.Size(37, 43)
        Me.hg3adj.TabIndex = 480
        Me.hg3adj.Text = "-5"
        Me.hg3adj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hg2adj
        Me.hg2adj.BackColor = System.Drawing.Color.Black
        Me.hg2adj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hg2adj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.hg2adj.Location = New System.Drawing.Point(408, 302)
        Me.hg2adj.Name = "hg2adj"
        Me.hg2adj.Size = New System.Drawing.Size(37, 43)
        Me.hg2adj.TabIndex = 479
        Me.hg2adj.Text = "-5"
        Me.hg2adj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hg1adj
        Me.hg1adj.BackColor = System.Drawing.Color.Black
        Me.hg1adj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hg1adj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.hg1adj.Location = New System.Drawing.Point(408, 259)
        Me.hg1adj.Name = "hg1adj"
        Me.hg1adj.Size = New System.Drawing.Size(37, 43)
        Me.hg1adj.TabIndex = 478
        Me.hg1adj.Text = "-5"
        Me.hg1adj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vg3adj
        Me.vg3adj.BackColor = System.Drawing.Color.Black
        Me.vg3adj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vg3adj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.vg3adj.Location = New System.Drawing.Point(408, 175)
        Me.vg3adj.Name = "vg3adj"
        Me.vg3adj.Size = New System.Drawing.Size(37, 43)
        Me.vg3adj.TabIndex = 477
        Me.vg3adj.Text = "-5"
        Me.vg3adj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vg2adj
        Me.vg2adj.BackColor = System.Drawing.Color.Black
        Me.vg2adj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vg2adj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.vg2adj.Location = New System.Drawing.Point(408, 132)
        Me.vg2adj.Name = "vg2adj"
        Me.vg2adj.Size = New System.Drawing.Size(37, 43)
        Me.vg2adj.TabIndex = 476
        Me.vg2adj.Text = "-5"
        Me.vg2adj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vg1adj
        Me.vg1adj.BackColor = System.Drawing.Color.Black
        Me.vg1adj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vg1adj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.vg1adj.Location = New System.Drawing.Point(408, 89)
        Me.vg1adj.Name = "vg1adj"
        Me.vg1adj.Size = New System.Drawing.Size(37, 43)
        Me.vg1adj.TabIndex = 475
        Me.vg1adj.Text = "-5"
        Me.vg1adj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hgoalie3
        Me.hgoalie3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.hgoalie3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgoalie3.Location = New System.Drawing.Point(181, 345)
        Me.hgoalie3.Name = "hgoalie3"
        Me.hgoalie3.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.hgoalie3.Size = New System.Drawing.Size(227, 43)
        Me.hgoalie3.TabIndex = 474
        Me.hgoalie3.Text = "Visiting Team"
        Me.hgoalie3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'hgoalie2
        Me.hgoalie2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.hgoalie2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgoalie2.Location = New System.Drawing.Point(181, 302)
        Me.hgoalie2.Name = "hgoalie2"
        Me.hgoalie2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.hgoalie2.Size = New System.Drawing.Size(227, 43)
        Me.hgoalie2.TabIndex = 473
        Me.hgoalie2.Text = "Visiting Team"
        Me.hgoalie2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'hgoalie1
        Me.hgoalie1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.hgoalie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgoalie1.Location = New System.Drawing.Point(181, 259)
        Me.hgoalie1.Name = "hgoalie1"
        Me.hgoalie1.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.hgoalie1.Size = New System.Drawing.Size(227, 43)
        Me.hgoalie1.TabIndex = 472
        Me.hgoalie1.Text = "Visiting Team"
        Me.hgoalie1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label6
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gold
        Me.Label6.Location = New System.Drawing.Point(-1, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(699, 21)
        Me.Label6.TabIndex = 471
        Me.Label6.Text = "Sometimes a goalie is just having a good/bad day. After the dice modifier, select" &
    " your starting goalies:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'vgoalie3
        Me.vgoalie3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.vgoalie3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgoalie3.Location = New System.Drawing.Point(181, 175)
        Me.vgoalie3.Name = "vgoalie3"
        Me.vgoalie3.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.vgoalie3.Size = New System.Drawing.Size(227, 43)
        Me.vgoalie3.TabIndex = 470
        Me.vgoalie3.Text = "Visiting Team"
        Me.vgoalie3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'vgoalie2
        Me.vgoalie2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.vgoalie2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgoalie2.Location = New System.Drawing.Point(181, 132)
        Me.vgoalie2.Name = "vgoalie2"
        Me.vgoalie2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.vgoalie2.Size = New System.Drawing.Size(227, 43)
        Me.vgoalie2.TabIndex = 469
        Me.vgoalie2.Text = "Visiting Team"
        Me.vgoalie2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'vgoalie1
        Me.vgoalie1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.vgoalie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgoalie1.Location = New System.Drawing.Point(181, 89)
        Me.vgoalie1.Name = "vgoalie1"
        Me.vgoalie1.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.vgoalie1.Size = New System.Drawing.Size(227, 43)
        Me.vgoalie1.TabIndex = 468
        Me.vgoalie1.Text = "Visiting Team"
        Me.vgoalie1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label13
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(150, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(399, 21)
        Me.Label13.TabIndex = 466
        Me.Label13.Text = "Home Team"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label14
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(146, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(399, 21)
        Me.Label14.TabIndex = 467
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label15
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(149, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(399, 21)
        Me.Label15.TabIndex = 464
        Me.Label15.Text = "Visiting Team"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label16
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(145, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(399, 21)
        Me.Label16.TabIndex = 465
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'PictureBox5
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.yellowdice
        Me.PictureBox5.Location = New System.Drawing.Point(456, 345)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(43, 43)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 497
        Me.PictureBox5.TabStop = False
        'PictureBox4
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.yellowdice
        Me.PictureBox4.Location = New System.Drawing.Point(456, 302)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(43, 43)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 495
        Me.PictureBox4.TabStop = False
        'PictureBox3
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.whitedice
        Me.PictureBox3.Location = New System.Drawing.Point(456, 175)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(43, 43)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 492
        Me.PictureBox3.TabStop = False
        'PictureBox2
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.whitedice
        Me.PictureBox2.Location = New System.Drawing.Point(456, 132)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(43, 43)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 490
        Me.PictureBox2.TabStop = False
        'PictureBox6
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.yellowdice
        Me.PictureBox6.Location = New System.Drawing.Point(456, 259)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(43, 43)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 488
        Me.PictureBox6.TabStop = False
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.whitedice
        Me.PictureBox1.Location = New System.Drawing.Point(456, 89)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(43, 43)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 487
        Me.PictureBox1.TabStop = False
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.DarkRed
        Me.Panel3.Location = New System.Drawing.Point(162, 89)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(30, 129)
        Me.Panel3.TabIndex = 505
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.DarkRed
        Me.Panel4.Location = New System.Drawing.Point(162, 259)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(30, 129)
        Me.Panel4.TabIndex = 506
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(392, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(180, 12)
        Me.Label17.TabIndex = 500
        Me.Label17.Text = "OLD RATING          GAME RATING"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label19
        Me.Label19.BackColor = System.Drawing.Color.DarkRed
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(-12, 393)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(714, 18)
        Me.Label19.TabIndex = 504
        Me.Label19.Text = "Remember, a LOWER rating is indicative of a BETTER goalie."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'hg3change
        Me.hg3change.BackColor = System.Drawing.Color.Transparent
        Me.hg3change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hg3change.ForeColor = System.Drawing.Color.Green
        Me.hg3change.Location = New System.Drawing.Point(541, 345)
        Me.hg3change.Name = "hg3change"
        Me.hg3change.Size = New System.Drawing.Size(146, 43)
        Me.hg3change.TabIndex = 520
        Me.hg3change.Text = "(+)"
        Me.hg3change.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hg3change.Visible = False
        'hg2change
        Me.hg2change.BackColor = System.Drawing.Color.Transparent
        Me.hg2change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hg2change.ForeColor = System.Drawing.Color.Green
        Me.hg2change.Location = New System.Drawing.Point(541, 302)
        Me.hg2change.Name = "hg2change"
        Me.hg2change.Size = New System.Drawing.Size(146, 43)
        Me.hg2change.TabIndex = 519
        Me.hg2change.Text = "(+)"
        Me.hg2change.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hg2change.Visible = False
        'hg1change
        Me.hg1change.BackColor = System.Drawing.Color.Transparent
        Me.hg1change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hg1change.ForeColor = System.Drawing.Color.Green
        Me.hg1change.Location = New System.Drawing.Point(541, 259)
        Me.hg1change.Name = "hg1change"
        Me.hg1change.Size = New System.Drawing.Size(146, 43)
        Me.hg1change.TabIndex = 518
        Me.hg1change.Text = "(+)"
        Me.hg1change.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hg1change.Visible = False
        'vg3change
        Me.vg3change.BackColor = System.Drawing.Color.Transparent
        Me.vg3change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vg3change.ForeColor = System.Drawing.Color.Green
        Me.vg3change.Location = New System.Drawing.Point(541, 176)
        Me.vg3change.Name = "vg3change"
        Me.vg3change.Size = New System.Drawing.Size(146, 43)
        Me.vg3change.TabIndex = 517
        Me.vg3change.Text = "(+)"
        Me.vg3change.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vg3change.Visible = False
        'vg2change
        Me.vg2change.BackColor = System.Drawing.Color.Transparent
        Me.vg2change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vg2change.ForeColor = System.Drawing.Color.Red
        Me.vg2change.Location = New System.Drawing.Point(541, 132)
        Me.vg2change.Name = "vg2change"
        Me.vg2change.Size = New System.Drawing.Size(146, 43)
        Me.vg2change.TabIndex = 516
        Me.vg2change.Text = "-"
        Me.vg2change.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vg2change.Visible = False
        'vg1change
        Me.vg1change.BackColor = System.Drawing.Color.Transparent
        Me.vg1change.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vg1change.ForeColor = System.Drawing.Color.Green
        Me.vg1change.Location = New System.Drawing.Point(541, 89)
        Me.vg1change.Name = "vg1change"
        Me.vg1change.Size = New System.Drawing.Size(146, 43)
        Me.vg1change.TabIndex = 515
        Me.vg1change.Text = "-"
        Me.vg1change.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vg1change.Visible = False
        'vcontrolBUTT
        Me.vcontrolBUTT.Location = New System.Drawing.Point(174, 376)
        Me.vcontrolBUTT.Name = "vcontrolBUTT"
        Me.vcontrolBUTT.Size = New System.Drawing.Size(89, 23)
        Me.vcontrolBUTT.TabIndex = 440
        Me.vcontrolBUTT.Text = "HUMAN"
        Me.vcontrolBUTT.UseVisualStyleBackColor = True
        Me.vcontrolBUTT.Visible = False
        'hcontrolBUTT
        Me.hcontrolBUTT.Location = New System.Drawing.Point(448, 376)
        Me.hcontrolBUTT.Name = "hcontrolBUTT"
        Me.hcontrolBUTT.Size = New System.Drawing.Size(89, 23)
        Me.hcontrolBUTT.TabIndex = 441
        Me.hcontrolBUTT.Text = "HUMAN"
        Me.hcontrolBUTT.UseVisualStyleBackColor = True
        Me.hcontrolBUTT.Visible = False
        'VJersey
        Me.VJersey.Location = New System.Drawing.Point(119, -1)
        Me.VJersey.Name = "VJersey"
        Me.VJersey.Size = New System.Drawing.Size(63, 23)
        Me.VJersey.TabIndex = 442
        Me.VJersey.Text = "V Jersey"
        Me.VJersey.UseVisualStyleBackColor = True
        Me.VJersey.Visible = False
        'HJersey
        Me.HJersey.Location = New System.Drawing.Point(394, -1)
        Me.HJersey.Name = "HJersey"
        Me.HJersey.Size = New System.Drawing.Size(63, 23)
        Me.HJersey.TabIndex = 443
        Me.HJersey.Text = "H Jersey"
        Me.HJersey.UseVisualStyleBackColor = True
        Me.HJersey.Visible = False
        'TeamSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.ice
        Me.ClientSize = New System.Drawing.Size(696, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.GoaliePanel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.homegoalie)
        Me.Controls.Add(Me.Homedefense)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.homeoffense)
        Me.Controls.Add(Me.homename)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Homelocale)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.visitorgoalie)
        Me.Controls.Add(Me.visitordefense)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.visitoroffense)
        Me.Controls.Add(Me.visitorname)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.visitorlocale)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.hppper)
        Me.Controls.Add(Me.hpp1)
        Me.Controls.Add(Me.vppper)
        Me.Controls.Add(Me.vpp0)
        Me.Controls.Add(Me.hcontrol)
        Me.Controls.Add(Me.vcontrol)
        Me.Controls.Add(Me.hcontrolBUTT)
        Me.Controls.Add(Me.vcontrolBUTT)
        Me.Controls.Add(Me.HJersey)
        Me.Controls.Add(Me.VJersey)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TeamSelect"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Hockey - Team Select"
        CType(Me.visitoroffense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitordefense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitorgoalie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.homegoalie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Homedefense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.homeoffense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GoaliePanel.ResumeLayout(False)
        Me.GoaliePanel.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
