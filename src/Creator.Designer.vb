<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Creator
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Teamname = New System.Windows.Forms.TextBox()
        Me.Teamabb = New System.Windows.Forms.TextBox()
        Me.Leagueabb = New System.Windows.Forms.TextBox()
        Me.Seasonlength = New System.Windows.Forms.ComboBox()
        Me.arenaname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.roadcolors = New System.Windows.Forms.Label()
        Me.roadaccent = New System.Windows.Forms.Label()
        Me.pxpname = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RcolorB = New System.Windows.Forms.TextBox()
        Me.RcolorG = New System.Windows.Forms.TextBox()
        Me.RcolorR = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.RsweatB = New System.Windows.Forms.TextBox()
        Me.RsweatG = New System.Windows.Forms.TextBox()
        Me.RsweatR = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Vsweat = New System.Windows.Forms.Button()
        Me.Vnumber = New System.Windows.Forms.Button()
        Me.RaccentB = New System.Windows.Forms.TextBox()
        Me.RaccentG = New System.Windows.Forms.TextBox()
        Me.RaccentR = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Vaccent = New System.Windows.Forms.Button()
        Me.HcolorB = New System.Windows.Forms.TextBox()
        Me.HcolorG = New System.Windows.Forms.TextBox()
        Me.HcolorR = New System.Windows.Forms.TextBox()
        Me.HsweatB = New System.Windows.Forms.TextBox()
        Me.HsweatG = New System.Windows.Forms.TextBox()
        Me.HsweatR = New System.Windows.Forms.TextBox()
        Me.HaccentB = New System.Windows.Forms.TextBox()
        Me.HaccentG = New System.Windows.Forms.TextBox()
        Me.HaccentR = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.s1name = New System.Windows.Forms.TextBox()
        Me.s1points = New System.Windows.Forms.TextBox()
        Me.s1plus = New System.Windows.Forms.TextBox()
        Me.s1pim = New System.Windows.Forms.TextBox()
        Me.s1shot = New System.Windows.Forms.TextBox()
        Me.s1line = New System.Windows.Forms.ComboBox()
        Me.s2line = New System.Windows.Forms.ComboBox()
        Me.s2shot = New System.Windows.Forms.TextBox()
        Me.s2pim = New System.Windows.Forms.TextBox()
        Me.s2plus = New System.Windows.Forms.TextBox()
        Me.s2points = New System.Windows.Forms.TextBox()
        Me.s2name = New System.Windows.Forms.TextBox()
        Me.s4line = New System.Windows.Forms.ComboBox()
        Me.s4shot = New System.Windows.Forms.TextBox()
        Me.s4pim = New System.Windows.Forms.TextBox()
        Me.s4plus = New System.Windows.Forms.TextBox()
        Me.s4points = New System.Windows.Forms.TextBox()
        Me.s4name = New System.Windows.Forms.TextBox()
        Me.s3line = New System.Windows.Forms.ComboBox()
        Me.s3shot = New System.Windows.Forms.TextBox()
        Me.s3pim = New System.Windows.Forms.TextBox()
        Me.s3plus = New System.Windows.Forms.TextBox()
        Me.s3points = New System.Windows.Forms.TextBox()
        Me.s3name = New System.Windows.Forms.TextBox()
        Me.s8line = New System.Windows.Forms.ComboBox()
        Me.s8shot = New System.Windows.Forms.TextBox()
        Me.s8pim = New System.Windows.Forms.TextBox()
        Me.s8plus = New System.Windows.Forms.TextBox()
        Me.s8points = New System.Windows.Forms.TextBox()
        Me.s8name = New System.Windows.Forms.TextBox()
        Me.s7line = New System.Windows.Forms.ComboBox()
        Me.s7shot = New System.Windows.Forms.TextBox()
        Me.s7pim = New System.Windows.Forms.TextBox()
        Me.s7plus = New System.Windows.Forms.TextBox()
        Me.s7points = New System.Windows.Forms.TextBox()
        Me.s7name = New System.Windows.Forms.TextBox()
        Me.s6line = New System.Windows.Forms.ComboBox()
        Me.s6shot = New System.Windows.Forms.TextBox()
        Me.s6pim = New System.Windows.Forms.TextBox()
        Me.s6plus = New System.Windows.Forms.TextBox()
        Me.s6points = New System.Windows.Forms.TextBox()
        Me.s6name = New System.Windows.Forms.TextBox()
        Me.s5line = New System.Windows.Forms.ComboBox()
        Me.s5shot = New System.Windows.Forms.TextBox()
        Me.s5pim = New System.Windows.Forms.TextBox()
        Me.s5plus = New System.Windows.Forms.TextBox()
        Me.s5points = New System.Windows.Forms.TextBox()
        Me.s5name = New System.Windows.Forms.TextBox()
        Me.s10line = New System.Windows.Forms.ComboBox()
        Me.s10shot = New System.Windows.Forms.TextBox()
        Me.s10pim = New System.Windows.Forms.TextBox()
        Me.s10plus = New System.Windows.Forms.TextBox()
        Me.s10points = New System.Windows.Forms.TextBox()
        Me.s10name = New System.Windows.Forms.TextBox()
        Me.s9line = New System.Windows.Forms.ComboBox()
        Me.s9shot = New System.Windows.Forms.TextBox()
        Me.s9pim = New System.Windows.Forms.TextBox()
        Me.s9plus = New System.Windows.Forms.TextBox()
        Me.s9points = New System.Windows.Forms.TextBox()
        Me.s9name = New System.Windows.Forms.TextBox()
        Me.s20line = New System.Windows.Forms.ComboBox()
        Me.s20shot = New System.Windows.Forms.TextBox()
        Me.s20pim = New System.Windows.Forms.TextBox()
        Me.s20plus = New System.Windows.Forms.TextBox()
        Me.s20points = New System.Windows.Forms.TextBox()
        Me.s20name = New System.Windows.Forms.TextBox()
        Me.s19line = New System.Windows.Forms.ComboBox()
        Me.s19shot = New System.Windows.Forms.TextBox()
        Me.s19pim = New System.Windows.Forms.TextBox()
        Me.s19plus = New System.Windows.Forms.TextBox()
        Me.s19points = New System.Windows.Forms.TextBox()
        Me.s19name = New System.Windows.Forms.TextBox()
        Me.s18line = New System.Windows.Forms.ComboBox()
        Me.s18shot = New System.Windows.Forms.TextBox()
        Me.s18pim = New System.Windows.Forms.TextBox()
        Me.s18plus = New System.Windows.Forms.TextBox()
        Me.s18points = New System.Windows.Forms.TextBox()
        Me.s18name = New System.Windows.Forms.TextBox()
        Me.s17line = New System.Windows.Forms.ComboBox()
        Me.s17shot = New System.Windows.Forms.TextBox()
        Me.s17pim = New System.Windows.Forms.TextBox()
        Me.s17plus = New System.Windows.Forms.TextBox()
        Me.s17points = New System.Windows.Forms.TextBox()
        Me.s17name = New System.Windows.Forms.TextBox()
        Me.s16line = New System.Windows.Forms.ComboBox()
        Me.s16shot = New System.Windows.Forms.TextBox()
        Me.s16pim = New System.Windows.Forms.TextBox()
        Me.s16plus = New System.Windows.Forms.TextBox()
        Me.s16points = New System.Windows.Forms.TextBox()
        Me.s16name = New System.Windows.Forms.TextBox()
        Me.s15line = New System.Windows.Forms.ComboBox()
        Me.s15shot = New System.Windows.Forms.TextBox()
        Me.s15pim = New System.Windows.Forms.TextBox()
        Me.s15plus = New System.Windows.Forms.TextBox()
        Me.s15points = New System.Windows.Forms.TextBox()
        Me.s15name = New System.Windows.Forms.TextBox()
        Me.s14line = New System.Windows.Forms.ComboBox()
        Me.s14shot = New System.Windows.Forms.TextBox()
        Me.s14pim = New System.Windows.Forms.TextBox()
        Me.s14plus = New System.Windows.Forms.TextBox()
        Me.s14points = New System.Windows.Forms.TextBox()
        Me.s14name = New System.Windows.Forms.TextBox()
        Me.s13line = New System.Windows.Forms.ComboBox()
        Me.s13shot = New System.Windows.Forms.TextBox()
        Me.s13pim = New System.Windows.Forms.TextBox()
        Me.s13plus = New System.Windows.Forms.TextBox()
        Me.s13points = New System.Windows.Forms.TextBox()
        Me.s13name = New System.Windows.Forms.TextBox()
        Me.s12line = New System.Windows.Forms.ComboBox()
        Me.s12shot = New System.Windows.Forms.TextBox()
        Me.s12pim = New System.Windows.Forms.TextBox()
        Me.s12plus = New System.Windows.Forms.TextBox()
        Me.s12points = New System.Windows.Forms.TextBox()
        Me.s12name = New System.Windows.Forms.TextBox()
        Me.s11line = New System.Windows.Forms.ComboBox()
        Me.s11shot = New System.Windows.Forms.TextBox()
        Me.s11pim = New System.Windows.Forms.TextBox()
        Me.s11plus = New System.Windows.Forms.TextBox()
        Me.s11points = New System.Windows.Forms.TextBox()
        Me.s11name = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.g1gp = New System.Windows.Forms.TextBox()
        Me.g1name = New System.Windows.Forms.TextBox()
        Me.g1save = New System.Windows.Forms.TextBox()
        Me.g2save = New System.Windows.Forms.TextBox()
        Me.g2gp = New System.Windows.Forms.TextBox()
        Me.g2name = New System.Windows.Forms.TextBox()
        Me.g3save = New System.Windows.Forms.TextBox()
        Me.g3gp = New System.Windows.Forms.TextBox()
        Me.g3name = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.teampp = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.backbutton = New System.Windows.Forms.Button()
        Me.loadbutton = New System.Windows.Forms.Button()
        Me.savebutton = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog4 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog5 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog6 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Hiddendatagrid = New System.Windows.Forms.DataGridView()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ArenaCapacity = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ArenaAttendance = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.randomcheck = New System.Windows.Forms.CheckBox()
        Me.random1 = New System.Windows.Forms.CheckBox()
        Me.random2 = New System.Windows.Forms.CheckBox()
        Me.random3 = New System.Windows.Forms.CheckBox()
        Me.random4 = New System.Windows.Forms.CheckBox()
        Me.random5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.random9 = New System.Windows.Forms.CheckBox()
        Me.random8 = New System.Windows.Forms.CheckBox()
        Me.random7 = New System.Windows.Forms.CheckBox()
        Me.random6 = New System.Windows.Forms.CheckBox()
        Me.random20 = New System.Windows.Forms.CheckBox()
        Me.random19 = New System.Windows.Forms.CheckBox()
        Me.random18 = New System.Windows.Forms.CheckBox()
        Me.random17 = New System.Windows.Forms.CheckBox()
        Me.random16 = New System.Windows.Forms.CheckBox()
        Me.random15 = New System.Windows.Forms.CheckBox()
        Me.random14 = New System.Windows.Forms.CheckBox()
        Me.random13 = New System.Windows.Forms.CheckBox()
        Me.random12 = New System.Windows.Forms.CheckBox()
        Me.random11 = New System.Windows.Forms.CheckBox()
        Me.random10 = New System.Windows.Forms.CheckBox()
        Me.randomg3 = New System.Windows.Forms.CheckBox()
        Me.randomg2 = New System.Windows.Forms.CheckBox()
        Me.randomg1 = New System.Windows.Forms.CheckBox()
        Me.randomtop = New System.Windows.Forms.CheckBox()
        Me.randombot = New System.Windows.Forms.CheckBox()
        Me.randomgs = New System.Windows.Forms.CheckBox()
        Me.randomtype = New System.Windows.Forms.ComboBox()
        Me.Randomaction = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Playlevel = New System.Windows.Forms.ComboBox()
        Me.roadPanel = New System.Windows.Forms.Panel()
        Me.homePanel = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Hsweat = New System.Windows.Forms.Button()
        Me.Hnumber = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Haccent = New System.Windows.Forms.Button()
        Me.homecolors = New System.Windows.Forms.Label()
        Me.homeaccent = New System.Windows.Forms.Label()
        Me.thirdPanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tsweat = New System.Windows.Forms.Button()
        Me.Tnumber = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Taccent = New System.Windows.Forms.Button()
        Me.thirdcolors = New System.Windows.Forms.Label()
        Me.thirdaccent = New System.Windows.Forms.Label()
        Me.TsweatR = New System.Windows.Forms.TextBox()
        Me.TaccentR = New System.Windows.Forms.TextBox()
        Me.TaccentG = New System.Windows.Forms.TextBox()
        Me.TaccentB = New System.Windows.Forms.TextBox()
        Me.TsweatG = New System.Windows.Forms.TextBox()
        Me.TsweatB = New System.Windows.Forms.TextBox()
        Me.TcolorR = New System.Windows.Forms.TextBox()
        Me.TcolorG = New System.Windows.Forms.TextBox()
        Me.TcolorB = New System.Windows.Forms.TextBox()
        Me.HasThird = New System.Windows.Forms.CheckBox()
        Me.jerseySelector = New System.Windows.Forms.ComboBox()
        Me.ColorDialog7 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog8 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog9 = New System.Windows.Forms.ColorDialog()
        Me.DraftClassPanel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DraftClassLeagueLevel = New System.Windows.Forms.ComboBox()
        Me.DraftClassSeasonLength = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DraftClassName = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.goaliecount = New System.Windows.Forms.ComboBox()
        Me.skatercount = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.skaterClassTable = New System.Windows.Forms.DataGridView()
        Me.goalieClassTable = New System.Windows.Forms.DataGridView()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DCPlayerName = New System.Windows.Forms.TextBox()
        Me.ComboBoxPM = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGadj = New System.Windows.Forms.ComboBox()
        Me.FieldPIM = New System.Windows.Forms.TextBox()
        Me.fieldPTSgp = New System.Windows.Forms.TextBox()
        Me.keyPIM = New System.Windows.Forms.Label()
        Me.keyPM = New System.Windows.Forms.Label()
        Me.keyGadj = New System.Windows.Forms.Label()
        Me.keyPTSgp = New System.Windows.Forms.Label()
        Me.DCrandomizeStats = New System.Windows.Forms.CheckBox()
        Me.DCrandomizeName = New System.Windows.Forms.CheckBox()
        Me.DCrandomizer = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.centericepanel = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.centerIceImage = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.s10age = New System.Windows.Forms.TextBox()
        Me.s9age = New System.Windows.Forms.TextBox()
        Me.s8age = New System.Windows.Forms.TextBox()
        Me.s7age = New System.Windows.Forms.TextBox()
        Me.s6age = New System.Windows.Forms.TextBox()
        Me.s5age = New System.Windows.Forms.TextBox()
        Me.s4age = New System.Windows.Forms.TextBox()
        Me.s3age = New System.Windows.Forms.TextBox()
        Me.s2age = New System.Windows.Forms.TextBox()
        Me.s1age = New System.Windows.Forms.TextBox()
        Me.AgeLabel = New System.Windows.Forms.Label()
        Me.s20age = New System.Windows.Forms.TextBox()
        Me.s19age = New System.Windows.Forms.TextBox()
        Me.s18age = New System.Windows.Forms.TextBox()
        Me.s17age = New System.Windows.Forms.TextBox()
        Me.s16age = New System.Windows.Forms.TextBox()
        Me.s15age = New System.Windows.Forms.TextBox()
        Me.s14age = New System.Windows.Forms.TextBox()
        Me.s13age = New System.Windows.Forms.TextBox()
        Me.s12age = New System.Windows.Forms.TextBox()
        Me.s11age = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.g3age = New System.Windows.Forms.TextBox()
        Me.g2age = New System.Windows.Forms.TextBox()
        Me.g1age = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Skatername = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Skpoints = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skline = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skshot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skplus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skpim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sksortable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agecheck = New System.Windows.Forms.CheckBox()
        Me.hiAge = New System.Windows.Forms.ComboBox()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.lowAge = New System.Windows.Forms.ComboBox()
        Me.Agerange = New System.Windows.Forms.Label()
        Me.ComboBoxAge = New System.Windows.Forms.ComboBox()
        Me.keyage = New System.Windows.Forms.Label()
        Me.roadPanel.SuspendLayout()
        Me.homePanel.SuspendLayout()
        Me.thirdPanel.SuspendLayout()
        Me.DraftClassPanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.centericepanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Hiddendatagrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skaterClassTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.goalieClassTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.centerIceImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Team name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(330, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Abbreviation:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(500, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "League:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(650, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Season length:"
        '
        'Teamname
        '
        Me.Teamname.Location = New System.Drawing.Point(110, 40)
        Me.Teamname.Name = "Teamname"
        Me.Teamname.Size = New System.Drawing.Size(200, 20)
        Me.Teamname.TabIndex = 4
        '
        'Teamabb
        '
        Me.Teamabb.Location = New System.Drawing.Point(420, 40)
        Me.Teamabb.Name = "Teamabb"
        Me.Teamabb.Size = New System.Drawing.Size(60, 20)
        Me.Teamabb.TabIndex = 5
        '
        'Leagueabb
        '
        Me.Leagueabb.Location = New System.Drawing.Point(560, 40)
        Me.Leagueabb.Name = "Leagueabb"
        Me.Leagueabb.Size = New System.Drawing.Size(70, 20)
        Me.Leagueabb.TabIndex = 6
        '
        'Seasonlength
        '
        Me.Seasonlength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Seasonlength.Items.AddRange(New Object() {"82", "76", "72", "68", "56", "40", "16", "10"})
        Me.Seasonlength.Location = New System.Drawing.Point(750, 40)
        Me.Seasonlength.Name = "Seasonlength"
        Me.Seasonlength.Size = New System.Drawing.Size(70, 21)
        Me.Seasonlength.TabIndex = 7
        '
        'arenaname
        '
        Me.arenaname.Location = New System.Drawing.Point(110, 68)
        Me.arenaname.Name = "arenaname"
        Me.arenaname.Size = New System.Drawing.Size(200, 20)
        Me.arenaname.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Arena:"
        '
        'roadcolors
        '
        Me.roadcolors.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roadcolors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.roadcolors.Location = New System.Drawing.Point(5, 100)
        Me.roadcolors.Name = "roadcolors"
        Me.roadcolors.Size = New System.Drawing.Size(188, 50)
        Me.roadcolors.TabIndex = 10
        Me.roadcolors.Text = ""
        '
        'roadaccent
        '
        Me.roadaccent.Location = New System.Drawing.Point(5, 155)
        Me.roadaccent.Name = "roadaccent"
        Me.roadaccent.Size = New System.Drawing.Size(188, 14)
        Me.roadaccent.TabIndex = 11
        Me.roadaccent.Text = ""
        '
        'pxpname
        '
        Me.pxpname.Location = New System.Drawing.Point(450, 68)
        Me.pxpname.Name = "pxpname"
        Me.pxpname.Size = New System.Drawing.Size(180, 20)
        Me.pxpname.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(330, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Play-by-play name:"
        '
        'RcolorB
        '
        Me.RcolorB.Location = New System.Drawing.Point(134, 38)
        Me.RcolorB.Name = "RcolorB"
        Me.RcolorB.Size = New System.Drawing.Size(32, 20)
        Me.RcolorB.TabIndex = 14
        Me.RcolorB.Text = "0"
        '
        'RcolorG
        '
        Me.RcolorG.Location = New System.Drawing.Point(98, 38)
        Me.RcolorG.Name = "RcolorG"
        Me.RcolorG.Size = New System.Drawing.Size(32, 20)
        Me.RcolorG.TabIndex = 15
        Me.RcolorG.Text = "0"
        '
        'RcolorR
        '
        Me.RcolorR.Location = New System.Drawing.Point(62, 38)
        Me.RcolorR.Name = "RcolorR"
        Me.RcolorR.Size = New System.Drawing.Size(32, 20)
        Me.RcolorR.TabIndex = 16
        Me.RcolorR.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(5, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Sweater"
        '
        'RsweatB
        '
        Me.RsweatB.Location = New System.Drawing.Point(134, 8)
        Me.RsweatB.Name = "RsweatB"
        Me.RsweatB.Size = New System.Drawing.Size(32, 20)
        Me.RsweatB.TabIndex = 18
        Me.RsweatB.Text = "255"
        '
        'RsweatG
        '
        Me.RsweatG.Location = New System.Drawing.Point(98, 8)
        Me.RsweatG.Name = "RsweatG"
        Me.RsweatG.Size = New System.Drawing.Size(32, 20)
        Me.RsweatG.TabIndex = 19
        Me.RsweatG.Text = "255"
        '
        'RsweatR
        '
        Me.RsweatR.Location = New System.Drawing.Point(62, 8)
        Me.RsweatR.Name = "RsweatR"
        Me.RsweatR.Size = New System.Drawing.Size(32, 20)
        Me.RsweatR.TabIndex = 20
        Me.RsweatR.Text = "255"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 41)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "Numbers"
        '
        'Vsweat
        '
        Me.Vsweat.UseVisualStyleBackColor = True
        Me.Vsweat.Location = New System.Drawing.Point(170, 7)
        Me.Vsweat.Name = "Vsweat"
        Me.Vsweat.Size = New System.Drawing.Size(25, 22)
        Me.Vsweat.TabIndex = 22
        Me.Vsweat.Text = "..."
        '
        'Vnumber
        '
        Me.Vnumber.UseVisualStyleBackColor = True
        Me.Vnumber.Location = New System.Drawing.Point(170, 37)
        Me.Vnumber.Name = "Vnumber"
        Me.Vnumber.Size = New System.Drawing.Size(25, 22)
        Me.Vnumber.TabIndex = 23
        Me.Vnumber.Text = "..."
        '
        'RaccentB
        '
        Me.RaccentB.Location = New System.Drawing.Point(134, 68)
        Me.RaccentB.Name = "RaccentB"
        Me.RaccentB.Size = New System.Drawing.Size(32, 20)
        Me.RaccentB.TabIndex = 24
        Me.RaccentB.Text = "125"
        '
        'RaccentG
        '
        Me.RaccentG.Location = New System.Drawing.Point(98, 68)
        Me.RaccentG.Name = "RaccentG"
        Me.RaccentG.Size = New System.Drawing.Size(32, 20)
        Me.RaccentG.TabIndex = 25
        Me.RaccentG.Text = "125"
        '
        'RaccentR
        '
        Me.RaccentR.Location = New System.Drawing.Point(62, 68)
        Me.RaccentR.Name = "RaccentR"
        Me.RaccentR.Size = New System.Drawing.Size(32, 20)
        Me.RaccentR.TabIndex = 26
        Me.RaccentR.Text = "125"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Accent"
        '
        'Vaccent
        '
        Me.Vaccent.UseVisualStyleBackColor = True
        Me.Vaccent.Location = New System.Drawing.Point(170, 67)
        Me.Vaccent.Name = "Vaccent"
        Me.Vaccent.Size = New System.Drawing.Size(25, 22)
        Me.Vaccent.TabIndex = 28
        Me.Vaccent.Text = "..."
        '
        'HcolorB
        '
        Me.HcolorB.Location = New System.Drawing.Point(134, 38)
        Me.HcolorB.Name = "HcolorB"
        Me.HcolorB.Size = New System.Drawing.Size(32, 20)
        Me.HcolorB.TabIndex = 29
        Me.HcolorB.Text = "255"
        '
        'HcolorG
        '
        Me.HcolorG.Location = New System.Drawing.Point(98, 38)
        Me.HcolorG.Name = "HcolorG"
        Me.HcolorG.Size = New System.Drawing.Size(32, 20)
        Me.HcolorG.TabIndex = 30
        Me.HcolorG.Text = "255"
        '
        'HcolorR
        '
        Me.HcolorR.Location = New System.Drawing.Point(62, 38)
        Me.HcolorR.Name = "HcolorR"
        Me.HcolorR.Size = New System.Drawing.Size(32, 20)
        Me.HcolorR.TabIndex = 31
        Me.HcolorR.Text = "255"
        '
        'HsweatB
        '
        Me.HsweatB.Location = New System.Drawing.Point(134, 8)
        Me.HsweatB.Name = "HsweatB"
        Me.HsweatB.Size = New System.Drawing.Size(32, 20)
        Me.HsweatB.TabIndex = 32
        Me.HsweatB.Text = "0"
        '
        'HsweatG
        '
        Me.HsweatG.Location = New System.Drawing.Point(98, 8)
        Me.HsweatG.Name = "HsweatG"
        Me.HsweatG.Size = New System.Drawing.Size(32, 20)
        Me.HsweatG.TabIndex = 33
        Me.HsweatG.Text = "0"
        '
        'HsweatR
        '
        Me.HsweatR.Location = New System.Drawing.Point(62, 8)
        Me.HsweatR.Name = "HsweatR"
        Me.HsweatR.Size = New System.Drawing.Size(32, 20)
        Me.HsweatR.TabIndex = 34
        Me.HsweatR.Text = "0"
        '
        'HaccentB
        '
        Me.HaccentB.Location = New System.Drawing.Point(134, 68)
        Me.HaccentB.Name = "HaccentB"
        Me.HaccentB.Size = New System.Drawing.Size(32, 20)
        Me.HaccentB.TabIndex = 35
        Me.HaccentB.Text = "125"
        '
        'HaccentG
        '
        Me.HaccentG.Location = New System.Drawing.Point(98, 68)
        Me.HaccentG.Name = "HaccentG"
        Me.HaccentG.Size = New System.Drawing.Size(32, 20)
        Me.HaccentG.TabIndex = 36
        Me.HaccentG.Text = "125"
        '
        'HaccentR
        '
        Me.HaccentR.Location = New System.Drawing.Point(62, 68)
        Me.HaccentR.Name = "HaccentR"
        Me.HaccentR.Size = New System.Drawing.Size(32, 20)
        Me.HaccentR.TabIndex = 37
        Me.HaccentR.Text = "125"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(30, 130)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "FORWARDS"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(185, 130)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "LINE"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(232, 130)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "PTS"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(318, 130)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "+/-"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(278, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "G%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(110, 130)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "NAME"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(364, 130)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "PIM"
        '
        's1name
        '
        Me.s1name.Location = New System.Drawing.Point(30, 148)
        Me.s1name.Name = "s1name"
        Me.s1name.Size = New System.Drawing.Size(150, 20)
        Me.s1name.TabIndex = 45
        '
        's1points
        '
        Me.s1points.Location = New System.Drawing.Point(232, 148)
        Me.s1points.Name = "s1points"
        Me.s1points.Size = New System.Drawing.Size(42, 20)
        Me.s1points.TabIndex = 46
        '
        's1plus
        '
        Me.s1plus.Location = New System.Drawing.Point(318, 148)
        Me.s1plus.Name = "s1plus"
        Me.s1plus.Size = New System.Drawing.Size(42, 20)
        Me.s1plus.TabIndex = 47
        '
        's1pim
        '
        Me.s1pim.Location = New System.Drawing.Point(364, 148)
        Me.s1pim.Name = "s1pim"
        Me.s1pim.Size = New System.Drawing.Size(42, 20)
        Me.s1pim.TabIndex = 48
        '
        's1shot
        '
        Me.s1shot.Location = New System.Drawing.Point(278, 148)
        Me.s1shot.Name = "s1shot"
        Me.s1shot.Size = New System.Drawing.Size(36, 20)
        Me.s1shot.TabIndex = 49
        '
        's1line
        '
        Me.s1line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s1line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s1line.Location = New System.Drawing.Point(185, 148)
        Me.s1line.Name = "s1line"
        Me.s1line.Size = New System.Drawing.Size(42, 21)
        Me.s1line.TabIndex = 50
        '
        's2line
        '
        Me.s2line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s2line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s2line.Location = New System.Drawing.Point(185, 170)
        Me.s2line.Name = "s2line"
        Me.s2line.Size = New System.Drawing.Size(42, 21)
        Me.s2line.TabIndex = 51
        '
        's2shot
        '
        Me.s2shot.Location = New System.Drawing.Point(278, 170)
        Me.s2shot.Name = "s2shot"
        Me.s2shot.Size = New System.Drawing.Size(36, 20)
        Me.s2shot.TabIndex = 52
        '
        's2pim
        '
        Me.s2pim.Location = New System.Drawing.Point(364, 170)
        Me.s2pim.Name = "s2pim"
        Me.s2pim.Size = New System.Drawing.Size(42, 20)
        Me.s2pim.TabIndex = 53
        '
        's2plus
        '
        Me.s2plus.Location = New System.Drawing.Point(318, 170)
        Me.s2plus.Name = "s2plus"
        Me.s2plus.Size = New System.Drawing.Size(42, 20)
        Me.s2plus.TabIndex = 54
        '
        's2points
        '
        Me.s2points.Location = New System.Drawing.Point(232, 170)
        Me.s2points.Name = "s2points"
        Me.s2points.Size = New System.Drawing.Size(42, 20)
        Me.s2points.TabIndex = 55
        '
        's2name
        '
        Me.s2name.Location = New System.Drawing.Point(30, 170)
        Me.s2name.Name = "s2name"
        Me.s2name.Size = New System.Drawing.Size(150, 20)
        Me.s2name.TabIndex = 56
        '
        's4line
        '
        Me.s4line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s4line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s4line.Location = New System.Drawing.Point(185, 214)
        Me.s4line.Name = "s4line"
        Me.s4line.Size = New System.Drawing.Size(42, 21)
        Me.s4line.TabIndex = 57
        '
        's4shot
        '
        Me.s4shot.Location = New System.Drawing.Point(278, 214)
        Me.s4shot.Name = "s4shot"
        Me.s4shot.Size = New System.Drawing.Size(36, 20)
        Me.s4shot.TabIndex = 58
        '
        's4pim
        '
        Me.s4pim.Location = New System.Drawing.Point(364, 214)
        Me.s4pim.Name = "s4pim"
        Me.s4pim.Size = New System.Drawing.Size(42, 20)
        Me.s4pim.TabIndex = 59
        '
        's4plus
        '
        Me.s4plus.Location = New System.Drawing.Point(318, 214)
        Me.s4plus.Name = "s4plus"
        Me.s4plus.Size = New System.Drawing.Size(42, 20)
        Me.s4plus.TabIndex = 60
        '
        's4points
        '
        Me.s4points.Location = New System.Drawing.Point(232, 214)
        Me.s4points.Name = "s4points"
        Me.s4points.Size = New System.Drawing.Size(42, 20)
        Me.s4points.TabIndex = 61
        '
        's4name
        '
        Me.s4name.Location = New System.Drawing.Point(30, 214)
        Me.s4name.Name = "s4name"
        Me.s4name.Size = New System.Drawing.Size(150, 20)
        Me.s4name.TabIndex = 62
        '
        's3line
        '
        Me.s3line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s3line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s3line.Location = New System.Drawing.Point(185, 192)
        Me.s3line.Name = "s3line"
        Me.s3line.Size = New System.Drawing.Size(42, 21)
        Me.s3line.TabIndex = 63
        '
        's3shot
        '
        Me.s3shot.Location = New System.Drawing.Point(278, 192)
        Me.s3shot.Name = "s3shot"
        Me.s3shot.Size = New System.Drawing.Size(36, 20)
        Me.s3shot.TabIndex = 64
        '
        's3pim
        '
        Me.s3pim.Location = New System.Drawing.Point(364, 192)
        Me.s3pim.Name = "s3pim"
        Me.s3pim.Size = New System.Drawing.Size(42, 20)
        Me.s3pim.TabIndex = 65
        '
        's3plus
        '
        Me.s3plus.Location = New System.Drawing.Point(318, 192)
        Me.s3plus.Name = "s3plus"
        Me.s3plus.Size = New System.Drawing.Size(42, 20)
        Me.s3plus.TabIndex = 66
        '
        's3points
        '
        Me.s3points.Location = New System.Drawing.Point(232, 192)
        Me.s3points.Name = "s3points"
        Me.s3points.Size = New System.Drawing.Size(42, 20)
        Me.s3points.TabIndex = 67
        '
        's3name
        '
        Me.s3name.Location = New System.Drawing.Point(30, 192)
        Me.s3name.Name = "s3name"
        Me.s3name.Size = New System.Drawing.Size(150, 20)
        Me.s3name.TabIndex = 68
        '
        's8line
        '
        Me.s8line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s8line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s8line.Location = New System.Drawing.Point(185, 302)
        Me.s8line.Name = "s8line"
        Me.s8line.Size = New System.Drawing.Size(42, 21)
        Me.s8line.TabIndex = 69
        '
        's8shot
        '
        Me.s8shot.Location = New System.Drawing.Point(278, 302)
        Me.s8shot.Name = "s8shot"
        Me.s8shot.Size = New System.Drawing.Size(36, 20)
        Me.s8shot.TabIndex = 70
        '
        's8pim
        '
        Me.s8pim.Location = New System.Drawing.Point(364, 302)
        Me.s8pim.Name = "s8pim"
        Me.s8pim.Size = New System.Drawing.Size(42, 20)
        Me.s8pim.TabIndex = 71
        '
        's8plus
        '
        Me.s8plus.Location = New System.Drawing.Point(318, 302)
        Me.s8plus.Name = "s8plus"
        Me.s8plus.Size = New System.Drawing.Size(42, 20)
        Me.s8plus.TabIndex = 72
        '
        's8points
        '
        Me.s8points.Location = New System.Drawing.Point(232, 302)
        Me.s8points.Name = "s8points"
        Me.s8points.Size = New System.Drawing.Size(42, 20)
        Me.s8points.TabIndex = 73
        '
        's8name
        '
        Me.s8name.Location = New System.Drawing.Point(30, 302)
        Me.s8name.Name = "s8name"
        Me.s8name.Size = New System.Drawing.Size(150, 20)
        Me.s8name.TabIndex = 74
        '
        's7line
        '
        Me.s7line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s7line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s7line.Location = New System.Drawing.Point(185, 280)
        Me.s7line.Name = "s7line"
        Me.s7line.Size = New System.Drawing.Size(42, 21)
        Me.s7line.TabIndex = 75
        '
        's7shot
        '
        Me.s7shot.Location = New System.Drawing.Point(278, 280)
        Me.s7shot.Name = "s7shot"
        Me.s7shot.Size = New System.Drawing.Size(36, 20)
        Me.s7shot.TabIndex = 76
        '
        's7pim
        '
        Me.s7pim.Location = New System.Drawing.Point(364, 280)
        Me.s7pim.Name = "s7pim"
        Me.s7pim.Size = New System.Drawing.Size(42, 20)
        Me.s7pim.TabIndex = 77
        '
        's7plus
        '
        Me.s7plus.Location = New System.Drawing.Point(318, 280)
        Me.s7plus.Name = "s7plus"
        Me.s7plus.Size = New System.Drawing.Size(42, 20)
        Me.s7plus.TabIndex = 78
        '
        's7points
        '
        Me.s7points.Location = New System.Drawing.Point(232, 280)
        Me.s7points.Name = "s7points"
        Me.s7points.Size = New System.Drawing.Size(42, 20)
        Me.s7points.TabIndex = 79
        '
        's7name
        '
        Me.s7name.Location = New System.Drawing.Point(30, 280)
        Me.s7name.Name = "s7name"
        Me.s7name.Size = New System.Drawing.Size(150, 20)
        Me.s7name.TabIndex = 80
        '
        's6line
        '
        Me.s6line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s6line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s6line.Location = New System.Drawing.Point(185, 258)
        Me.s6line.Name = "s6line"
        Me.s6line.Size = New System.Drawing.Size(42, 21)
        Me.s6line.TabIndex = 81
        '
        's6shot
        '
        Me.s6shot.Location = New System.Drawing.Point(278, 258)
        Me.s6shot.Name = "s6shot"
        Me.s6shot.Size = New System.Drawing.Size(36, 20)
        Me.s6shot.TabIndex = 82
        '
        's6pim
        '
        Me.s6pim.Location = New System.Drawing.Point(364, 258)
        Me.s6pim.Name = "s6pim"
        Me.s6pim.Size = New System.Drawing.Size(42, 20)
        Me.s6pim.TabIndex = 83
        '
        's6plus
        '
        Me.s6plus.Location = New System.Drawing.Point(318, 258)
        Me.s6plus.Name = "s6plus"
        Me.s6plus.Size = New System.Drawing.Size(42, 20)
        Me.s6plus.TabIndex = 84
        '
        's6points
        '
        Me.s6points.Location = New System.Drawing.Point(232, 258)
        Me.s6points.Name = "s6points"
        Me.s6points.Size = New System.Drawing.Size(42, 20)
        Me.s6points.TabIndex = 85
        '
        's6name
        '
        Me.s6name.Location = New System.Drawing.Point(30, 258)
        Me.s6name.Name = "s6name"
        Me.s6name.Size = New System.Drawing.Size(150, 20)
        Me.s6name.TabIndex = 86
        '
        's5line
        '
        Me.s5line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s5line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s5line.Location = New System.Drawing.Point(185, 236)
        Me.s5line.Name = "s5line"
        Me.s5line.Size = New System.Drawing.Size(42, 21)
        Me.s5line.TabIndex = 87
        '
        's5shot
        '
        Me.s5shot.Location = New System.Drawing.Point(278, 236)
        Me.s5shot.Name = "s5shot"
        Me.s5shot.Size = New System.Drawing.Size(36, 20)
        Me.s5shot.TabIndex = 88
        '
        's5pim
        '
        Me.s5pim.Location = New System.Drawing.Point(364, 236)
        Me.s5pim.Name = "s5pim"
        Me.s5pim.Size = New System.Drawing.Size(42, 20)
        Me.s5pim.TabIndex = 89
        '
        's5plus
        '
        Me.s5plus.Location = New System.Drawing.Point(318, 236)
        Me.s5plus.Name = "s5plus"
        Me.s5plus.Size = New System.Drawing.Size(42, 20)
        Me.s5plus.TabIndex = 90
        '
        's5points
        '
        Me.s5points.Location = New System.Drawing.Point(232, 236)
        Me.s5points.Name = "s5points"
        Me.s5points.Size = New System.Drawing.Size(42, 20)
        Me.s5points.TabIndex = 91
        '
        's5name
        '
        Me.s5name.Location = New System.Drawing.Point(30, 236)
        Me.s5name.Name = "s5name"
        Me.s5name.Size = New System.Drawing.Size(150, 20)
        Me.s5name.TabIndex = 92
        '
        's10line
        '
        Me.s10line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s10line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s10line.Location = New System.Drawing.Point(185, 346)
        Me.s10line.Name = "s10line"
        Me.s10line.Size = New System.Drawing.Size(42, 21)
        Me.s10line.TabIndex = 93
        '
        's10shot
        '
        Me.s10shot.Location = New System.Drawing.Point(278, 346)
        Me.s10shot.Name = "s10shot"
        Me.s10shot.Size = New System.Drawing.Size(36, 20)
        Me.s10shot.TabIndex = 94
        '
        's10pim
        '
        Me.s10pim.Location = New System.Drawing.Point(364, 346)
        Me.s10pim.Name = "s10pim"
        Me.s10pim.Size = New System.Drawing.Size(42, 20)
        Me.s10pim.TabIndex = 95
        '
        's10plus
        '
        Me.s10plus.Location = New System.Drawing.Point(318, 346)
        Me.s10plus.Name = "s10plus"
        Me.s10plus.Size = New System.Drawing.Size(42, 20)
        Me.s10plus.TabIndex = 96
        '
        's10points
        '
        Me.s10points.Location = New System.Drawing.Point(232, 346)
        Me.s10points.Name = "s10points"
        Me.s10points.Size = New System.Drawing.Size(42, 20)
        Me.s10points.TabIndex = 97
        '
        's10name
        '
        Me.s10name.Location = New System.Drawing.Point(30, 346)
        Me.s10name.Name = "s10name"
        Me.s10name.Size = New System.Drawing.Size(150, 20)
        Me.s10name.TabIndex = 98
        '
        's9line
        '
        Me.s9line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s9line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s9line.Location = New System.Drawing.Point(185, 324)
        Me.s9line.Name = "s9line"
        Me.s9line.Size = New System.Drawing.Size(42, 21)
        Me.s9line.TabIndex = 99
        '
        's9shot
        '
        Me.s9shot.Location = New System.Drawing.Point(278, 324)
        Me.s9shot.Name = "s9shot"
        Me.s9shot.Size = New System.Drawing.Size(36, 20)
        Me.s9shot.TabIndex = 100
        '
        's9pim
        '
        Me.s9pim.Location = New System.Drawing.Point(364, 324)
        Me.s9pim.Name = "s9pim"
        Me.s9pim.Size = New System.Drawing.Size(42, 20)
        Me.s9pim.TabIndex = 101
        '
        's9plus
        '
        Me.s9plus.Location = New System.Drawing.Point(318, 324)
        Me.s9plus.Name = "s9plus"
        Me.s9plus.Size = New System.Drawing.Size(42, 20)
        Me.s9plus.TabIndex = 102
        '
        's9points
        '
        Me.s9points.Location = New System.Drawing.Point(232, 324)
        Me.s9points.Name = "s9points"
        Me.s9points.Size = New System.Drawing.Size(42, 20)
        Me.s9points.TabIndex = 103
        '
        's9name
        '
        Me.s9name.Location = New System.Drawing.Point(30, 324)
        Me.s9name.Name = "s9name"
        Me.s9name.Size = New System.Drawing.Size(150, 20)
        Me.s9name.TabIndex = 104
        '
        's20line
        '
        Me.s20line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s20line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s20line.Location = New System.Drawing.Point(185, 598)
        Me.s20line.Name = "s20line"
        Me.s20line.Size = New System.Drawing.Size(42, 21)
        Me.s20line.TabIndex = 105
        '
        's20shot
        '
        Me.s20shot.Location = New System.Drawing.Point(278, 598)
        Me.s20shot.Name = "s20shot"
        Me.s20shot.Size = New System.Drawing.Size(36, 20)
        Me.s20shot.TabIndex = 106
        '
        's20pim
        '
        Me.s20pim.Location = New System.Drawing.Point(364, 598)
        Me.s20pim.Name = "s20pim"
        Me.s20pim.Size = New System.Drawing.Size(42, 20)
        Me.s20pim.TabIndex = 107
        '
        's20plus
        '
        Me.s20plus.Location = New System.Drawing.Point(318, 598)
        Me.s20plus.Name = "s20plus"
        Me.s20plus.Size = New System.Drawing.Size(42, 20)
        Me.s20plus.TabIndex = 108
        '
        's20points
        '
        Me.s20points.Location = New System.Drawing.Point(232, 598)
        Me.s20points.Name = "s20points"
        Me.s20points.Size = New System.Drawing.Size(42, 20)
        Me.s20points.TabIndex = 109
        '
        's20name
        '
        Me.s20name.Location = New System.Drawing.Point(30, 598)
        Me.s20name.Name = "s20name"
        Me.s20name.Size = New System.Drawing.Size(150, 20)
        Me.s20name.TabIndex = 110
        '
        's19line
        '
        Me.s19line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s19line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s19line.Location = New System.Drawing.Point(185, 576)
        Me.s19line.Name = "s19line"
        Me.s19line.Size = New System.Drawing.Size(42, 21)
        Me.s19line.TabIndex = 111
        '
        's19shot
        '
        Me.s19shot.Location = New System.Drawing.Point(278, 576)
        Me.s19shot.Name = "s19shot"
        Me.s19shot.Size = New System.Drawing.Size(36, 20)
        Me.s19shot.TabIndex = 112
        '
        's19pim
        '
        Me.s19pim.Location = New System.Drawing.Point(364, 576)
        Me.s19pim.Name = "s19pim"
        Me.s19pim.Size = New System.Drawing.Size(42, 20)
        Me.s19pim.TabIndex = 113
        '
        's19plus
        '
        Me.s19plus.Location = New System.Drawing.Point(318, 576)
        Me.s19plus.Name = "s19plus"
        Me.s19plus.Size = New System.Drawing.Size(42, 20)
        Me.s19plus.TabIndex = 114
        '
        's19points
        '
        Me.s19points.Location = New System.Drawing.Point(232, 576)
        Me.s19points.Name = "s19points"
        Me.s19points.Size = New System.Drawing.Size(42, 20)
        Me.s19points.TabIndex = 115
        '
        's19name
        '
        Me.s19name.Location = New System.Drawing.Point(30, 576)
        Me.s19name.Name = "s19name"
        Me.s19name.Size = New System.Drawing.Size(150, 20)
        Me.s19name.TabIndex = 116
        '
        's18line
        '
        Me.s18line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s18line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s18line.Location = New System.Drawing.Point(185, 554)
        Me.s18line.Name = "s18line"
        Me.s18line.Size = New System.Drawing.Size(42, 21)
        Me.s18line.TabIndex = 117
        '
        's18shot
        '
        Me.s18shot.Location = New System.Drawing.Point(278, 554)
        Me.s18shot.Name = "s18shot"
        Me.s18shot.Size = New System.Drawing.Size(36, 20)
        Me.s18shot.TabIndex = 118
        '
        's18pim
        '
        Me.s18pim.Location = New System.Drawing.Point(364, 554)
        Me.s18pim.Name = "s18pim"
        Me.s18pim.Size = New System.Drawing.Size(42, 20)
        Me.s18pim.TabIndex = 119
        '
        's18plus
        '
        Me.s18plus.Location = New System.Drawing.Point(318, 554)
        Me.s18plus.Name = "s18plus"
        Me.s18plus.Size = New System.Drawing.Size(42, 20)
        Me.s18plus.TabIndex = 120
        '
        's18points
        '
        Me.s18points.Location = New System.Drawing.Point(232, 554)
        Me.s18points.Name = "s18points"
        Me.s18points.Size = New System.Drawing.Size(42, 20)
        Me.s18points.TabIndex = 121
        '
        's18name
        '
        Me.s18name.Location = New System.Drawing.Point(30, 554)
        Me.s18name.Name = "s18name"
        Me.s18name.Size = New System.Drawing.Size(150, 20)
        Me.s18name.TabIndex = 122
        '
        's17line
        '
        Me.s17line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s17line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s17line.Location = New System.Drawing.Point(185, 532)
        Me.s17line.Name = "s17line"
        Me.s17line.Size = New System.Drawing.Size(42, 21)
        Me.s17line.TabIndex = 123
        '
        's17shot
        '
        Me.s17shot.Location = New System.Drawing.Point(278, 532)
        Me.s17shot.Name = "s17shot"
        Me.s17shot.Size = New System.Drawing.Size(36, 20)
        Me.s17shot.TabIndex = 124
        '
        's17pim
        '
        Me.s17pim.Location = New System.Drawing.Point(364, 532)
        Me.s17pim.Name = "s17pim"
        Me.s17pim.Size = New System.Drawing.Size(42, 20)
        Me.s17pim.TabIndex = 125
        '
        's17plus
        '
        Me.s17plus.Location = New System.Drawing.Point(318, 532)
        Me.s17plus.Name = "s17plus"
        Me.s17plus.Size = New System.Drawing.Size(42, 20)
        Me.s17plus.TabIndex = 126
        '
        's17points
        '
        Me.s17points.Location = New System.Drawing.Point(232, 532)
        Me.s17points.Name = "s17points"
        Me.s17points.Size = New System.Drawing.Size(42, 20)
        Me.s17points.TabIndex = 127
        '
        's17name
        '
        Me.s17name.Location = New System.Drawing.Point(30, 532)
        Me.s17name.Name = "s17name"
        Me.s17name.Size = New System.Drawing.Size(150, 20)
        Me.s17name.TabIndex = 128
        '
        's16line
        '
        Me.s16line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s16line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s16line.Location = New System.Drawing.Point(185, 510)
        Me.s16line.Name = "s16line"
        Me.s16line.Size = New System.Drawing.Size(42, 21)
        Me.s16line.TabIndex = 129
        '
        's16shot
        '
        Me.s16shot.Location = New System.Drawing.Point(278, 510)
        Me.s16shot.Name = "s16shot"
        Me.s16shot.Size = New System.Drawing.Size(36, 20)
        Me.s16shot.TabIndex = 130
        '
        's16pim
        '
        Me.s16pim.Location = New System.Drawing.Point(364, 510)
        Me.s16pim.Name = "s16pim"
        Me.s16pim.Size = New System.Drawing.Size(42, 20)
        Me.s16pim.TabIndex = 131
        '
        's16plus
        '
        Me.s16plus.Location = New System.Drawing.Point(318, 510)
        Me.s16plus.Name = "s16plus"
        Me.s16plus.Size = New System.Drawing.Size(42, 20)
        Me.s16plus.TabIndex = 132
        '
        's16points
        '
        Me.s16points.Location = New System.Drawing.Point(232, 510)
        Me.s16points.Name = "s16points"
        Me.s16points.Size = New System.Drawing.Size(42, 20)
        Me.s16points.TabIndex = 133
        '
        's16name
        '
        Me.s16name.Location = New System.Drawing.Point(30, 510)
        Me.s16name.Name = "s16name"
        Me.s16name.Size = New System.Drawing.Size(150, 20)
        Me.s16name.TabIndex = 134
        '
        's15line
        '
        Me.s15line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s15line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s15line.Location = New System.Drawing.Point(185, 488)
        Me.s15line.Name = "s15line"
        Me.s15line.Size = New System.Drawing.Size(42, 21)
        Me.s15line.TabIndex = 135
        '
        's15shot
        '
        Me.s15shot.Location = New System.Drawing.Point(278, 488)
        Me.s15shot.Name = "s15shot"
        Me.s15shot.Size = New System.Drawing.Size(36, 20)
        Me.s15shot.TabIndex = 136
        '
        's15pim
        '
        Me.s15pim.Location = New System.Drawing.Point(364, 488)
        Me.s15pim.Name = "s15pim"
        Me.s15pim.Size = New System.Drawing.Size(42, 20)
        Me.s15pim.TabIndex = 137
        '
        's15plus
        '
        Me.s15plus.Location = New System.Drawing.Point(318, 488)
        Me.s15plus.Name = "s15plus"
        Me.s15plus.Size = New System.Drawing.Size(42, 20)
        Me.s15plus.TabIndex = 138
        '
        's15points
        '
        Me.s15points.Location = New System.Drawing.Point(232, 488)
        Me.s15points.Name = "s15points"
        Me.s15points.Size = New System.Drawing.Size(42, 20)
        Me.s15points.TabIndex = 139
        '
        's15name
        '
        Me.s15name.Location = New System.Drawing.Point(30, 488)
        Me.s15name.Name = "s15name"
        Me.s15name.Size = New System.Drawing.Size(150, 20)
        Me.s15name.TabIndex = 140
        '
        's14line
        '
        Me.s14line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s14line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s14line.Location = New System.Drawing.Point(185, 466)
        Me.s14line.Name = "s14line"
        Me.s14line.Size = New System.Drawing.Size(42, 21)
        Me.s14line.TabIndex = 141
        '
        's14shot
        '
        Me.s14shot.Location = New System.Drawing.Point(278, 466)
        Me.s14shot.Name = "s14shot"
        Me.s14shot.Size = New System.Drawing.Size(36, 20)
        Me.s14shot.TabIndex = 142
        '
        's14pim
        '
        Me.s14pim.Location = New System.Drawing.Point(364, 466)
        Me.s14pim.Name = "s14pim"
        Me.s14pim.Size = New System.Drawing.Size(42, 20)
        Me.s14pim.TabIndex = 143
        '
        's14plus
        '
        Me.s14plus.Location = New System.Drawing.Point(318, 466)
        Me.s14plus.Name = "s14plus"
        Me.s14plus.Size = New System.Drawing.Size(42, 20)
        Me.s14plus.TabIndex = 144
        '
        's14points
        '
        Me.s14points.Location = New System.Drawing.Point(232, 466)
        Me.s14points.Name = "s14points"
        Me.s14points.Size = New System.Drawing.Size(42, 20)
        Me.s14points.TabIndex = 145
        '
        's14name
        '
        Me.s14name.Location = New System.Drawing.Point(30, 466)
        Me.s14name.Name = "s14name"
        Me.s14name.Size = New System.Drawing.Size(150, 20)
        Me.s14name.TabIndex = 146
        '
        's13line
        '
        Me.s13line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s13line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s13line.Location = New System.Drawing.Point(185, 444)
        Me.s13line.Name = "s13line"
        Me.s13line.Size = New System.Drawing.Size(42, 21)
        Me.s13line.TabIndex = 147
        '
        's13shot
        '
        Me.s13shot.Location = New System.Drawing.Point(278, 444)
        Me.s13shot.Name = "s13shot"
        Me.s13shot.Size = New System.Drawing.Size(36, 20)
        Me.s13shot.TabIndex = 148
        '
        's13pim
        '
        Me.s13pim.Location = New System.Drawing.Point(364, 444)
        Me.s13pim.Name = "s13pim"
        Me.s13pim.Size = New System.Drawing.Size(42, 20)
        Me.s13pim.TabIndex = 149
        '
        's13plus
        '
        Me.s13plus.Location = New System.Drawing.Point(318, 444)
        Me.s13plus.Name = "s13plus"
        Me.s13plus.Size = New System.Drawing.Size(42, 20)
        Me.s13plus.TabIndex = 150
        '
        's13points
        '
        Me.s13points.Location = New System.Drawing.Point(232, 444)
        Me.s13points.Name = "s13points"
        Me.s13points.Size = New System.Drawing.Size(42, 20)
        Me.s13points.TabIndex = 151
        '
        's13name
        '
        Me.s13name.Location = New System.Drawing.Point(30, 444)
        Me.s13name.Name = "s13name"
        Me.s13name.Size = New System.Drawing.Size(150, 20)
        Me.s13name.TabIndex = 152
        '
        's12line
        '
        Me.s12line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s12line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s12line.Location = New System.Drawing.Point(185, 422)
        Me.s12line.Name = "s12line"
        Me.s12line.Size = New System.Drawing.Size(42, 21)
        Me.s12line.TabIndex = 153
        '
        's12shot
        '
        Me.s12shot.Location = New System.Drawing.Point(278, 422)
        Me.s12shot.Name = "s12shot"
        Me.s12shot.Size = New System.Drawing.Size(36, 20)
        Me.s12shot.TabIndex = 154
        '
        's12pim
        '
        Me.s12pim.Location = New System.Drawing.Point(364, 422)
        Me.s12pim.Name = "s12pim"
        Me.s12pim.Size = New System.Drawing.Size(42, 20)
        Me.s12pim.TabIndex = 155
        '
        's12plus
        '
        Me.s12plus.Location = New System.Drawing.Point(318, 422)
        Me.s12plus.Name = "s12plus"
        Me.s12plus.Size = New System.Drawing.Size(42, 20)
        Me.s12plus.TabIndex = 156
        '
        's12points
        '
        Me.s12points.Location = New System.Drawing.Point(232, 422)
        Me.s12points.Name = "s12points"
        Me.s12points.Size = New System.Drawing.Size(42, 20)
        Me.s12points.TabIndex = 157
        '
        's12name
        '
        Me.s12name.Location = New System.Drawing.Point(30, 422)
        Me.s12name.Name = "s12name"
        Me.s12name.Size = New System.Drawing.Size(150, 20)
        Me.s12name.TabIndex = 158
        '
        's11line
        '
        Me.s11line.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.s11line.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.s11line.Location = New System.Drawing.Point(185, 400)
        Me.s11line.Name = "s11line"
        Me.s11line.Size = New System.Drawing.Size(42, 21)
        Me.s11line.TabIndex = 159
        '
        's11shot
        '
        Me.s11shot.Location = New System.Drawing.Point(278, 400)
        Me.s11shot.Name = "s11shot"
        Me.s11shot.Size = New System.Drawing.Size(36, 20)
        Me.s11shot.TabIndex = 160
        '
        's11pim
        '
        Me.s11pim.Location = New System.Drawing.Point(364, 400)
        Me.s11pim.Name = "s11pim"
        Me.s11pim.Size = New System.Drawing.Size(42, 20)
        Me.s11pim.TabIndex = 161
        '
        's11plus
        '
        Me.s11plus.Location = New System.Drawing.Point(318, 400)
        Me.s11plus.Name = "s11plus"
        Me.s11plus.Size = New System.Drawing.Size(42, 20)
        Me.s11plus.TabIndex = 162
        '
        's11points
        '
        Me.s11points.Location = New System.Drawing.Point(232, 400)
        Me.s11points.Name = "s11points"
        Me.s11points.Size = New System.Drawing.Size(42, 20)
        Me.s11points.TabIndex = 163
        '
        's11name
        '
        Me.s11name.Location = New System.Drawing.Point(30, 400)
        Me.s11name.Name = "s11name"
        Me.s11name.Size = New System.Drawing.Size(150, 20)
        Me.s11name.TabIndex = 164
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(364, 382)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 165
        Me.Label27.Text = "PIM"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(30, 382)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 166
        Me.Label28.Text = "DEFENSE"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(278, 382)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 167
        Me.Label29.Text = "G%"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(185, 382)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 168
        Me.Label30.Text = "LINE"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(232, 382)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 169
        Me.Label31.Text = "PTS"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(318, 382)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 170
        Me.Label32.Text = "+/-"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(490, 130)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 171
        Me.Label33.Text = "GOALIES"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(642, 130)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 172
        Me.Label34.Text = "SV%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(684, 130)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 173
        Me.Label35.Text = "GP"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(490, 220)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 174
        Me.Label36.Text = "SV% is last season's save percentage; GP its games played."
        '
        'g1gp
        '
        Me.g1gp.Location = New System.Drawing.Point(684, 148)
        Me.g1gp.Name = "g1gp"
        Me.g1gp.Size = New System.Drawing.Size(38, 20)
        Me.g1gp.TabIndex = 175
        '
        'g1name
        '
        Me.g1name.Location = New System.Drawing.Point(490, 148)
        Me.g1name.Name = "g1name"
        Me.g1name.Size = New System.Drawing.Size(148, 20)
        Me.g1name.TabIndex = 176
        '
        'g1save
        '
        Me.g1save.Location = New System.Drawing.Point(642, 148)
        Me.g1save.Name = "g1save"
        Me.g1save.Size = New System.Drawing.Size(38, 20)
        Me.g1save.TabIndex = 177
        '
        'g2save
        '
        Me.g2save.Location = New System.Drawing.Point(642, 170)
        Me.g2save.Name = "g2save"
        Me.g2save.Size = New System.Drawing.Size(38, 20)
        Me.g2save.TabIndex = 178
        '
        'g2gp
        '
        Me.g2gp.Location = New System.Drawing.Point(684, 170)
        Me.g2gp.Name = "g2gp"
        Me.g2gp.Size = New System.Drawing.Size(38, 20)
        Me.g2gp.TabIndex = 179
        '
        'g2name
        '
        Me.g2name.Location = New System.Drawing.Point(490, 170)
        Me.g2name.Name = "g2name"
        Me.g2name.Size = New System.Drawing.Size(148, 20)
        Me.g2name.TabIndex = 180
        '
        'g3save
        '
        Me.g3save.Location = New System.Drawing.Point(642, 192)
        Me.g3save.Name = "g3save"
        Me.g3save.Size = New System.Drawing.Size(38, 20)
        Me.g3save.TabIndex = 181
        '
        'g3gp
        '
        Me.g3gp.Location = New System.Drawing.Point(684, 192)
        Me.g3gp.Name = "g3gp"
        Me.g3gp.Size = New System.Drawing.Size(38, 20)
        Me.g3gp.TabIndex = 182
        '
        'g3name
        '
        Me.g3name.Location = New System.Drawing.Point(490, 192)
        Me.g3name.Name = "g3name"
        Me.g3name.Size = New System.Drawing.Size(148, 20)
        Me.g3name.TabIndex = 183
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(490, 248)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 184
        Me.Label37.Text = "TEAM PP ADJ:"
        '
        'teampp
        '
        Me.teampp.Location = New System.Drawing.Point(590, 245)
        Me.teampp.Name = "teampp"
        Me.teampp.Size = New System.Drawing.Size(40, 20)
        Me.teampp.TabIndex = 185
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(490, 280)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 186
        Me.Label38.Text = "LINE 1: 5 PLAYERS (REQ 5)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(490, 300)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 187
        Me.Label39.Text = "LINE 2: 5 PLAYERS (REQ 5)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(490, 340)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 188
        Me.Label40.Text = "LINE 4: 5 PLAYERS (REQ 5)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(490, 320)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 189
        Me.Label41.Text = "LINE 3: 5 PLAYERS (REQ 5)"
        '
        'backbutton
        '
        Me.backbutton.UseVisualStyleBackColor = True
        Me.backbutton.Location = New System.Drawing.Point(790, 596)
        Me.backbutton.Name = "backbutton"
        Me.backbutton.Size = New System.Drawing.Size(200, 30)
        Me.backbutton.TabIndex = 190
        Me.backbutton.Text = "MAIN MENU"
        '
        'loadbutton
        '
        Me.loadbutton.UseVisualStyleBackColor = True
        Me.loadbutton.Location = New System.Drawing.Point(790, 560)
        Me.loadbutton.Name = "loadbutton"
        Me.loadbutton.Size = New System.Drawing.Size(97, 30)
        Me.loadbutton.TabIndex = 191
        Me.loadbutton.Text = "LOAD TEAM"
        '
        'savebutton
        '
        Me.savebutton.UseVisualStyleBackColor = True
        Me.savebutton.Location = New System.Drawing.Point(893, 560)
        Me.savebutton.Name = "savebutton"
        Me.savebutton.Size = New System.Drawing.Size(97, 30)
        Me.savebutton.TabIndex = 192
        Me.savebutton.Text = "SAVE TEAM"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Visible = False
        Me.Label7.Location = New System.Drawing.Point(420, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 193
        Me.Label7.Text = ""
        '
        'Hiddendatagrid
        '
        Me.Hiddendatagrid.Visible = False
        Me.Hiddendatagrid.AllowUserToAddRows = False
        Me.Hiddendatagrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Skatername, Me.Skpoints, Me.skline, Me.skshot, Me.skplus, Me.skpim, Me.skage, Me.sksortable})
        Me.Hiddendatagrid.Location = New System.Drawing.Point(10, 600)
        Me.Hiddendatagrid.Name = "Hiddendatagrid"
        Me.Hiddendatagrid.Size = New System.Drawing.Size(240, 40)
        Me.Hiddendatagrid.TabIndex = 194
        '
        'ArenaCapacity
        '
        Me.ArenaCapacity.Location = New System.Drawing.Point(110, 96)
        Me.ArenaCapacity.Name = "ArenaCapacity"
        Me.ArenaCapacity.Size = New System.Drawing.Size(70, 20)
        Me.ArenaCapacity.TabIndex = 195
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 196
        Me.Label9.Text = "Arena capacity:"
        '
        'ArenaAttendance
        '
        Me.ArenaAttendance.Location = New System.Drawing.Point(330, 96)
        Me.ArenaAttendance.Name = "ArenaAttendance"
        Me.ArenaAttendance.Size = New System.Drawing.Size(70, 20)
        Me.ArenaAttendance.TabIndex = 197
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(200, 99)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 198
        Me.Label22.Text = "Average attendance:"
        '
        'randomcheck
        '
        Me.randomcheck.AutoSize = True
        Me.randomcheck.UseVisualStyleBackColor = True
        Me.randomcheck.Location = New System.Drawing.Point(490, 370)
        Me.randomcheck.Name = "randomcheck"
        Me.randomcheck.TabIndex = 199
        Me.randomcheck.Text = "Random players"
        '
        'random1
        '
        Me.random1.AutoSize = True
        Me.random1.UseVisualStyleBackColor = True
        Me.random1.Visible = False
        Me.random1.Location = New System.Drawing.Point(10, 151)
        Me.random1.Name = "random1"
        Me.random1.TabIndex = 200
        Me.random1.Text = ""
        '
        'random2
        '
        Me.random2.AutoSize = True
        Me.random2.UseVisualStyleBackColor = True
        Me.random2.Visible = False
        Me.random2.Location = New System.Drawing.Point(10, 173)
        Me.random2.Name = "random2"
        Me.random2.TabIndex = 201
        Me.random2.Text = ""
        '
        'random3
        '
        Me.random3.AutoSize = True
        Me.random3.UseVisualStyleBackColor = True
        Me.random3.Visible = False
        Me.random3.Location = New System.Drawing.Point(10, 195)
        Me.random3.Name = "random3"
        Me.random3.TabIndex = 202
        Me.random3.Text = ""
        '
        'random4
        '
        Me.random4.AutoSize = True
        Me.random4.UseVisualStyleBackColor = True
        Me.random4.Visible = False
        Me.random4.Location = New System.Drawing.Point(10, 217)
        Me.random4.Name = "random4"
        Me.random4.TabIndex = 203
        Me.random4.Text = ""
        '
        'random5
        '
        Me.random5.AutoSize = True
        Me.random5.UseVisualStyleBackColor = True
        Me.random5.Visible = False
        Me.random5.Location = New System.Drawing.Point(10, 239)
        Me.random5.Name = "random5"
        Me.random5.TabIndex = 204
        Me.random5.Text = ""
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        Me.CheckBox6.Location = New System.Drawing.Point(600, 418)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.TabIndex = 205
        Me.CheckBox6.Text = ""
        '
        'random9
        '
        Me.random9.AutoSize = True
        Me.random9.UseVisualStyleBackColor = True
        Me.random9.Visible = False
        Me.random9.Location = New System.Drawing.Point(10, 327)
        Me.random9.Name = "random9"
        Me.random9.TabIndex = 206
        Me.random9.Text = ""
        '
        'random8
        '
        Me.random8.AutoSize = True
        Me.random8.UseVisualStyleBackColor = True
        Me.random8.Visible = False
        Me.random8.Location = New System.Drawing.Point(10, 305)
        Me.random8.Name = "random8"
        Me.random8.TabIndex = 207
        Me.random8.Text = ""
        '
        'random7
        '
        Me.random7.AutoSize = True
        Me.random7.UseVisualStyleBackColor = True
        Me.random7.Visible = False
        Me.random7.Location = New System.Drawing.Point(10, 283)
        Me.random7.Name = "random7"
        Me.random7.TabIndex = 208
        Me.random7.Text = ""
        '
        'random6
        '
        Me.random6.AutoSize = True
        Me.random6.UseVisualStyleBackColor = True
        Me.random6.Visible = False
        Me.random6.Location = New System.Drawing.Point(10, 261)
        Me.random6.Name = "random6"
        Me.random6.TabIndex = 209
        Me.random6.Text = ""
        '
        'random20
        '
        Me.random20.AutoSize = True
        Me.random20.UseVisualStyleBackColor = True
        Me.random20.Visible = False
        Me.random20.Location = New System.Drawing.Point(10, 601)
        Me.random20.Name = "random20"
        Me.random20.TabIndex = 210
        Me.random20.Text = ""
        '
        'random19
        '
        Me.random19.AutoSize = True
        Me.random19.UseVisualStyleBackColor = True
        Me.random19.Visible = False
        Me.random19.Location = New System.Drawing.Point(10, 579)
        Me.random19.Name = "random19"
        Me.random19.TabIndex = 211
        Me.random19.Text = ""
        '
        'random18
        '
        Me.random18.AutoSize = True
        Me.random18.UseVisualStyleBackColor = True
        Me.random18.Visible = False
        Me.random18.Location = New System.Drawing.Point(10, 557)
        Me.random18.Name = "random18"
        Me.random18.TabIndex = 212
        Me.random18.Text = ""
        '
        'random17
        '
        Me.random17.AutoSize = True
        Me.random17.UseVisualStyleBackColor = True
        Me.random17.Visible = False
        Me.random17.Location = New System.Drawing.Point(10, 535)
        Me.random17.Name = "random17"
        Me.random17.TabIndex = 213
        Me.random17.Text = ""
        '
        'random16
        '
        Me.random16.AutoSize = True
        Me.random16.UseVisualStyleBackColor = True
        Me.random16.Visible = False
        Me.random16.Location = New System.Drawing.Point(10, 513)
        Me.random16.Name = "random16"
        Me.random16.TabIndex = 214
        Me.random16.Text = ""
        '
        'random15
        '
        Me.random15.AutoSize = True
        Me.random15.UseVisualStyleBackColor = True
        Me.random15.Visible = False
        Me.random15.Location = New System.Drawing.Point(10, 491)
        Me.random15.Name = "random15"
        Me.random15.TabIndex = 215
        Me.random15.Text = ""
        '
        'random14
        '
        Me.random14.AutoSize = True
        Me.random14.UseVisualStyleBackColor = True
        Me.random14.Visible = False
        Me.random14.Location = New System.Drawing.Point(10, 469)
        Me.random14.Name = "random14"
        Me.random14.TabIndex = 216
        Me.random14.Text = ""
        '
        'random13
        '
        Me.random13.AutoSize = True
        Me.random13.UseVisualStyleBackColor = True
        Me.random13.Visible = False
        Me.random13.Location = New System.Drawing.Point(10, 447)
        Me.random13.Name = "random13"
        Me.random13.TabIndex = 217
        Me.random13.Text = ""
        '
        'random12
        '
        Me.random12.AutoSize = True
        Me.random12.UseVisualStyleBackColor = True
        Me.random12.Visible = False
        Me.random12.Location = New System.Drawing.Point(10, 425)
        Me.random12.Name = "random12"
        Me.random12.TabIndex = 218
        Me.random12.Text = ""
        '
        'random11
        '
        Me.random11.AutoSize = True
        Me.random11.UseVisualStyleBackColor = True
        Me.random11.Visible = False
        Me.random11.Location = New System.Drawing.Point(10, 403)
        Me.random11.Name = "random11"
        Me.random11.TabIndex = 219
        Me.random11.Text = ""
        '
        'random10
        '
        Me.random10.AutoSize = True
        Me.random10.UseVisualStyleBackColor = True
        Me.random10.Visible = False
        Me.random10.Location = New System.Drawing.Point(10, 349)
        Me.random10.Name = "random10"
        Me.random10.TabIndex = 220
        Me.random10.Text = ""
        '
        'randomg3
        '
        Me.randomg3.AutoSize = True
        Me.randomg3.UseVisualStyleBackColor = True
        Me.randomg3.Visible = False
        Me.randomg3.Location = New System.Drawing.Point(470, 195)
        Me.randomg3.Name = "randomg3"
        Me.randomg3.TabIndex = 221
        Me.randomg3.Text = ""
        '
        'randomg2
        '
        Me.randomg2.AutoSize = True
        Me.randomg2.UseVisualStyleBackColor = True
        Me.randomg2.Visible = False
        Me.randomg2.Location = New System.Drawing.Point(470, 173)
        Me.randomg2.Name = "randomg2"
        Me.randomg2.TabIndex = 222
        Me.randomg2.Text = ""
        '
        'randomg1
        '
        Me.randomg1.AutoSize = True
        Me.randomg1.UseVisualStyleBackColor = True
        Me.randomg1.Visible = False
        Me.randomg1.Location = New System.Drawing.Point(470, 151)
        Me.randomg1.Name = "randomg1"
        Me.randomg1.TabIndex = 223
        Me.randomg1.Text = ""
        '
        'randomtop
        '
        Me.randomtop.AutoSize = True
        Me.randomtop.UseVisualStyleBackColor = True
        Me.randomtop.Visible = False
        Me.randomtop.Location = New System.Drawing.Point(490, 395)
        Me.randomtop.Name = "randomtop"
        Me.randomtop.TabIndex = 224
        Me.randomtop.Text = "All forwards"
        '
        'randombot
        '
        Me.randombot.AutoSize = True
        Me.randombot.UseVisualStyleBackColor = True
        Me.randombot.Visible = False
        Me.randombot.Location = New System.Drawing.Point(600, 395)
        Me.randombot.Name = "randombot"
        Me.randombot.TabIndex = 225
        Me.randombot.Text = "All defense"
        '
        'randomgs
        '
        Me.randomgs.AutoSize = True
        Me.randomgs.UseVisualStyleBackColor = True
        Me.randomgs.Visible = False
        Me.randomgs.Location = New System.Drawing.Point(490, 418)
        Me.randomgs.Name = "randomgs"
        Me.randomgs.TabIndex = 226
        Me.randomgs.Text = "All goalies"
        '
        'randomtype
        '
        Me.randomtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.randomtype.Visible = False
        Me.randomtype.Items.AddRange(New Object() {"Ratings", "Ratings and names", "Ages", "Names and ages", "Ratings and ages", "Names", "Ratings, names and ages"})
        Me.randomtype.Location = New System.Drawing.Point(490, 443)
        Me.randomtype.Name = "randomtype"
        Me.randomtype.Size = New System.Drawing.Size(220, 21)
        Me.randomtype.TabIndex = 227
        '
        'Randomaction
        '
        Me.Randomaction.UseVisualStyleBackColor = True
        Me.Randomaction.Visible = False
        Me.Randomaction.Location = New System.Drawing.Point(490, 470)
        Me.Randomaction.Name = "Randomaction"
        Me.Randomaction.Size = New System.Drawing.Size(150, 25)
        Me.Randomaction.TabIndex = 228
        Me.Randomaction.Text = "RANDOMIZE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 229
        Me.Label1.Text = "TEAM EDITOR"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(650, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 230
        Me.Label23.Text = "League level:"
        '
        'Playlevel
        '
        Me.Playlevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Playlevel.Items.AddRange(New Object() {"NHL", "AAA/AHL/KHL", "AA/ECHL/Jrs", "A/FHL/NCAA", "ACHA", "High School"})
        Me.Playlevel.Location = New System.Drawing.Point(750, 68)
        Me.Playlevel.Name = "Playlevel"
        Me.Playlevel.Size = New System.Drawing.Size(110, 21)
        Me.Playlevel.TabIndex = 231
        '
        'roadPanel
        '
        Me.roadPanel.Controls.Add(Me.roadcolors)
        Me.roadPanel.Controls.Add(Me.roadaccent)
        Me.roadPanel.Controls.Add(Me.RcolorB)
        Me.roadPanel.Controls.Add(Me.RcolorG)
        Me.roadPanel.Controls.Add(Me.RcolorR)
        Me.roadPanel.Controls.Add(Me.Label25)
        Me.roadPanel.Controls.Add(Me.RsweatB)
        Me.roadPanel.Controls.Add(Me.RsweatG)
        Me.roadPanel.Controls.Add(Me.RsweatR)
        Me.roadPanel.Controls.Add(Me.Label26)
        Me.roadPanel.Controls.Add(Me.Vsweat)
        Me.roadPanel.Controls.Add(Me.Vnumber)
        Me.roadPanel.Controls.Add(Me.RaccentB)
        Me.roadPanel.Controls.Add(Me.RaccentG)
        Me.roadPanel.Controls.Add(Me.RaccentR)
        Me.roadPanel.Controls.Add(Me.Label24)
        Me.roadPanel.Controls.Add(Me.Vaccent)
        Me.roadPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.roadPanel.Visible = False
        Me.roadPanel.Location = New System.Drawing.Point(790, 160)
        Me.roadPanel.Name = "roadPanel"
        Me.roadPanel.Size = New System.Drawing.Size(200, 200)
        Me.roadPanel.TabIndex = 232
        '
        'homePanel
        '
        Me.homePanel.Controls.Add(Me.HcolorB)
        Me.homePanel.Controls.Add(Me.HcolorG)
        Me.homePanel.Controls.Add(Me.HcolorR)
        Me.homePanel.Controls.Add(Me.HsweatB)
        Me.homePanel.Controls.Add(Me.HsweatG)
        Me.homePanel.Controls.Add(Me.HsweatR)
        Me.homePanel.Controls.Add(Me.HaccentB)
        Me.homePanel.Controls.Add(Me.HaccentG)
        Me.homePanel.Controls.Add(Me.HaccentR)
        Me.homePanel.Controls.Add(Me.Label10)
        Me.homePanel.Controls.Add(Me.Label42)
        Me.homePanel.Controls.Add(Me.Hsweat)
        Me.homePanel.Controls.Add(Me.Hnumber)
        Me.homePanel.Controls.Add(Me.Label43)
        Me.homePanel.Controls.Add(Me.Haccent)
        Me.homePanel.Controls.Add(Me.homecolors)
        Me.homePanel.Controls.Add(Me.homeaccent)
        Me.homePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.homePanel.Visible = False
        Me.homePanel.Location = New System.Drawing.Point(790, 160)
        Me.homePanel.Name = "homePanel"
        Me.homePanel.Size = New System.Drawing.Size(200, 200)
        Me.homePanel.TabIndex = 233
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 234
        Me.Label10.Text = "Sweater"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(5, 41)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 235
        Me.Label42.Text = "Numbers"
        '
        'Hsweat
        '
        Me.Hsweat.UseVisualStyleBackColor = True
        Me.Hsweat.Location = New System.Drawing.Point(170, 7)
        Me.Hsweat.Name = "Hsweat"
        Me.Hsweat.Size = New System.Drawing.Size(25, 22)
        Me.Hsweat.TabIndex = 236
        Me.Hsweat.Text = "..."
        '
        'Hnumber
        '
        Me.Hnumber.UseVisualStyleBackColor = True
        Me.Hnumber.Location = New System.Drawing.Point(170, 37)
        Me.Hnumber.Name = "Hnumber"
        Me.Hnumber.Size = New System.Drawing.Size(25, 22)
        Me.Hnumber.TabIndex = 237
        Me.Hnumber.Text = "..."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 71)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 238
        Me.Label43.Text = "Accent"
        '
        'Haccent
        '
        Me.Haccent.UseVisualStyleBackColor = True
        Me.Haccent.Location = New System.Drawing.Point(170, 67)
        Me.Haccent.Name = "Haccent"
        Me.Haccent.Size = New System.Drawing.Size(25, 22)
        Me.Haccent.TabIndex = 239
        Me.Haccent.Text = "..."
        '
        'homecolors
        '
        Me.homecolors.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homecolors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.homecolors.Location = New System.Drawing.Point(5, 100)
        Me.homecolors.Name = "homecolors"
        Me.homecolors.Size = New System.Drawing.Size(188, 50)
        Me.homecolors.TabIndex = 240
        Me.homecolors.Text = ""
        '
        'homeaccent
        '
        Me.homeaccent.Location = New System.Drawing.Point(5, 155)
        Me.homeaccent.Name = "homeaccent"
        Me.homeaccent.Size = New System.Drawing.Size(188, 14)
        Me.homeaccent.TabIndex = 241
        Me.homeaccent.Text = ""
        '
        'thirdPanel
        '
        Me.thirdPanel.Controls.Add(Me.Label8)
        Me.thirdPanel.Controls.Add(Me.Label12)
        Me.thirdPanel.Controls.Add(Me.Tsweat)
        Me.thirdPanel.Controls.Add(Me.Tnumber)
        Me.thirdPanel.Controls.Add(Me.Label13)
        Me.thirdPanel.Controls.Add(Me.Taccent)
        Me.thirdPanel.Controls.Add(Me.thirdcolors)
        Me.thirdPanel.Controls.Add(Me.thirdaccent)
        Me.thirdPanel.Controls.Add(Me.TsweatR)
        Me.thirdPanel.Controls.Add(Me.TaccentR)
        Me.thirdPanel.Controls.Add(Me.TaccentG)
        Me.thirdPanel.Controls.Add(Me.TaccentB)
        Me.thirdPanel.Controls.Add(Me.TsweatG)
        Me.thirdPanel.Controls.Add(Me.TsweatB)
        Me.thirdPanel.Controls.Add(Me.TcolorR)
        Me.thirdPanel.Controls.Add(Me.TcolorG)
        Me.thirdPanel.Controls.Add(Me.TcolorB)
        Me.thirdPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.thirdPanel.Visible = False
        Me.thirdPanel.Location = New System.Drawing.Point(790, 160)
        Me.thirdPanel.Name = "thirdPanel"
        Me.thirdPanel.Size = New System.Drawing.Size(200, 200)
        Me.thirdPanel.TabIndex = 242
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "Sweater"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 244
        Me.Label12.Text = "Numbers"
        '
        'Tsweat
        '
        Me.Tsweat.UseVisualStyleBackColor = True
        Me.Tsweat.Location = New System.Drawing.Point(170, 7)
        Me.Tsweat.Name = "Tsweat"
        Me.Tsweat.Size = New System.Drawing.Size(25, 22)
        Me.Tsweat.TabIndex = 245
        Me.Tsweat.Text = "..."
        '
        'Tnumber
        '
        Me.Tnumber.UseVisualStyleBackColor = True
        Me.Tnumber.Location = New System.Drawing.Point(170, 37)
        Me.Tnumber.Name = "Tnumber"
        Me.Tnumber.Size = New System.Drawing.Size(25, 22)
        Me.Tnumber.TabIndex = 246
        Me.Tnumber.Text = "..."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 247
        Me.Label13.Text = "Accent"
        '
        'Taccent
        '
        Me.Taccent.UseVisualStyleBackColor = True
        Me.Taccent.Location = New System.Drawing.Point(170, 67)
        Me.Taccent.Name = "Taccent"
        Me.Taccent.Size = New System.Drawing.Size(25, 22)
        Me.Taccent.TabIndex = 248
        Me.Taccent.Text = "..."
        '
        'thirdcolors
        '
        Me.thirdcolors.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.thirdcolors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.thirdcolors.Location = New System.Drawing.Point(5, 100)
        Me.thirdcolors.Name = "thirdcolors"
        Me.thirdcolors.Size = New System.Drawing.Size(188, 50)
        Me.thirdcolors.TabIndex = 249
        Me.thirdcolors.Text = ""
        '
        'thirdaccent
        '
        Me.thirdaccent.Location = New System.Drawing.Point(5, 155)
        Me.thirdaccent.Name = "thirdaccent"
        Me.thirdaccent.Size = New System.Drawing.Size(188, 14)
        Me.thirdaccent.TabIndex = 250
        Me.thirdaccent.Text = ""
        '
        'TsweatR
        '
        Me.TsweatR.Location = New System.Drawing.Point(62, 8)
        Me.TsweatR.Name = "TsweatR"
        Me.TsweatR.Size = New System.Drawing.Size(32, 20)
        Me.TsweatR.TabIndex = 251
        Me.TsweatR.Text = "255"
        '
        'TaccentR
        '
        Me.TaccentR.Location = New System.Drawing.Point(62, 68)
        Me.TaccentR.Name = "TaccentR"
        Me.TaccentR.Size = New System.Drawing.Size(32, 20)
        Me.TaccentR.TabIndex = 252
        Me.TaccentR.Text = "125"
        '
        'TaccentG
        '
        Me.TaccentG.Location = New System.Drawing.Point(98, 68)
        Me.TaccentG.Name = "TaccentG"
        Me.TaccentG.Size = New System.Drawing.Size(32, 20)
        Me.TaccentG.TabIndex = 253
        Me.TaccentG.Text = "125"
        '
        'TaccentB
        '
        Me.TaccentB.Location = New System.Drawing.Point(134, 68)
        Me.TaccentB.Name = "TaccentB"
        Me.TaccentB.Size = New System.Drawing.Size(32, 20)
        Me.TaccentB.TabIndex = 254
        Me.TaccentB.Text = "125"
        '
        'TsweatG
        '
        Me.TsweatG.Location = New System.Drawing.Point(98, 8)
        Me.TsweatG.Name = "TsweatG"
        Me.TsweatG.Size = New System.Drawing.Size(32, 20)
        Me.TsweatG.TabIndex = 255
        Me.TsweatG.Text = "255"
        '
        'TsweatB
        '
        Me.TsweatB.Location = New System.Drawing.Point(134, 8)
        Me.TsweatB.Name = "TsweatB"
        Me.TsweatB.Size = New System.Drawing.Size(32, 20)
        Me.TsweatB.TabIndex = 256
        Me.TsweatB.Text = "255"
        '
        'TcolorR
        '
        Me.TcolorR.Location = New System.Drawing.Point(62, 38)
        Me.TcolorR.Name = "TcolorR"
        Me.TcolorR.Size = New System.Drawing.Size(32, 20)
        Me.TcolorR.TabIndex = 257
        Me.TcolorR.Text = "0"
        '
        'TcolorG
        '
        Me.TcolorG.Location = New System.Drawing.Point(98, 38)
        Me.TcolorG.Name = "TcolorG"
        Me.TcolorG.Size = New System.Drawing.Size(32, 20)
        Me.TcolorG.TabIndex = 258
        Me.TcolorG.Text = "0"
        '
        'TcolorB
        '
        Me.TcolorB.Location = New System.Drawing.Point(134, 38)
        Me.TcolorB.Name = "TcolorB"
        Me.TcolorB.Size = New System.Drawing.Size(32, 20)
        Me.TcolorB.TabIndex = 259
        Me.TcolorB.Text = "0"
        '
        'HasThird
        '
        Me.HasThird.AutoSize = True
        Me.HasThird.UseVisualStyleBackColor = True
        Me.HasThird.Location = New System.Drawing.Point(920, 132)
        Me.HasThird.Name = "HasThird"
        Me.HasThird.TabIndex = 260
        Me.HasThird.Text = "Third jersey"
        '
        'jerseySelector
        '
        Me.jerseySelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.jerseySelector.Location = New System.Drawing.Point(790, 130)
        Me.jerseySelector.Name = "jerseySelector"
        Me.jerseySelector.Size = New System.Drawing.Size(120, 21)
        Me.jerseySelector.TabIndex = 261
        '
        'DraftClassPanel
        '
        Me.DraftClassPanel.Controls.Add(Me.Button1)
        Me.DraftClassPanel.Controls.Add(Me.Label44)
        Me.DraftClassPanel.Controls.Add(Me.Label14)
        Me.DraftClassPanel.Controls.Add(Me.TabControl1)
        Me.DraftClassPanel.Visible = False
        Me.DraftClassPanel.Location = New System.Drawing.Point(0, 0)
        Me.DraftClassPanel.Name = "DraftClassPanel"
        Me.DraftClassPanel.Size = New System.Drawing.Size(1000, 640)
        Me.DraftClassPanel.TabIndex = 262
        '
        'Button1
        '
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Location = New System.Drawing.Point(790, 596)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(200, 30)
        Me.Button1.TabIndex = 263
        Me.Button1.Text = "MAIN MENU"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(10, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 264
        Me.Label44.Text = "DRAFT CLASS / PLAYER POOL CREATOR"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 265
        Me.Label14.Text = "Generate a class of random players, edit any of them, then save it as a free agent file (.xegf)."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(980, 530)
        Me.TabControl1.TabIndex = 266
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DraftClassLeagueLevel)
        Me.TabPage1.Controls.Add(Me.DraftClassSeasonLength)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.DraftClassName)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.goaliecount)
        Me.TabPage1.Controls.Add(Me.skatercount)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Agecheck)
        Me.TabPage1.Controls.Add(Me.hiAge)
        Me.TabPage1.Controls.Add(Me.ToLabel)
        Me.TabPage1.Controls.Add(Me.lowAge)
        Me.TabPage1.Controls.Add(Me.Agerange)
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(972, 504)
        Me.TabPage1.TabIndex = 267
        Me.TabPage1.Text = "SETTINGS"
        '
        'DraftClassLeagueLevel
        '
        Me.DraftClassLeagueLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DraftClassLeagueLevel.Items.AddRange(New Object() {"NHL", "AAA/AHL/KHL", "AA/ECHL/Jrs", "A/FHL/NCAA", "ACHA", "High School"})
        Me.DraftClassLeagueLevel.Location = New System.Drawing.Point(140, 50)
        Me.DraftClassLeagueLevel.Name = "DraftClassLeagueLevel"
        Me.DraftClassLeagueLevel.Size = New System.Drawing.Size(130, 21)
        Me.DraftClassLeagueLevel.TabIndex = 268
        '
        'DraftClassSeasonLength
        '
        Me.DraftClassSeasonLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DraftClassSeasonLength.Items.AddRange(New Object() {"82", "76", "72", "68", "56", "40", "16", "10"})
        Me.DraftClassSeasonLength.Location = New System.Drawing.Point(140, 80)
        Me.DraftClassSeasonLength.Name = "DraftClassSeasonLength"
        Me.DraftClassSeasonLength.Size = New System.Drawing.Size(70, 21)
        Me.DraftClassSeasonLength.TabIndex = 269
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(20, 213)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 270
        Me.Label50.Text = "The players appear on the PLAYERS tab, where a click on a player edits him."
        '
        'DraftClassName
        '
        Me.DraftClassName.Location = New System.Drawing.Point(140, 20)
        Me.DraftClassName.Name = "DraftClassName"
        Me.DraftClassName.Size = New System.Drawing.Size(200, 20)
        Me.DraftClassName.TabIndex = 271
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 143)
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 272
        Me.Label49.Text = "Goalies:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(20, 113)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 273
        Me.Label48.Text = "Skaters:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(20, 83)
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 274
        Me.Label47.Text = "Season length:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(20, 53)
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 275
        Me.Label46.Text = "League level:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(20, 23)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 276
        Me.Label45.Text = "Class name:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.skaterClassTable)
        Me.TabPage2.Controls.Add(Me.goalieClassTable)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.DCPlayerName)
        Me.TabPage2.Controls.Add(Me.ComboBoxPM)
        Me.TabPage2.Controls.Add(Me.ComboBoxGadj)
        Me.TabPage2.Controls.Add(Me.FieldPIM)
        Me.TabPage2.Controls.Add(Me.fieldPTSgp)
        Me.TabPage2.Controls.Add(Me.keyPIM)
        Me.TabPage2.Controls.Add(Me.keyPM)
        Me.TabPage2.Controls.Add(Me.keyGadj)
        Me.TabPage2.Controls.Add(Me.keyPTSgp)
        Me.TabPage2.Controls.Add(Me.DCrandomizeStats)
        Me.TabPage2.Controls.Add(Me.DCrandomizeName)
        Me.TabPage2.Controls.Add(Me.DCrandomizer)
        Me.TabPage2.Controls.Add(Me.ComboBoxAge)
        Me.TabPage2.Controls.Add(Me.keyage)
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(972, 504)
        Me.TabPage2.TabIndex = 277
        Me.TabPage2.Text = "PLAYERS"
        '
        'goaliecount
        '
        Me.goaliecount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.goaliecount.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.goaliecount.Location = New System.Drawing.Point(140, 140)
        Me.goaliecount.Name = "goaliecount"
        Me.goaliecount.Size = New System.Drawing.Size(70, 21)
        Me.goaliecount.TabIndex = 278
        '
        'skatercount
        '
        Me.skatercount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.skatercount.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150"})
        Me.skatercount.Location = New System.Drawing.Point(140, 110)
        Me.skatercount.Name = "skatercount"
        Me.skatercount.Size = New System.Drawing.Size(70, 21)
        Me.skatercount.TabIndex = 279
        '
        'Button2
        '
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Location = New System.Drawing.Point(20, 240)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(200, 30)
        Me.Button2.TabIndex = 280
        Me.Button2.Text = "GENERATE PLAYERS"
        '
        'skaterClassTable
        '
        Me.skaterClassTable.AllowUserToAddRows = False
        Me.skaterClassTable.AllowUserToDeleteRows = False
        Me.skaterClassTable.ReadOnly = True
        Me.skaterClassTable.MultiSelect = False
        Me.skaterClassTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.skaterClassTable.RowHeadersVisible = False
        Me.skaterClassTable.Visible = False
        Me.skaterClassTable.Location = New System.Drawing.Point(10, 10)
        Me.skaterClassTable.Name = "skaterClassTable"
        Me.skaterClassTable.Size = New System.Drawing.Size(380, 480)
        Me.skaterClassTable.TabIndex = 281
        '
        'goalieClassTable
        '
        Me.goalieClassTable.AllowUserToAddRows = False
        Me.goalieClassTable.AllowUserToDeleteRows = False
        Me.goalieClassTable.ReadOnly = True
        Me.goalieClassTable.MultiSelect = False
        Me.goalieClassTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.goalieClassTable.RowHeadersVisible = False
        Me.goalieClassTable.Visible = False
        Me.goalieClassTable.Location = New System.Drawing.Point(400, 10)
        Me.goalieClassTable.Name = "goalieClassTable"
        Me.goalieClassTable.Size = New System.Drawing.Size(290, 240)
        Me.goalieClassTable.TabIndex = 282
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Visible = False
        Me.Label51.Location = New System.Drawing.Point(400, 265)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 283
        Me.Label51.Text = "Click a player to edit him; click him again to close."
        '
        'Button3
        '
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        Me.Button3.Location = New System.Drawing.Point(400, 290)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(200, 30)
        Me.Button3.TabIndex = 284
        Me.Button3.Text = "SAVE DRAFT CLASS"
        '
        'DCPlayerName
        '
        Me.DCPlayerName.Visible = False
        Me.DCPlayerName.Location = New System.Drawing.Point(710, 10)
        Me.DCPlayerName.Name = "DCPlayerName"
        Me.DCPlayerName.Size = New System.Drawing.Size(200, 20)
        Me.DCPlayerName.TabIndex = 285
        '
        'ComboBoxPM
        '
        Me.ComboBoxPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPM.Visible = False
        Me.ComboBoxPM.Items.AddRange(New Object() {"-41", "-40", "-39", "-38", "-37", "-36", "-35", "-34", "-33", "-32", "-31", "-30", "-29", "-28", "-27", "-26", "-25", "-24", "-23", "-22", "-21", "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.ComboBoxPM.Location = New System.Drawing.Point(760, 100)
        Me.ComboBoxPM.Name = "ComboBoxPM"
        Me.ComboBoxPM.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxPM.TabIndex = 286
        '
        'ComboBoxGadj
        '
        Me.ComboBoxGadj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGadj.Visible = False
        Me.ComboBoxGadj.Location = New System.Drawing.Point(760, 70)
        Me.ComboBoxGadj.Name = "ComboBoxGadj"
        Me.ComboBoxGadj.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxGadj.TabIndex = 287
        '
        'FieldPIM
        '
        Me.FieldPIM.Visible = False
        Me.FieldPIM.Location = New System.Drawing.Point(760, 130)
        Me.FieldPIM.Name = "FieldPIM"
        Me.FieldPIM.Size = New System.Drawing.Size(50, 20)
        Me.FieldPIM.TabIndex = 288
        '
        'fieldPTSgp
        '
        Me.fieldPTSgp.Visible = False
        Me.fieldPTSgp.Location = New System.Drawing.Point(760, 40)
        Me.fieldPTSgp.Name = "fieldPTSgp"
        Me.fieldPTSgp.Size = New System.Drawing.Size(50, 20)
        Me.fieldPTSgp.TabIndex = 289
        '
        'keyPIM
        '
        Me.keyPIM.AutoSize = True
        Me.keyPIM.Visible = False
        Me.keyPIM.Location = New System.Drawing.Point(710, 133)
        Me.keyPIM.Name = "keyPIM"
        Me.keyPIM.TabIndex = 290
        Me.keyPIM.Text = "PIM"
        '
        'keyPM
        '
        Me.keyPM.AutoSize = True
        Me.keyPM.Visible = False
        Me.keyPM.Location = New System.Drawing.Point(710, 103)
        Me.keyPM.Name = "keyPM"
        Me.keyPM.TabIndex = 291
        Me.keyPM.Text = "+/-"
        '
        'keyGadj
        '
        Me.keyGadj.AutoSize = True
        Me.keyGadj.Visible = False
        Me.keyGadj.Location = New System.Drawing.Point(710, 73)
        Me.keyGadj.Name = "keyGadj"
        Me.keyGadj.TabIndex = 292
        Me.keyGadj.Text = "G%"
        '
        'keyPTSgp
        '
        Me.keyPTSgp.AutoSize = True
        Me.keyPTSgp.Visible = False
        Me.keyPTSgp.Location = New System.Drawing.Point(710, 43)
        Me.keyPTSgp.Name = "keyPTSgp"
        Me.keyPTSgp.TabIndex = 293
        Me.keyPTSgp.Text = "PTS"
        '
        'DCrandomizeStats
        '
        Me.DCrandomizeStats.AutoSize = True
        Me.DCrandomizeStats.UseVisualStyleBackColor = True
        Me.DCrandomizeStats.Visible = False
        Me.DCrandomizeStats.Location = New System.Drawing.Point(710, 218)
        Me.DCrandomizeStats.Name = "DCrandomizeStats"
        Me.DCrandomizeStats.TabIndex = 294
        Me.DCrandomizeStats.Text = "Random stats"
        '
        'DCrandomizeName
        '
        Me.DCrandomizeName.AutoSize = True
        Me.DCrandomizeName.UseVisualStyleBackColor = True
        Me.DCrandomizeName.Visible = False
        Me.DCrandomizeName.Location = New System.Drawing.Point(710, 195)
        Me.DCrandomizeName.Name = "DCrandomizeName"
        Me.DCrandomizeName.TabIndex = 295
        Me.DCrandomizeName.Text = "Random name"
        '
        'DCrandomizer
        '
        Me.DCrandomizer.UseVisualStyleBackColor = True
        Me.DCrandomizer.Visible = False
        Me.DCrandomizer.Location = New System.Drawing.Point(710, 245)
        Me.DCrandomizer.Name = "DCrandomizer"
        Me.DCrandomizer.Size = New System.Drawing.Size(120, 28)
        Me.DCrandomizer.TabIndex = 296
        Me.DCrandomizer.Text = "RANDOMIZE"
        '
        'Button4
        '
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Location = New System.Drawing.Point(790, 370)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(200, 25)
        Me.Button4.TabIndex = 297
        Me.Button4.Text = "CENTER ICE LOGO"
        '
        'centericepanel
        '
        Me.centericepanel.Controls.Add(Me.Button7)
        Me.centericepanel.Controls.Add(Me.Button6)
        Me.centericepanel.Controls.Add(Me.Button5)
        Me.centericepanel.Controls.Add(Me.Label53)
        Me.centericepanel.Controls.Add(Me.Label52)
        Me.centericepanel.Controls.Add(Me.centerIceImage)
        Me.centericepanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.centericepanel.Visible = False
        Me.centericepanel.Location = New System.Drawing.Point(-1, 130)
        Me.centericepanel.Name = "centericepanel"
        Me.centericepanel.Size = New System.Drawing.Size(1002, 320)
        Me.centericepanel.TabIndex = 298
        '
        'Button7
        '
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Location = New System.Drawing.Point(20, 150)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(150, 28)
        Me.Button7.TabIndex = 299
        Me.Button7.Text = "CLOSE"
        '
        'Button6
        '
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Location = New System.Drawing.Point(20, 115)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(150, 28)
        Me.Button6.TabIndex = 300
        Me.Button6.Text = "REMOVE IMAGE"
        '
        'Button5
        '
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Location = New System.Drawing.Point(20, 80)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(150, 28)
        Me.Button5.TabIndex = 301
        Me.Button5.Text = "CHOOSE IMAGE"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(20, 45)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 302
        Me.Label53.Text = "The logo is saved with the team as the image's file name: keep the image in the same folder as the team file."
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(20, 15)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 303
        Me.Label52.Text = "CENTER ICE LOGO"
        '
        'centerIceImage
        '
        Me.centerIceImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.centerIceImage.Visible = False
        Me.centerIceImage.TabStop = False
        Me.centerIceImage.Location = New System.Drawing.Point(220, 80)
        Me.centerIceImage.Name = "centerIceImage"
        Me.centerIceImage.Size = New System.Drawing.Size(200, 200)
        Me.centerIceImage.TabIndex = 304
        '
        'Panel1
        '
        Me.Panel1.Visible = False
        Me.Panel1.Location = New System.Drawing.Point(260, 600)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(10, 10)
        Me.Panel1.TabIndex = 305
        '
        's10age
        '
        Me.s10age.Location = New System.Drawing.Point(410, 346)
        Me.s10age.Name = "s10age"
        Me.s10age.Size = New System.Drawing.Size(36, 20)
        Me.s10age.TabIndex = 306
        '
        's9age
        '
        Me.s9age.Location = New System.Drawing.Point(410, 324)
        Me.s9age.Name = "s9age"
        Me.s9age.Size = New System.Drawing.Size(36, 20)
        Me.s9age.TabIndex = 307
        '
        's8age
        '
        Me.s8age.Location = New System.Drawing.Point(410, 302)
        Me.s8age.Name = "s8age"
        Me.s8age.Size = New System.Drawing.Size(36, 20)
        Me.s8age.TabIndex = 308
        '
        's7age
        '
        Me.s7age.Location = New System.Drawing.Point(410, 280)
        Me.s7age.Name = "s7age"
        Me.s7age.Size = New System.Drawing.Size(36, 20)
        Me.s7age.TabIndex = 309
        '
        's6age
        '
        Me.s6age.Location = New System.Drawing.Point(410, 258)
        Me.s6age.Name = "s6age"
        Me.s6age.Size = New System.Drawing.Size(36, 20)
        Me.s6age.TabIndex = 310
        '
        's5age
        '
        Me.s5age.Location = New System.Drawing.Point(410, 236)
        Me.s5age.Name = "s5age"
        Me.s5age.Size = New System.Drawing.Size(36, 20)
        Me.s5age.TabIndex = 311
        '
        's4age
        '
        Me.s4age.Location = New System.Drawing.Point(410, 214)
        Me.s4age.Name = "s4age"
        Me.s4age.Size = New System.Drawing.Size(36, 20)
        Me.s4age.TabIndex = 312
        '
        's3age
        '
        Me.s3age.Location = New System.Drawing.Point(410, 192)
        Me.s3age.Name = "s3age"
        Me.s3age.Size = New System.Drawing.Size(36, 20)
        Me.s3age.TabIndex = 313
        '
        's2age
        '
        Me.s2age.Location = New System.Drawing.Point(410, 170)
        Me.s2age.Name = "s2age"
        Me.s2age.Size = New System.Drawing.Size(36, 20)
        Me.s2age.TabIndex = 314
        '
        's1age
        '
        Me.s1age.Location = New System.Drawing.Point(410, 148)
        Me.s1age.Name = "s1age"
        Me.s1age.Size = New System.Drawing.Size(36, 20)
        Me.s1age.TabIndex = 315
        '
        'AgeLabel
        '
        Me.AgeLabel.AutoSize = True
        Me.AgeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgeLabel.Location = New System.Drawing.Point(410, 130)
        Me.AgeLabel.Name = "AgeLabel"
        Me.AgeLabel.TabIndex = 316
        Me.AgeLabel.Text = "AGE"
        '
        's20age
        '
        Me.s20age.Location = New System.Drawing.Point(410, 598)
        Me.s20age.Name = "s20age"
        Me.s20age.Size = New System.Drawing.Size(36, 20)
        Me.s20age.TabIndex = 317
        '
        's19age
        '
        Me.s19age.Location = New System.Drawing.Point(410, 576)
        Me.s19age.Name = "s19age"
        Me.s19age.Size = New System.Drawing.Size(36, 20)
        Me.s19age.TabIndex = 318
        '
        's18age
        '
        Me.s18age.Location = New System.Drawing.Point(410, 554)
        Me.s18age.Name = "s18age"
        Me.s18age.Size = New System.Drawing.Size(36, 20)
        Me.s18age.TabIndex = 319
        '
        's17age
        '
        Me.s17age.Location = New System.Drawing.Point(410, 532)
        Me.s17age.Name = "s17age"
        Me.s17age.Size = New System.Drawing.Size(36, 20)
        Me.s17age.TabIndex = 320
        '
        's16age
        '
        Me.s16age.Location = New System.Drawing.Point(410, 510)
        Me.s16age.Name = "s16age"
        Me.s16age.Size = New System.Drawing.Size(36, 20)
        Me.s16age.TabIndex = 321
        '
        's15age
        '
        Me.s15age.Location = New System.Drawing.Point(410, 488)
        Me.s15age.Name = "s15age"
        Me.s15age.Size = New System.Drawing.Size(36, 20)
        Me.s15age.TabIndex = 322
        '
        's14age
        '
        Me.s14age.Location = New System.Drawing.Point(410, 466)
        Me.s14age.Name = "s14age"
        Me.s14age.Size = New System.Drawing.Size(36, 20)
        Me.s14age.TabIndex = 323
        '
        's13age
        '
        Me.s13age.Location = New System.Drawing.Point(410, 444)
        Me.s13age.Name = "s13age"
        Me.s13age.Size = New System.Drawing.Size(36, 20)
        Me.s13age.TabIndex = 324
        '
        's12age
        '
        Me.s12age.Location = New System.Drawing.Point(410, 422)
        Me.s12age.Name = "s12age"
        Me.s12age.Size = New System.Drawing.Size(36, 20)
        Me.s12age.TabIndex = 325
        '
        's11age
        '
        Me.s11age.Location = New System.Drawing.Point(410, 400)
        Me.s11age.Name = "s11age"
        Me.s11age.Size = New System.Drawing.Size(36, 20)
        Me.s11age.TabIndex = 326
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(410, 382)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 327
        Me.Label54.Text = "AGE"
        '
        'g3age
        '
        Me.g3age.Location = New System.Drawing.Point(726, 192)
        Me.g3age.Name = "g3age"
        Me.g3age.Size = New System.Drawing.Size(38, 20)
        Me.g3age.TabIndex = 328
        '
        'g2age
        '
        Me.g2age.Location = New System.Drawing.Point(726, 170)
        Me.g2age.Name = "g2age"
        Me.g2age.Size = New System.Drawing.Size(38, 20)
        Me.g2age.TabIndex = 329
        '
        'g1age
        '
        Me.g1age.Location = New System.Drawing.Point(726, 148)
        Me.g1age.Name = "g1age"
        Me.g1age.Size = New System.Drawing.Size(38, 20)
        Me.g1age.TabIndex = 330
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(726, 130)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 331
        Me.Label55.Text = "AGE"
        '
        'Skatername
        '
        Me.Skatername.HeaderText = "NAME"
        Me.Skatername.Name = "Skatername"
        '
        'Skpoints
        '
        Me.Skpoints.HeaderText = "PTS"
        Me.Skpoints.Name = "Skpoints"
        '
        'skline
        '
        Me.skline.HeaderText = "LINE"
        Me.skline.Name = "skline"
        '
        'skshot
        '
        Me.skshot.HeaderText = "G%"
        Me.skshot.Name = "skshot"
        '
        'skplus
        '
        Me.skplus.HeaderText = "+/-"
        Me.skplus.Name = "skplus"
        '
        'skpim
        '
        Me.skpim.HeaderText = "PIM"
        Me.skpim.Name = "skpim"
        '
        'skage
        '
        Me.skage.HeaderText = "AGE"
        Me.skage.Name = "skage"
        '
        'sksortable
        '
        Me.sksortable.HeaderText = "SORT"
        Me.sksortable.Name = "sksortable"
        '
        'Agecheck
        '
        Me.Agecheck.AutoSize = True
        Me.Agecheck.UseVisualStyleBackColor = True
        Me.Agecheck.Location = New System.Drawing.Point(20, 173)
        Me.Agecheck.Name = "Agecheck"
        Me.Agecheck.TabIndex = 332
        Me.Agecheck.Text = "Set ages, from"
        '
        'hiAge
        '
        Me.hiAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hiAge.Visible = False
        Me.hiAge.Items.AddRange(New Object() {"75", "74", "73", "72", "71", "70", "69", "68", "67", "66", "65", "64", "63", "62", "61", "60", "59", "58", "57", "56", "55", "54", "53", "52", "51", "50", "49", "48", "47", "46", "45", "44", "43", "42", "41", "40", "39", "38", "37", "36", "35", "34", "33", "32", "31", "30", "29", "28", "27", "26", "25", "24", "23", "22", "21", "20", "19", "18", "17", "16", "15"})
        Me.hiAge.Location = New System.Drawing.Point(220, 170)
        Me.hiAge.Name = "hiAge"
        Me.hiAge.Size = New System.Drawing.Size(55, 21)
        Me.hiAge.TabIndex = 333
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Visible = False
        Me.ToLabel.Location = New System.Drawing.Point(200, 173)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.TabIndex = 334
        Me.ToLabel.Text = "to"
        '
        'lowAge
        '
        Me.lowAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lowAge.Visible = False
        Me.lowAge.Items.AddRange(New Object() {"75", "74", "73", "72", "71", "70", "69", "68", "67", "66", "65", "64", "63", "62", "61", "60", "59", "58", "57", "56", "55", "54", "53", "52", "51", "50", "49", "48", "47", "46", "45", "44", "43", "42", "41", "40", "39", "38", "37", "36", "35", "34", "33", "32", "31", "30", "29", "28", "27", "26", "25", "24", "23", "22", "21", "20", "19", "18", "17", "16", "15"})
        Me.lowAge.Location = New System.Drawing.Point(140, 170)
        Me.lowAge.Name = "lowAge"
        Me.lowAge.Size = New System.Drawing.Size(55, 21)
        Me.lowAge.TabIndex = 335
        '
        'Agerange
        '
        Me.Agerange.AutoSize = True
        Me.Agerange.Visible = False
        Me.Agerange.Location = New System.Drawing.Point(280, 173)
        Me.Agerange.Name = "Agerange"
        Me.Agerange.TabIndex = 336
        Me.Agerange.Text = "years old"
        '
        'ComboBoxAge
        '
        Me.ComboBoxAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAge.Visible = False
        Me.ComboBoxAge.Items.AddRange(New Object() {"15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75"})
        Me.ComboBoxAge.Location = New System.Drawing.Point(760, 160)
        Me.ComboBoxAge.Name = "ComboBoxAge"
        Me.ComboBoxAge.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxAge.TabIndex = 337
        '
        'keyage
        '
        Me.keyage.AutoSize = True
        Me.keyage.Visible = False
        Me.keyage.Location = New System.Drawing.Point(710, 163)
        Me.keyage.Name = "keyage"
        Me.keyage.TabIndex = 338
        Me.keyage.Text = "AGE"
        '
        'Creator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 660)
        Me.ControlBox = False
        Me.Controls.Add(Me.DraftClassPanel)
        Me.Controls.Add(Me.centericepanel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Teamname)
        Me.Controls.Add(Me.Teamabb)
        Me.Controls.Add(Me.Leagueabb)
        Me.Controls.Add(Me.Seasonlength)
        Me.Controls.Add(Me.arenaname)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pxpname)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.s1name)
        Me.Controls.Add(Me.s1points)
        Me.Controls.Add(Me.s1plus)
        Me.Controls.Add(Me.s1pim)
        Me.Controls.Add(Me.s1shot)
        Me.Controls.Add(Me.s1line)
        Me.Controls.Add(Me.s2line)
        Me.Controls.Add(Me.s2shot)
        Me.Controls.Add(Me.s2pim)
        Me.Controls.Add(Me.s2plus)
        Me.Controls.Add(Me.s2points)
        Me.Controls.Add(Me.s2name)
        Me.Controls.Add(Me.s4line)
        Me.Controls.Add(Me.s4shot)
        Me.Controls.Add(Me.s4pim)
        Me.Controls.Add(Me.s4plus)
        Me.Controls.Add(Me.s4points)
        Me.Controls.Add(Me.s4name)
        Me.Controls.Add(Me.s3line)
        Me.Controls.Add(Me.s3shot)
        Me.Controls.Add(Me.s3pim)
        Me.Controls.Add(Me.s3plus)
        Me.Controls.Add(Me.s3points)
        Me.Controls.Add(Me.s3name)
        Me.Controls.Add(Me.s8line)
        Me.Controls.Add(Me.s8shot)
        Me.Controls.Add(Me.s8pim)
        Me.Controls.Add(Me.s8plus)
        Me.Controls.Add(Me.s8points)
        Me.Controls.Add(Me.s8name)
        Me.Controls.Add(Me.s7line)
        Me.Controls.Add(Me.s7shot)
        Me.Controls.Add(Me.s7pim)
        Me.Controls.Add(Me.s7plus)
        Me.Controls.Add(Me.s7points)
        Me.Controls.Add(Me.s7name)
        Me.Controls.Add(Me.s6line)
        Me.Controls.Add(Me.s6shot)
        Me.Controls.Add(Me.s6pim)
        Me.Controls.Add(Me.s6plus)
        Me.Controls.Add(Me.s6points)
        Me.Controls.Add(Me.s6name)
        Me.Controls.Add(Me.s5line)
        Me.Controls.Add(Me.s5shot)
        Me.Controls.Add(Me.s5pim)
        Me.Controls.Add(Me.s5plus)
        Me.Controls.Add(Me.s5points)
        Me.Controls.Add(Me.s5name)
        Me.Controls.Add(Me.s10line)
        Me.Controls.Add(Me.s10shot)
        Me.Controls.Add(Me.s10pim)
        Me.Controls.Add(Me.s10plus)
        Me.Controls.Add(Me.s10points)
        Me.Controls.Add(Me.s10name)
        Me.Controls.Add(Me.s9line)
        Me.Controls.Add(Me.s9shot)
        Me.Controls.Add(Me.s9pim)
        Me.Controls.Add(Me.s9plus)
        Me.Controls.Add(Me.s9points)
        Me.Controls.Add(Me.s9name)
        Me.Controls.Add(Me.s20line)
        Me.Controls.Add(Me.s20shot)
        Me.Controls.Add(Me.s20pim)
        Me.Controls.Add(Me.s20plus)
        Me.Controls.Add(Me.s20points)
        Me.Controls.Add(Me.s20name)
        Me.Controls.Add(Me.s19line)
        Me.Controls.Add(Me.s19shot)
        Me.Controls.Add(Me.s19pim)
        Me.Controls.Add(Me.s19plus)
        Me.Controls.Add(Me.s19points)
        Me.Controls.Add(Me.s19name)
        Me.Controls.Add(Me.s18line)
        Me.Controls.Add(Me.s18shot)
        Me.Controls.Add(Me.s18pim)
        Me.Controls.Add(Me.s18plus)
        Me.Controls.Add(Me.s18points)
        Me.Controls.Add(Me.s18name)
        Me.Controls.Add(Me.s17line)
        Me.Controls.Add(Me.s17shot)
        Me.Controls.Add(Me.s17pim)
        Me.Controls.Add(Me.s17plus)
        Me.Controls.Add(Me.s17points)
        Me.Controls.Add(Me.s17name)
        Me.Controls.Add(Me.s16line)
        Me.Controls.Add(Me.s16shot)
        Me.Controls.Add(Me.s16pim)
        Me.Controls.Add(Me.s16plus)
        Me.Controls.Add(Me.s16points)
        Me.Controls.Add(Me.s16name)
        Me.Controls.Add(Me.s15line)
        Me.Controls.Add(Me.s15shot)
        Me.Controls.Add(Me.s15pim)
        Me.Controls.Add(Me.s15plus)
        Me.Controls.Add(Me.s15points)
        Me.Controls.Add(Me.s15name)
        Me.Controls.Add(Me.s14line)
        Me.Controls.Add(Me.s14shot)
        Me.Controls.Add(Me.s14pim)
        Me.Controls.Add(Me.s14plus)
        Me.Controls.Add(Me.s14points)
        Me.Controls.Add(Me.s14name)
        Me.Controls.Add(Me.s13line)
        Me.Controls.Add(Me.s13shot)
        Me.Controls.Add(Me.s13pim)
        Me.Controls.Add(Me.s13plus)
        Me.Controls.Add(Me.s13points)
        Me.Controls.Add(Me.s13name)
        Me.Controls.Add(Me.s12line)
        Me.Controls.Add(Me.s12shot)
        Me.Controls.Add(Me.s12pim)
        Me.Controls.Add(Me.s12plus)
        Me.Controls.Add(Me.s12points)
        Me.Controls.Add(Me.s12name)
        Me.Controls.Add(Me.s11line)
        Me.Controls.Add(Me.s11shot)
        Me.Controls.Add(Me.s11pim)
        Me.Controls.Add(Me.s11plus)
        Me.Controls.Add(Me.s11points)
        Me.Controls.Add(Me.s11name)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.g1gp)
        Me.Controls.Add(Me.g1name)
        Me.Controls.Add(Me.g1save)
        Me.Controls.Add(Me.g2save)
        Me.Controls.Add(Me.g2gp)
        Me.Controls.Add(Me.g2name)
        Me.Controls.Add(Me.g3save)
        Me.Controls.Add(Me.g3gp)
        Me.Controls.Add(Me.g3name)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.teampp)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.backbutton)
        Me.Controls.Add(Me.loadbutton)
        Me.Controls.Add(Me.savebutton)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Hiddendatagrid)
        Me.Controls.Add(Me.ArenaCapacity)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ArenaAttendance)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.randomcheck)
        Me.Controls.Add(Me.random1)
        Me.Controls.Add(Me.random2)
        Me.Controls.Add(Me.random3)
        Me.Controls.Add(Me.random4)
        Me.Controls.Add(Me.random5)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.random9)
        Me.Controls.Add(Me.random8)
        Me.Controls.Add(Me.random7)
        Me.Controls.Add(Me.random6)
        Me.Controls.Add(Me.random20)
        Me.Controls.Add(Me.random19)
        Me.Controls.Add(Me.random18)
        Me.Controls.Add(Me.random17)
        Me.Controls.Add(Me.random16)
        Me.Controls.Add(Me.random15)
        Me.Controls.Add(Me.random14)
        Me.Controls.Add(Me.random13)
        Me.Controls.Add(Me.random12)
        Me.Controls.Add(Me.random11)
        Me.Controls.Add(Me.random10)
        Me.Controls.Add(Me.randomg3)
        Me.Controls.Add(Me.randomg2)
        Me.Controls.Add(Me.randomg1)
        Me.Controls.Add(Me.randomtop)
        Me.Controls.Add(Me.randombot)
        Me.Controls.Add(Me.randomgs)
        Me.Controls.Add(Me.randomtype)
        Me.Controls.Add(Me.Randomaction)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Playlevel)
        Me.Controls.Add(Me.roadPanel)
        Me.Controls.Add(Me.homePanel)
        Me.Controls.Add(Me.thirdPanel)
        Me.Controls.Add(Me.HasThird)
        Me.Controls.Add(Me.jerseySelector)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.s10age)
        Me.Controls.Add(Me.s9age)
        Me.Controls.Add(Me.s8age)
        Me.Controls.Add(Me.s7age)
        Me.Controls.Add(Me.s6age)
        Me.Controls.Add(Me.s5age)
        Me.Controls.Add(Me.s4age)
        Me.Controls.Add(Me.s3age)
        Me.Controls.Add(Me.s2age)
        Me.Controls.Add(Me.s1age)
        Me.Controls.Add(Me.AgeLabel)
        Me.Controls.Add(Me.s20age)
        Me.Controls.Add(Me.s19age)
        Me.Controls.Add(Me.s18age)
        Me.Controls.Add(Me.s17age)
        Me.Controls.Add(Me.s16age)
        Me.Controls.Add(Me.s15age)
        Me.Controls.Add(Me.s14age)
        Me.Controls.Add(Me.s13age)
        Me.Controls.Add(Me.s12age)
        Me.Controls.Add(Me.s11age)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.g3age)
        Me.Controls.Add(Me.g2age)
        Me.Controls.Add(Me.g1age)
        Me.Controls.Add(Me.Label55)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Creator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Hockey - Team Editor"
        Me.Panel1.ResumeLayout(False)
        Me.centericepanel.ResumeLayout(False)
        Me.centericepanel.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.DraftClassPanel.ResumeLayout(False)
        Me.DraftClassPanel.PerformLayout()
        Me.thirdPanel.ResumeLayout(False)
        Me.thirdPanel.PerformLayout()
        Me.homePanel.ResumeLayout(False)
        Me.homePanel.PerformLayout()
        Me.roadPanel.ResumeLayout(False)
        Me.roadPanel.PerformLayout()
        CType(Me.Hiddendatagrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skaterClassTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.goalieClassTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.centerIceImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Teamname As TextBox
    Friend WithEvents Teamabb As TextBox
    Friend WithEvents Leagueabb As TextBox
    Friend WithEvents Seasonlength As ComboBox
    Friend WithEvents arenaname As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents roadcolors As Label
    Friend WithEvents roadaccent As Label
    Friend WithEvents pxpname As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents RcolorB As TextBox
    Friend WithEvents RcolorG As TextBox
    Friend WithEvents RcolorR As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents RsweatB As TextBox
    Friend WithEvents RsweatG As TextBox
    Friend WithEvents RsweatR As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Vsweat As Button
    Friend WithEvents Vnumber As Button
    Friend WithEvents RaccentB As TextBox
    Friend WithEvents RaccentG As TextBox
    Friend WithEvents RaccentR As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Vaccent As Button
    Friend WithEvents HcolorB As TextBox
    Friend WithEvents HcolorG As TextBox
    Friend WithEvents HcolorR As TextBox
    Friend WithEvents HsweatB As TextBox
    Friend WithEvents HsweatG As TextBox
    Friend WithEvents HsweatR As TextBox
    Friend WithEvents HaccentB As TextBox
    Friend WithEvents HaccentG As TextBox
    Friend WithEvents HaccentR As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents s1name As TextBox
    Friend WithEvents s1points As TextBox
    Friend WithEvents s1plus As TextBox
    Friend WithEvents s1pim As TextBox
    Friend WithEvents s1shot As TextBox
    Friend WithEvents s1line As ComboBox
    Friend WithEvents s2line As ComboBox
    Friend WithEvents s2shot As TextBox
    Friend WithEvents s2pim As TextBox
    Friend WithEvents s2plus As TextBox
    Friend WithEvents s2points As TextBox
    Friend WithEvents s2name As TextBox
    Friend WithEvents s4line As ComboBox
    Friend WithEvents s4shot As TextBox
    Friend WithEvents s4pim As TextBox
    Friend WithEvents s4plus As TextBox
    Friend WithEvents s4points As TextBox
    Friend WithEvents s4name As TextBox
    Friend WithEvents s3line As ComboBox
    Friend WithEvents s3shot As TextBox
    Friend WithEvents s3pim As TextBox
    Friend WithEvents s3plus As TextBox
    Friend WithEvents s3points As TextBox
    Friend WithEvents s3name As TextBox
    Friend WithEvents s8line As ComboBox
    Friend WithEvents s8shot As TextBox
    Friend WithEvents s8pim As TextBox
    Friend WithEvents s8plus As TextBox
    Friend WithEvents s8points As TextBox
    Friend WithEvents s8name As TextBox
    Friend WithEvents s7line As ComboBox
    Friend WithEvents s7shot As TextBox
    Friend WithEvents s7pim As TextBox
    Friend WithEvents s7plus As TextBox
    Friend WithEvents s7points As TextBox
    Friend WithEvents s7name As TextBox
    Friend WithEvents s6line As ComboBox
    Friend WithEvents s6shot As TextBox
    Friend WithEvents s6pim As TextBox
    Friend WithEvents s6plus As TextBox
    Friend WithEvents s6points As TextBox
    Friend WithEvents s6name As TextBox
    Friend WithEvents s5line As ComboBox
    Friend WithEvents s5shot As TextBox
    Friend WithEvents s5pim As TextBox
    Friend WithEvents s5plus As TextBox
    Friend WithEvents s5points As TextBox
    Friend WithEvents s5name As TextBox
    Friend WithEvents s10line As ComboBox
    Friend WithEvents s10shot As TextBox
    Friend WithEvents s10pim As TextBox
    Friend WithEvents s10plus As TextBox
    Friend WithEvents s10points As TextBox
    Friend WithEvents s10name As TextBox
    Friend WithEvents s9line As ComboBox
    Friend WithEvents s9shot As TextBox
    Friend WithEvents s9pim As TextBox
    Friend WithEvents s9plus As TextBox
    Friend WithEvents s9points As TextBox
    Friend WithEvents s9name As TextBox
    Friend WithEvents s20line As ComboBox
    Friend WithEvents s20shot As TextBox
    Friend WithEvents s20pim As TextBox
    Friend WithEvents s20plus As TextBox
    Friend WithEvents s20points As TextBox
    Friend WithEvents s20name As TextBox
    Friend WithEvents s19line As ComboBox
    Friend WithEvents s19shot As TextBox
    Friend WithEvents s19pim As TextBox
    Friend WithEvents s19plus As TextBox
    Friend WithEvents s19points As TextBox
    Friend WithEvents s19name As TextBox
    Friend WithEvents s18line As ComboBox
    Friend WithEvents s18shot As TextBox
    Friend WithEvents s18pim As TextBox
    Friend WithEvents s18plus As TextBox
    Friend WithEvents s18points As TextBox
    Friend WithEvents s18name As TextBox
    Friend WithEvents s17line As ComboBox
    Friend WithEvents s17shot As TextBox
    Friend WithEvents s17pim As TextBox
    Friend WithEvents s17plus As TextBox
    Friend WithEvents s17points As TextBox
    Friend WithEvents s17name As TextBox
    Friend WithEvents s16line As ComboBox
    Friend WithEvents s16shot As TextBox
    Friend WithEvents s16pim As TextBox
    Friend WithEvents s16plus As TextBox
    Friend WithEvents s16points As TextBox
    Friend WithEvents s16name As TextBox
    Friend WithEvents s15line As ComboBox
    Friend WithEvents s15shot As TextBox
    Friend WithEvents s15pim As TextBox
    Friend WithEvents s15plus As TextBox
    Friend WithEvents s15points As TextBox
    Friend WithEvents s15name As TextBox
    Friend WithEvents s14line As ComboBox
    Friend WithEvents s14shot As TextBox
    Friend WithEvents s14pim As TextBox
    Friend WithEvents s14plus As TextBox
    Friend WithEvents s14points As TextBox
    Friend WithEvents s14name As TextBox
    Friend WithEvents s13line As ComboBox
    Friend WithEvents s13shot As TextBox
    Friend WithEvents s13pim As TextBox
    Friend WithEvents s13plus As TextBox
    Friend WithEvents s13points As TextBox
    Friend WithEvents s13name As TextBox
    Friend WithEvents s12line As ComboBox
    Friend WithEvents s12shot As TextBox
    Friend WithEvents s12pim As TextBox
    Friend WithEvents s12plus As TextBox
    Friend WithEvents s12points As TextBox
    Friend WithEvents s12name As TextBox
    Friend WithEvents s11line As ComboBox
    Friend WithEvents s11shot As TextBox
    Friend WithEvents s11pim As TextBox
    Friend WithEvents s11plus As TextBox
    Friend WithEvents s11points As TextBox
    Friend WithEvents s11name As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents g1gp As TextBox
    Friend WithEvents g1name As TextBox
    Friend WithEvents g1save As TextBox
    Friend WithEvents g2save As TextBox
    Friend WithEvents g2gp As TextBox
    Friend WithEvents g2name As TextBox
    Friend WithEvents g3save As TextBox
    Friend WithEvents g3gp As TextBox
    Friend WithEvents g3name As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents teampp As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents backbutton As Button
    Friend WithEvents loadbutton As Button
    Friend WithEvents savebutton As Button
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ColorDialog2 As ColorDialog
    Friend WithEvents ColorDialog3 As ColorDialog
    Friend WithEvents ColorDialog4 As ColorDialog
    Friend WithEvents ColorDialog5 As ColorDialog
    Friend WithEvents ColorDialog6 As ColorDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents Label7 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Hiddendatagrid As DataGridView
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ArenaCapacity As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ArenaAttendance As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents randomcheck As CheckBox
    Friend WithEvents random1 As CheckBox
    Friend WithEvents random2 As CheckBox
    Friend WithEvents random3 As CheckBox
    Friend WithEvents random4 As CheckBox
    Friend WithEvents random5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents random9 As CheckBox
    Friend WithEvents random8 As CheckBox
    Friend WithEvents random7 As CheckBox
    Friend WithEvents random6 As CheckBox
    Friend WithEvents random20 As CheckBox
    Friend WithEvents random19 As CheckBox
    Friend WithEvents random18 As CheckBox
    Friend WithEvents random17 As CheckBox
    Friend WithEvents random16 As CheckBox
    Friend WithEvents random15 As CheckBox
    Friend WithEvents random14 As CheckBox
    Friend WithEvents random13 As CheckBox
    Friend WithEvents random12 As CheckBox
    Friend WithEvents random11 As CheckBox
    Friend WithEvents random10 As CheckBox
    Friend WithEvents randomg3 As CheckBox
    Friend WithEvents randomg2 As CheckBox
    Friend WithEvents randomg1 As CheckBox
    Friend WithEvents randomtop As CheckBox
    Friend WithEvents randombot As CheckBox
    Friend WithEvents randomgs As CheckBox
    Friend WithEvents randomtype As ComboBox
    Friend WithEvents Randomaction As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Playlevel As ComboBox
    Friend WithEvents roadPanel As Panel
    Friend WithEvents homePanel As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Hsweat As Button
    Friend WithEvents Hnumber As Button
    Friend WithEvents Label43 As Label
    Friend WithEvents Haccent As Button
    Friend WithEvents homecolors As Label
    Friend WithEvents homeaccent As Label
    Friend WithEvents thirdPanel As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Tsweat As Button
    Friend WithEvents Tnumber As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Taccent As Button
    Friend WithEvents thirdcolors As Label
    Friend WithEvents thirdaccent As Label
    Friend WithEvents TsweatR As TextBox
    Friend WithEvents TaccentR As TextBox
    Friend WithEvents TaccentG As TextBox
    Friend WithEvents TaccentB As TextBox
    Friend WithEvents TsweatG As TextBox
    Friend WithEvents TsweatB As TextBox
    Friend WithEvents TcolorR As TextBox
    Friend WithEvents TcolorG As TextBox
    Friend WithEvents TcolorB As TextBox
    Friend WithEvents HasThird As CheckBox
    Friend WithEvents jerseySelector As ComboBox
    Friend WithEvents ColorDialog7 As ColorDialog
    Friend WithEvents ColorDialog8 As ColorDialog
    Friend WithEvents ColorDialog9 As ColorDialog
    Friend WithEvents DraftClassPanel As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Label44 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents DraftClassLeagueLevel As ComboBox
    Friend WithEvents DraftClassSeasonLength As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DraftClassName As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents goaliecount As ComboBox
    Friend WithEvents skatercount As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents skaterClassTable As DataGridView
    Friend WithEvents goalieClassTable As DataGridView
    Friend WithEvents Label51 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents DCPlayerName As TextBox
    Friend WithEvents ComboBoxPM As ComboBox
    Friend WithEvents ComboBoxGadj As ComboBox
    Friend WithEvents FieldPIM As TextBox
    Friend WithEvents fieldPTSgp As TextBox
    Friend WithEvents keyPIM As Label
    Friend WithEvents keyPM As Label
    Friend WithEvents keyGadj As Label
    Friend WithEvents keyPTSgp As Label
    Friend WithEvents DCrandomizeStats As CheckBox
    Friend WithEvents DCrandomizeName As CheckBox
    Friend WithEvents DCrandomizer As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents centericepanel As Panel
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Label53 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents centerIceImage As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents s10age As TextBox
    Friend WithEvents s9age As TextBox
    Friend WithEvents s8age As TextBox
    Friend WithEvents s7age As TextBox
    Friend WithEvents s6age As TextBox
    Friend WithEvents s5age As TextBox
    Friend WithEvents s4age As TextBox
    Friend WithEvents s3age As TextBox
    Friend WithEvents s2age As TextBox
    Friend WithEvents s1age As TextBox
    Friend WithEvents AgeLabel As Label
    Friend WithEvents s20age As TextBox
    Friend WithEvents s19age As TextBox
    Friend WithEvents s18age As TextBox
    Friend WithEvents s17age As TextBox
    Friend WithEvents s16age As TextBox
    Friend WithEvents s15age As TextBox
    Friend WithEvents s14age As TextBox
    Friend WithEvents s13age As TextBox
    Friend WithEvents s12age As TextBox
    Friend WithEvents s11age As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents g3age As TextBox
    Friend WithEvents g2age As TextBox
    Friend WithEvents g1age As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Skatername As DataGridViewTextBoxColumn
    Friend WithEvents Skpoints As DataGridViewTextBoxColumn
    Friend WithEvents skline As DataGridViewTextBoxColumn
    Friend WithEvents skshot As DataGridViewTextBoxColumn
    Friend WithEvents skplus As DataGridViewTextBoxColumn
    Friend WithEvents skpim As DataGridViewTextBoxColumn
    Friend WithEvents skage As DataGridViewTextBoxColumn
    Friend WithEvents sksortable As DataGridViewTextBoxColumn
    Friend WithEvents Agecheck As CheckBox
    Friend WithEvents hiAge As ComboBox
    Friend WithEvents ToLabel As Label
    Friend WithEvents lowAge As ComboBox
    Friend WithEvents Agerange As Label
    Friend WithEvents ComboBoxAge As ComboBox
    Friend WithEvents keyage As Label
End Class
