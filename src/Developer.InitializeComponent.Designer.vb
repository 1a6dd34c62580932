Partial Class Developer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure Is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do Not modify it using the code editor.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Developer))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Hiddendatagrid = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.vgGP2 = New System.Windows.Forms.TextBox()
        Me.vgGP1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.vgGP0 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DEVELOPBUTTON = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.vgSV2 = New System.Windows.Forms.TextBox()
        Me.vgSH2 = New System.Windows.Forms.TextBox()
        Me.vgname2 = New System.Windows.Forms.TextBox()
        Me.vgSV1 = New System.Windows.Forms.TextBox()
        Me.vgSH1 = New System.Windows.Forms.TextBox()
        Me.vgname1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.vgSV0 = New System.Windows.Forms.TextBox()
        Me.vgSH0 = New System.Windows.Forms.TextBox()
        Me.vgname0 = New System.Windows.Forms.TextBox()
        Me.vdPIM9 = New System.Windows.Forms.TextBox()
        Me.vdPLUS9 = New System.Windows.Forms.TextBox()
        Me.vdPTS9 = New System.Windows.Forms.TextBox()
        Me.vdG9 = New System.Windows.Forms.TextBox()
        Me.vdSH9 = New System.Windows.Forms.TextBox()
        Me.vdGP9 = New System.Windows.Forms.TextBox()
        Me.vdname9 = New System.Windows.Forms.TextBox()
        Me.vdPIM8 = New System.Windows.Forms.TextBox()
        Me.vdPLUS8 = New System.Windows.Forms.TextBox()
        Me.vdPTS8 = New System.Windows.Forms.TextBox()
        Me.vdG8 = New System.Windows.Forms.TextBox()
        Me.vdSH8 = New System.Windows.Forms.TextBox()
        Me.vdGP8 = New System.Windows.Forms.TextBox()
        Me.vdname8 = New System.Windows.Forms.TextBox()
        Me.vdPIM7 = New System.Windows.Forms.TextBox()
        Me.vdPLUS7 = New System.Windows.Forms.TextBox()
        Me.vdPTS7 = New System.Windows.Forms.TextBox()
        Me.vdG7 = New System.Windows.Forms.TextBox()
        Me.vdSH7 = New System.Windows.Forms.TextBox()
        Me.vdGP7 = New System.Windows.Forms.TextBox()
        Me.vdname7 = New System.Windows.Forms.TextBox()
        Me.vdPIM6 = New System.Windows.Forms.TextBox()
        Me.vdPLUS6 = New System.Windows.Forms.TextBox()
        Me.vdPTS6 = New System.Windows.Forms.TextBox()
        Me.vdG6 = New System.Windows.Forms.TextBox()
        Me.vdSH6 = New System.Windows.Forms.TextBox()
        Me.vdGP6 = New System.Windows.Forms.TextBox()
        Me.vdname6 = New System.Windows.Forms.TextBox()
        Me.vdPIM5 = New System.Windows.Forms.TextBox()
        Me.vdPLUS5 = New System.Windows.Forms.TextBox()
        Me.vdPTS5 = New System.Windows.Forms.TextBox()
        Me.vdG5 = New System.Windows.Forms.TextBox()
        Me.vdSH5 = New System.Windows.Forms.TextBox()
        Me.vdGP5 = New System.Windows.Forms.TextBox()
        Me.vdname5 = New System.Windows.Forms.TextBox()
        Me.vdPIM4 = New System.Windows.Forms.TextBox()
        Me.vdPLUS4 = New System.Windows.Forms.TextBox()
        Me.vdPTS4 = New System.Windows.Forms.TextBox()
        Me.vdG4 = New System.Windows.Forms.TextBox()
        Me.vdSH4 = New System.Windows.Forms.TextBox()
        Me.vdGP4 = New System.Windows.Forms.TextBox()
        Me.vdname4 = New System.Windows.Forms.TextBox()
        Me.vdPIM3 = New System.Windows.Forms.TextBox()
        Me.vdPLUS3 = New System.Windows.Forms.TextBox()
        Me.vdPTS3 = New System.Windows.Forms.TextBox()
        Me.vdG3 = New System.Windows.Forms.TextBox()
        Me.vdSH3 = New System.Windows.Forms.TextBox()
        Me.vdGP3 = New System.Windows.Forms.TextBox()
        Me.vdname3 = New System.Windows.Forms.TextBox()
        Me.vdPIM2 = New System.Windows.Forms.TextBox()
        Me.vdPLUS2 = New System.Windows.Forms.TextBox()
        Me.vdPTS2 = New System.Windows.Forms.TextBox()
        Me.vdG2 = New System.Windows.Forms.TextBox()
        Me.vdSH2 = New System.Windows.Forms.TextBox()
        Me.vdGP2 = New System.Windows.Forms.TextBox()
        Me.vdname2 = New System.Windows.Forms.TextBox()
        Me.vdPIM1 = New System.Windows.Forms.TextBox()
        Me.vdPLUS1 = New System.Windows.Forms.TextBox()
        Me.vdPTS1 = New System.Windows.Forms.TextBox()
        Me.vdG1 = New System.Windows.Forms.TextBox()
        Me.vdSH1 = New System.Windows.Forms.TextBox()
        Me.vdGP1 = New System.Windows.Forms.TextBox()
        Me.vdname1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.vdPIM0 = New System.Windows.Forms.TextBox()
        Me.vdPLUS0 = New System.Windows.Forms.TextBox()
        Me.vdPTS0 = New System.Windows.Forms.TextBox()
        Me.vdG0 = New System.Windows.Forms.TextBox()
        Me.vdSH0 = New System.Windows.Forms.TextBox()
        Me.vdGP0 = New System.Windows.Forms.TextBox()
        Me.vdname0 = New System.Windows.Forms.TextBox()
        Me.voPIM9 = New System.Windows.Forms.TextBox()
        Me.voPLUS9 = New System.Windows.Forms.TextBox()
        Me.voPTS9 = New System.Windows.Forms.TextBox()
        Me.voG9 = New System.Windows.Forms.TextBox()
        Me.voSH9 = New System.Windows.Forms.TextBox()
        Me.voGP9 = New System.Windows.Forms.TextBox()
        Me.voname9 = New System.Windows.Forms.TextBox()
        Me.voPIM8 = New System.Windows.Forms.TextBox()
        Me.voPLUS8 = New System.Windows.Forms.TextBox()
        Me.voPTS8 = New System.Windows.Forms.TextBox()
        Me.voG8 = New System.Windows.Forms.TextBox()
        Me.voSH8 = New System.Windows.Forms.TextBox()
        Me.voGP8 = New System.Windows.Forms.TextBox()
        Me.voname8 = New System.Windows.Forms.TextBox()
        Me.voPIM7 = New System.Windows.Forms.TextBox()
        Me.voPLUS7 = New System.Windows.Forms.TextBox()
        Me.voPTS7 = New System.Windows.Forms.TextBox()
        Me.voG7 = New System.Windows.Forms.TextBox()
        Me.voSH7 = New System.Windows.Forms.TextBox()
        Me.voGP7 = New System.Windows.Forms.TextBox()
        Me.voname7 = New System.Windows.Forms.TextBox()
        Me.voPIM6 = New System.Windows.Forms.TextBox()
        Me.voPLUS6 = New System.Windows.Forms.TextBox()
        Me.voPTS6 = New System.Windows.Forms.TextBox()
        Me.voG6 = New System.Windows.Forms.TextBox()
        Me.voSH6 = New System.Windows.Forms.TextBox()
        Me.voGP6 = New System.Windows.Forms.TextBox()
        Me.voname6 = New System.Windows.Forms.TextBox()
        Me.voPIM5 = New System.Windows.Forms.TextBox()
        Me.voPLUS5 = New System.Windows.Forms.TextBox()
        Me.voPTS5 = New System.Windows.Forms.TextBox()
        Me.voG5 = New System.Windows.Forms.TextBox()
        Me.voSH5 = New System.Windows.Forms.TextBox()
        Me.voGP5 = New System.Windows.Forms.TextBox()
        Me.voname5 = New System.Windows.Forms.TextBox()
        Me.voPIM4 = New System.Windows.Forms.TextBox()
        Me.voPLUS4 = New System.Windows.Forms.TextBox()
        Me.voPTS4 = New System.Windows.Forms.TextBox()
        Me.voG4 = New System.Windows.Forms.TextBox()
        Me.voSH4 = New System.Windows.Forms.TextBox()
        Me.voGP4 = New System.Windows.Forms.TextBox()
        Me.voname4 = New System.Windows.Forms.TextBox()
        Me.voPIM3 = New System.Windows.Forms.TextBox()
        Me.voPLUS3 = New System.Windows.Forms.TextBox()
        Me.voPTS3 = New System.Windows.Forms.TextBox()
        Me.voG3 = New System.Windows.Forms.TextBox()
        Me.voSH3 = New System.Windows.Forms.TextBox()
        Me.voGP3 = New System.Windows.Forms.TextBox()
        Me.voname3 = New System.Windows.Forms.TextBox()
        Me.voPIM2 = New System.Windows.Forms.TextBox()
        Me.voPLUS2 = New System.Windows.Forms.TextBox()
        Me.voPTS2 = New System.Windows.Forms.TextBox()
        Me.voG2 = New System.Windows.Forms.TextBox()
        Me.voSH2 = New System.Windows.Forms.TextBox()
        Me.voGP2 = New System.Windows.Forms.TextBox()
        Me.voname2 = New System.Windows.Forms.TextBox()
        Me.voPIM1 = New System.Windows.Forms.TextBox()
        Me.voPLUS1 = New System.Windows.Forms.TextBox()
        Me.voPTS1 = New System.Windows.Forms.TextBox()
        Me.voG1 = New System.Windows.Forms.TextBox()
        Me.voSH1 = New System.Windows.Forms.TextBox()
        Me.voGP1 = New System.Windows.Forms.TextBox()
        Me.voname1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.voPIM0 = New System.Windows.Forms.TextBox()
        Me.voPLUS0 = New System.Windows.Forms.TextBox()
        Me.voPTS0 = New System.Windows.Forms.TextBox()
        Me.voG0 = New System.Windows.Forms.TextBox()
        Me.voSH0 = New System.Windows.Forms.TextBox()
        Me.voGP0 = New System.Windows.Forms.TextBox()
        Me.voname0 = New System.Windows.Forms.TextBox()
        Me.visitordefense = New System.Windows.Forms.DataGridView()
        Me.visitoroffense = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.visitorlocale = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.visitorgoalie = New System.Windows.Forms.DataGridView()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.visitorname = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Age = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DAGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POINTS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.plusminus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Penalty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OAGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.Hiddendatagrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visitordefense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visitoroffense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visitorgoalie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkBlue
        Me.Panel1.Controls.Add(Me.Hiddendatagrid)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.vgGP2)
        Me.Panel1.Controls.Add(Me.vgGP1)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.vgGP0)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.DEVELOPBUTTON)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.vgSV2)
        Me.Panel1.Controls.Add(Me.vgSH2)
        Me.Panel1.Controls.Add(Me.vgname2)
        Me.Panel1.Controls.Add(Me.vgSV1)
        Me.Panel1.Controls.Add(Me.vgSH1)
        Me.Panel1.Controls.Add(Me.vgname1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.vgSV0)
        Me.Panel1.Controls.Add(Me.vgSH0)
        Me.Panel1.Controls.Add(Me.vgname0)
        Me.Panel1.Controls.Add(Me.vdPIM9)
        Me.Panel1.Controls.Add(Me.vdPLUS9)
        Me.Panel1.Controls.Add(Me.vdPTS9)
        Me.Panel1.Controls.Add(Me.vdG9)
        Me.Panel1.Controls.Add(Me.vdSH9)
        Me.Panel1.Controls.Add(Me.vdGP9)
        Me.Panel1.Controls.Add(Me.vdname9)
        Me.Panel1.Controls.Add(Me.vdPIM8)
        Me.Panel1.Controls.Add(Me.vdPLUS8)
        Me.Panel1.Controls.Add(Me.vdPTS8)
        Me.Panel1.Controls.Add(Me.vdG8)
        Me.Panel1.Controls.Add(Me.vdSH8)
        Me.Panel1.Controls.Add(Me.vdGP8)
        Me.Panel1.Controls.Add(Me.vdname8)
        Me.Panel1.Controls.Add(Me.vdPIM7)
        Me.Panel1.Controls.Add(Me.vdPLUS7)
        Me.Panel1.Controls.Add(Me.vdPTS7)
        Me.Panel1.Controls.Add(Me.vdG7)
        Me.Panel1.Controls.Add(Me.vdSH7)
        Me.Panel1.Controls.Add(Me.vdGP7)
        Me.Panel1.Controls.Add(Me.vdname7)
        Me.Panel1.Controls.Add(Me.vdPIM6)
        Me.Panel1.Controls.Add(Me.vdPLUS6)
        Me.Panel1.Controls.Add(Me.vdPTS6)
        Me.Panel1.Controls.Add(Me.vdG6)
        Me.Panel1.Controls.Add(Me.vdSH6)
        Me.Panel1.Controls.Add(Me.vdGP6)
        Me.Panel1.Controls.Add(Me.vdname6)
        Me.Panel1.Controls.Add(Me.vdPIM5)
        Me.Panel1.Controls.Add(Me.vdPLUS5)
        Me.Panel1.Controls.Add(Me.vdPTS5)
        Me.Panel1.Controls.Add(Me.vdG5)
        Me.Panel1.Controls.Add(Me.vdSH5)
        Me.Panel1.Controls.Add(Me.vdGP5)
        Me.Panel1.Controls.Add(Me.vdname5)
        Me.Panel1.Controls.Add(Me.vdPIM4)
        Me.Panel1.Controls.Add(Me.vdPLUS4)
        Me.Panel1.Controls.Add(Me.vdPTS4)
        Me.Panel1.Controls.Add(Me.vdG4)
        Me.Panel1.Controls.Add(Me.vdSH4)
        Me.Panel1.Controls.Add(Me.vdGP4)
        Me.Panel1.Controls.Add(Me.vdname4)
        Me.Panel1.Controls.Add(Me.vdPIM3)
        Me.Panel1.Controls.Add(Me.vdPLUS3)
        Me.Panel1.Controls.Add(Me.vdPTS3)
        Me.Panel1.Controls.Add(Me.vdG3)
        Me.Panel1.Controls.Add(Me.vdSH3)
        Me.Panel1.Controls.Add(Me.vdGP3)
        Me.Panel1.Controls.Add(Me.vdname3)
        Me.Panel1.Controls.Add(Me.vdPIM2)
        Me.Panel1.Controls.Add(Me.vdPLUS2)
        Me.Panel1.Controls.Add(Me.vdPTS2)
        Me.Panel1.Controls.Add(Me.vdG2)
        Me.Panel1.Controls.Add(Me.vdSH2)
        Me.Panel1.Controls.Add(Me.vdGP2)
        Me.Panel1.Controls.Add(Me.vdname2)
        Me.Panel1.Controls.Add(Me.vdPIM1)
        Me.Panel1.Controls.Add(Me.vdPLUS1)
        Me.Panel1.Controls.Add(Me.vdPTS1)
        Me.Panel1.Controls.Add(Me.vdG1)
        Me.Panel1.Controls.Add(Me.vdSH1)
        Me.Panel1.Controls.Add(Me.vdGP1)
        Me.Panel1.Controls.Add(Me.vdname1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.vdPIM0)
        Me.Panel1.Controls.Add(Me.vdPLUS0)
        Me.Panel1.Controls.Add(Me.vdPTS0)
        Me.Panel1.Controls.Add(Me.vdG0)
        Me.Panel1.Controls.Add(Me.vdSH0)
        Me.Panel1.Controls.Add(Me.vdGP0)
        Me.Panel1.Controls.Add(Me.vdname0)
        Me.Panel1.Controls.Add(Me.voPIM9)
        Me.Panel1.Controls.Add(Me.voPLUS9)
        Me.Panel1.Controls.Add(Me.voPTS9)
        Me.Panel1.Controls.Add(Me.voG9)
        Me.Panel1.Controls.Add(Me.voSH9)
        Me.Panel1.Controls.Add(Me.voGP9)
        Me.Panel1.Controls.Add(Me.voname9)
        Me.Panel1.Controls.Add(Me.voPIM8)
        Me.Panel1.Controls.Add(Me.voPLUS8)
        Me.Panel1.Controls.Add(Me.voPTS8)
        Me.Panel1.Controls.Add(Me.voG8)
        Me.Panel1.Controls.Add(Me.voSH8)
        Me.Panel1.Controls.Add(Me.voGP8)
        Me.Panel1.Controls.Add(Me.voname8)
        Me.Panel1.Controls.Add(Me.voPIM7)
        Me.Panel1.Controls.Add(Me.voPLUS7)
        Me.Panel1.Controls.Add(Me.voPTS7)
        Me.Panel1.Controls.Add(Me.voG7)
        Me.Panel1.Controls.Add(Me.voSH7)
        Me.Panel1.Controls.Add(Me.voGP7)
        Me.Panel1.Controls.Add(Me.voname7)
        Me.Panel1.Controls.Add(Me.voPIM6)
        Me.Panel1.Controls.Add(Me.voPLUS6)
        Me.Panel1.Controls.Add(Me.voPTS6)
        Me.Panel1.Controls.Add(Me.voG6)
        Me.Panel1.Controls.Add(Me.voSH6)
        Me.Panel1.Controls.Add(Me.voGP6)
        Me.Panel1.Controls.Add(Me.voname6)
        Me.Panel1.Controls.Add(Me.voPIM5)
        Me.Panel1.Controls.Add(Me.voPLUS5)
        Me.Panel1.Controls.Add(Me.voPTS5)
        Me.Panel1.Controls.Add(Me.voG5)
        Me.Panel1.Controls.Add(Me.voSH5)
        Me.Panel1.Controls.Add(Me.voGP5)
        Me.Panel1.Controls.Add(Me.voname5)
        Me.Panel1.Controls.Add(Me.voPIM4)
        Me.Panel1.Controls.Add(Me.voPLUS4)
        Me.Panel1.Controls.Add(Me.voPTS4)
        Me.Panel1.Controls.Add(Me.voG4)
        Me.Panel1.Controls.Add(Me.voSH4)
        Me.Panel1.Controls.Add(Me.voGP4)
        Me.Panel1.Controls.Add(Me.voname4)
        Me.Panel1.Controls.Add(Me.voPIM3)
        Me.Panel1.Controls.Add(Me.voPLUS3)
        Me.Panel1.Controls.Add(Me.voPTS3)
        Me.Panel1.Controls.Add(Me.voG3)
        Me.Panel1.Controls.Add(Me.voSH3)
        Me.Panel1.Controls.Add(Me.voGP3)
        Me.Panel1.Controls.Add(Me.voname3)
        Me.Panel1.Controls.Add(Me.voPIM2)
        Me.Panel1.Controls.Add(Me.voPLUS2)
        Me.Panel1.Controls.Add(Me.voPTS2)
        Me.Panel1.Controls.Add(Me.voG2)
        Me.Panel1.Controls.Add(Me.voSH2)
        Me.Panel1.Controls.Add(Me.voGP2)
        Me.Panel1.Controls.Add(Me.voname2)
        Me.Panel1.Controls.Add(Me.voPIM1)
        Me.Panel1.Controls.Add(Me.voPLUS1)
        Me.Panel1.Controls.Add(Me.voPTS1)
        Me.Panel1.Controls.Add(Me.voG1)
        Me.Panel1.Controls.Add(Me.voSH1)
        Me.Panel1.Controls.Add(Me.voGP1)
        Me.Panel1.Controls.Add(Me.voname1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.voPIM0)
        Me.Panel1.Controls.Add(Me.voPLUS0)
        Me.Panel1.Controls.Add(Me.voPTS0)
        Me.Panel1.Controls.Add(Me.voG0)
        Me.Panel1.Controls.Add(Me.voSH0)
        Me.Panel1.Controls.Add(Me.voGP0)
        Me.Panel1.Controls.Add(Me.voname0)
        Me.Panel1.Controls.Add(Me.visitordefense)
        Me.Panel1.Controls.Add(Me.visitoroffense)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.visitorlocale)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.visitorgoalie)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.visitorname)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(842, 460)
        Me.Panel1.TabIndex = 434
        '
        'Hiddendatagrid
        '
        Me.Hiddendatagrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Hiddendatagrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column8, Me.Column7})
        Me.Hiddendatagrid.Location = New System.Drawing.Point(451, 103)
        Me.Hiddendatagrid.Name = "Hiddendatagrid"
        Me.Hiddendatagrid.RowHeadersWidth = 51
        Me.Hiddendatagrid.Size = New System.Drawing.Size(225, 144)
        Me.Hiddendatagrid.TabIndex = 639
        Me.Hiddendatagrid.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(559, 195)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(214, 100)
        Me.Panel3.TabIndex = 643
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(4, 195)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(556, 225)
        Me.Panel2.TabIndex = 642
        '
        'vgGP2
        '
        Me.vgGP2.Location = New System.Drawing.Point(673, 253)
        Me.vgGP2.MaxLength = 4
        Me.vgGP2.Name = "vgGP2"
        Me.vgGP2.Size = New System.Drawing.Size(18, 20)
        Me.vgGP2.TabIndex = 593
        Me.vgGP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgGP1
        '
        Me.vgGP1.Location = New System.Drawing.Point(673, 232)
        Me.vgGP1.MaxLength = 4
        Me.vgGP1.Name = "vgGP1"
        Me.vgGP1.Size = New System.Drawing.Size(18, 20)
        Me.vgGP1.TabIndex = 590
        Me.vgGP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(672, 196)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 12)
        Me.Label21.TabIndex = 641
        Me.Label21.Text = "GP"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vgGP0
        '
        Me.vgGP0.Location = New System.Drawing.Point(673, 211)
        Me.vgGP0.MaxLength = 4
        Me.vgGP0.Name = "vgGP0"
        Me.vgGP0.Size = New System.Drawing.Size(18, 20)
        Me.vgGP0.TabIndex = 587
        Me.vgGP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Yellow
        Me.Label20.Location = New System.Drawing.Point(0, 425)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(842, 48)
        Me.Label20.TabIndex = 603
        Me.Label20.Text = "Enter a player's season stats to develop his usable stats for next season. Use no " &
    "decimals for goalie SV% (Ex: 92.4 should be 92)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(685, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 602
        Me.Label19.Text = "Label19"
        Me.Label19.Visible = False
        '
        'DEVELOPBUTTON
        '
        Me.DEVELOPBUTTON.Enabled = False
        Me.DEVELOPBUTTON.Location = New System.Drawing.Point(609, 310)
        Me.DEVELOPBUTTON.Name = "DEVELOPBUTTON"
        Me.DEVELOPBUTTON.Size = New System.Drawing.Size(157, 65)
        Me.DEVELOPBUTTON.TabIndex = 601
        Me.DEVELOPBUTTON.Text = "DEVELOP PLAYERS"
        Me.DEVELOPBUTTON.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(609, 379)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(157, 32)
        Me.Button3.TabIndex = 600
        Me.Button3.Text = "MENU"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(572, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 12)
        Me.Label18.TabIndex = 599
        Me.Label18.Text = "GOALIE NAME"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(298, 196)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 12)
        Me.Label17.TabIndex = 598
        Me.Label17.Text = "SKATER NAME"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(21, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 12)
        Me.Label16.TabIndex = 597
        Me.Label16.Text = "SKATER NAME"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vgSV2
        '
        Me.vgSV2.Location = New System.Drawing.Point(725, 253)
        Me.vgSV2.MaxLength = 3
        Me.vgSV2.Name = "vgSV2"
        Me.vgSV2.Size = New System.Drawing.Size(31, 20)
        Me.vgSV2.TabIndex = 595
        Me.vgSV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgSH2
        '
        Me.vgSH2.Location = New System.Drawing.Point(693, 253)
        Me.vgSH2.MaxLength = 4
        Me.vgSH2.Name = "vgSH2"
        Me.vgSH2.Size = New System.Drawing.Size(30, 20)
        Me.vgSH2.TabIndex = 594
        Me.vgSH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgname2
        '
        Me.vgname2.Location = New System.Drawing.Point(557, 253)
        Me.vgname2.Name = "vgname2"
        Me.vgname2.ReadOnly = True
        Me.vgname2.Size = New System.Drawing.Size(114, 20)
        Me.vgname2.TabIndex = 594
        Me.vgname2.TabStop = False
        '
        'vgSV1
        '
        Me.vgSV1.Location = New System.Drawing.Point(725, 232)
        Me.vgSV1.MaxLength = 3
        Me.vgSV1.Name = "vgSV1"
        Me.vgSV1.Size = New System.Drawing.Size(31, 20)
        Me.vgSV1.TabIndex = 592
        Me.vgSV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgSH1
        '
        Me.vgSH1.Location = New System.Drawing.Point(693, 232)
        Me.vgSH1.MaxLength = 4
        Me.vgSH1.Name = "vgSH1"
        Me.vgSH1.Size = New System.Drawing.Size(30, 20)
        Me.vgSH1.TabIndex = 591
        Me.vgSH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgname1
        '
        Me.vgname1.Location = New System.Drawing.Point(557, 232)
        Me.vgname1.Name = "vgname1"
        Me.vgname1.ReadOnly = True
        Me.vgname1.Size = New System.Drawing.Size(114, 20)
        Me.vgname1.TabIndex = 591
        Me.vgname1.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(725, 196)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 590
        Me.Label14.Text = "SV%"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(698, 196)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 12)
        Me.Label15.TabIndex = 589
        Me.Label15.Text = "SH"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vgSV0
        '
        Me.vgSV0.Location = New System.Drawing.Point(725, 211)
        Me.vgSV0.MaxLength = 3
        Me.vgSV0.Name = "vgSV0"
        Me.vgSV0.Size = New System.Drawing.Size(31, 20)
        Me.vgSV0.TabIndex = 589
        Me.vgSV0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgSH0
        '
        Me.vgSH0.Location = New System.Drawing.Point(693, 211)
        Me.vgSH0.MaxLength = 4
        Me.vgSH0.Name = "vgSH0"
        Me.vgSH0.Size = New System.Drawing.Size(30, 20)
        Me.vgSH0.TabIndex = 588
        Me.vgSH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vgname0
        '
        Me.vgname0.Location = New System.Drawing.Point(557, 211)
        Me.vgname0.Name = "vgname0"
        Me.vgname0.ReadOnly = True
        Me.vgname0.Size = New System.Drawing.Size(114, 20)
        Me.vgname0.TabIndex = 586
        Me.vgname0.TabStop = False
        '
        'vdPIM9
        '
        Me.vdPIM9.Location = New System.Drawing.Point(527, 400)
        Me.vdPIM9.MaxLength = 3
        Me.vdPIM9.Name = "vdPIM9"
        Me.vdPIM9.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM9.TabIndex = 585
        Me.vdPIM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS9
        '
        Me.vdPLUS9.Location = New System.Drawing.Point(501, 400)
        Me.vdPLUS9.MaxLength = 4
        Me.vdPLUS9.Name = "vdPLUS9"
        Me.vdPLUS9.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS9.TabIndex = 584
        Me.vdPLUS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS9
        '
        Me.vdPTS9.Location = New System.Drawing.Point(475, 400)
        Me.vdPTS9.MaxLength = 3
        Me.vdPTS9.Name = "vdPTS9"
        Me.vdPTS9.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS9.TabIndex = 583
        Me.vdPTS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG9
        '
        Me.vdG9.Location = New System.Drawing.Point(449, 400)
        Me.vdG9.MaxLength = 3
        Me.vdG9.Name = "vdG9"
        Me.vdG9.Size = New System.Drawing.Size(25, 20)
        Me.vdG9.TabIndex = 582
        Me.vdG9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH9
        '
        Me.vdSH9.Location = New System.Drawing.Point(423, 400)
        Me.vdSH9.MaxLength = 3
        Me.vdSH9.Name = "vdSH9"
        Me.vdSH9.Size = New System.Drawing.Size(25, 20)
        Me.vdSH9.TabIndex = 581
        Me.vdSH9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP9
        '
        Me.vdGP9.Location = New System.Drawing.Point(397, 400)
        Me.vdGP9.MaxLength = 3
        Me.vdGP9.Name = "vdGP9"
        Me.vdGP9.Size = New System.Drawing.Size(25, 20)
        Me.vdGP9.TabIndex = 580
        Me.vdGP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname9
        '
        Me.vdname9.Location = New System.Drawing.Point(281, 400)
        Me.vdname9.Name = "vdname9"
        Me.vdname9.ReadOnly = True
        Me.vdname9.Size = New System.Drawing.Size(114, 20)
        Me.vdname9.TabIndex = 579
        Me.vdname9.TabStop = False
        '
        'vdPIM8
        '
        Me.vdPIM8.Location = New System.Drawing.Point(527, 379)
        Me.vdPIM8.MaxLength = 3
        Me.vdPIM8.Name = "vdPIM8"
        Me.vdPIM8.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM8.TabIndex = 578
        Me.vdPIM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS8
        '
        Me.vdPLUS8.Location = New System.Drawing.Point(501, 379)
        Me.vdPLUS8.MaxLength = 4
        Me.vdPLUS8.Name = "vdPLUS8"
        Me.vdPLUS8.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS8.TabIndex = 577
        Me.vdPLUS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS8
        '
        Me.vdPTS8.Location = New System.Drawing.Point(475, 379)
        Me.vdPTS8.MaxLength = 3
        Me.vdPTS8.Name = "vdPTS8"
        Me.vdPTS8.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS8.TabIndex = 576
        Me.vdPTS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG8
        '
        Me.vdG8.Location = New System.Drawing.Point(449, 379)
        Me.vdG8.MaxLength = 3
        Me.vdG8.Name = "vdG8"
        Me.vdG8.Size = New System.Drawing.Size(25, 20)
        Me.vdG8.TabIndex = 575
        Me.vdG8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH8
        '
        Me.vdSH8.Location = New System.Drawing.Point(423, 379)
        Me.vdSH8.MaxLength = 3
        Me.vdSH8.Name = "vdSH8"
        Me.vdSH8.Size = New System.Drawing.Size(25, 20)
        Me.vdSH8.TabIndex = 574
        Me.vdSH8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP8
        '
        Me.vdGP8.Location = New System.Drawing.Point(397, 379)
        Me.vdGP8.MaxLength = 3
        Me.vdGP8.Name = "vdGP8"
        Me.vdGP8.Size = New System.Drawing.Size(25, 20)
        Me.vdGP8.TabIndex = 573
        Me.vdGP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname8
        '
        Me.vdname8.Location = New System.Drawing.Point(281, 379)
        Me.vdname8.Name = "vdname8"
        Me.vdname8.ReadOnly = True
        Me.vdname8.Size = New System.Drawing.Size(114, 20)
        Me.vdname8.TabIndex = 572
        Me.vdname8.TabStop = False
        '
        'vdPIM7
        '
        Me.vdPIM7.Location = New System.Drawing.Point(527, 358)
        Me.vdPIM7.MaxLength = 3
        Me.vdPIM7.Name = "vdPIM7"
        Me.vdPIM7.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM7.TabIndex = 571
        Me.vdPIM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS7
        '
        Me.vdPLUS7.Location = New System.Drawing.Point(501, 358)
        Me.vdPLUS7.MaxLength = 4
        Me.vdPLUS7.Name = "vdPLUS7"
        Me.vdPLUS7.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS7.TabIndex = 570
        Me.vdPLUS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS7
        '
        Me.vdPTS7.Location = New System.Drawing.Point(475, 358)
        Me.vdPTS7.MaxLength = 3
        Me.vdPTS7.Name = "vdPTS7"
        Me.vdPTS7.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS7.TabIndex = 569
        Me.vdPTS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG7
        '
        Me.vdG7.Location = New System.Drawing.Point(449, 358)
        Me.vdG7.MaxLength = 3
        Me.vdG7.Name = "vdG7"
        Me.vdG7.Size = New System.Drawing.Size(25, 20)
        Me.vdG7.TabIndex = 568
        Me.vdG7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH7
        '
        Me.vdSH7.Location = New System.Drawing.Point(423, 358)
        Me.vdSH7.MaxLength = 3
        Me.vdSH7.Name = "vdSH7"
        Me.vdSH7.Size = New System.Drawing.Size(25, 20)
        Me.vdSH7.TabIndex = 567
        Me.vdSH7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP7
        '
        Me.vdGP7.Location = New System.Drawing.Point(397, 358)
        Me.vdGP7.MaxLength = 3
        Me.vdGP7.Name = "vdGP7"
        Me.vdGP7.Size = New System.Drawing.Size(25, 20)
        Me.vdGP7.TabIndex = 566
        Me.vdGP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname7
        '
        Me.vdname7.Location = New System.Drawing.Point(281, 358)
        Me.vdname7.Name = "vdname7"
        Me.vdname7.ReadOnly = True
        Me.vdname7.Size = New System.Drawing.Size(114, 20)
        Me.vdname7.TabIndex = 565
        Me.vdname7.TabStop = False
        '
        'vdPIM6
        '
        Me.vdPIM6.Location = New System.Drawing.Point(527, 337)
        Me.vdPIM6.MaxLength = 3
        Me.vdPIM6.Name = "vdPIM6"
        Me.vdPIM6.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM6.TabIndex = 564
        Me.vdPIM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS6
        '
        Me.vdPLUS6.Location = New System.Drawing.Point(501, 337)
        Me.vdPLUS6.MaxLength = 4
        Me.vdPLUS6.Name = "vdPLUS6"
        Me.vdPLUS6.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS6.TabIndex = 563
        Me.vdPLUS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS6
        '
        Me.vdPTS6.Location = New System.Drawing.Point(475, 337)
        Me.vdPTS6.MaxLength = 3
        Me.vdPTS6.Name = "vdPTS6"
        Me.vdPTS6.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS6.TabIndex = 562
        Me.vdPTS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG6
        '
        Me.vdG6.Location = New System.Drawing.Point(449, 337)
        Me.vdG6.MaxLength = 3
        Me.vdG6.Name = "vdG6"
        Me.vdG6.Size = New System.Drawing.Size(25, 20)
        Me.vdG6.TabIndex = 561
        Me.vdG6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH6
        '
        Me.vdSH6.Location = New System.Drawing.Point(423, 337)
        Me.vdSH6.MaxLength = 3
        Me.vdSH6.Name = "vdSH6"
        Me.vdSH6.Size = New System.Drawing.Size(25, 20)
        Me.vdSH6.TabIndex = 560
        Me.vdSH6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP6
        '
        Me.vdGP6.Location = New System.Drawing.Point(397, 337)
        Me.vdGP6.MaxLength = 3
        Me.vdGP6.Name = "vdGP6"
        Me.vdGP6.Size = New System.Drawing.Size(25, 20)
        Me.vdGP6.TabIndex = 559
        Me.vdGP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname6
        '
        Me.vdname6.Location = New System.Drawing.Point(281, 337)
        Me.vdname6.Name = "vdname6"
        Me.vdname6.ReadOnly = True
        Me.vdname6.Size = New System.Drawing.Size(114, 20)
        Me.vdname6.TabIndex = 558
        Me.vdname6.TabStop = False
        '
        'vdPIM5
        '
        Me.vdPIM5.Location = New System.Drawing.Point(527, 316)
        Me.vdPIM5.MaxLength = 3
        Me.vdPIM5.Name = "vdPIM5"
        Me.vdPIM5.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM5.TabIndex = 557
        Me.vdPIM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS5
        '
        Me.vdPLUS5.Location = New System.Drawing.Point(501, 316)
        Me.vdPLUS5.MaxLength = 4
        Me.vdPLUS5.Name = "vdPLUS5"
        Me.vdPLUS5.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS5.TabIndex = 556
        Me.vdPLUS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS5
        '
        Me.vdPTS5.Location = New System.Drawing.Point(475, 316)
        Me.vdPTS5.MaxLength = 3
        Me.vdPTS5.Name = "vdPTS5"
        Me.vdPTS5.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS5.TabIndex = 555
        Me.vdPTS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG5
        '
        Me.vdG5.Location = New System.Drawing.Point(449, 316)
        Me.vdG5.MaxLength = 3
        Me.vdG5.Name = "vdG5"
        Me.vdG5.Size = New System.Drawing.Size(25, 20)
        Me.vdG5.TabIndex = 554
        Me.vdG5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH5
        '
        Me.vdSH5.Location = New System.Drawing.Point(423, 316)
        Me.vdSH5.MaxLength = 3
        Me.vdSH5.Name = "vdSH5"
        Me.vdSH5.Size = New System.Drawing.Size(25, 20)
        Me.vdSH5.TabIndex = 553
        Me.vdSH5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP5
        '
        Me.vdGP5.Location = New System.Drawing.Point(397, 316)
        Me.vdGP5.MaxLength = 3
        Me.vdGP5.Name = "vdGP5"
        Me.vdGP5.Size = New System.Drawing.Size(25, 20)
        Me.vdGP5.TabIndex = 552
        Me.vdGP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname5
        '
        Me.vdname5.Location = New System.Drawing.Point(281, 316)
        Me.vdname5.Name = "vdname5"
        Me.vdname5.ReadOnly = True
        Me.vdname5.Size = New System.Drawing.Size(114, 20)
        Me.vdname5.TabIndex = 551
        Me.vdname5.TabStop = False
        '
        'vdPIM4
        '
        Me.vdPIM4.Location = New System.Drawing.Point(527, 295)
        Me.vdPIM4.MaxLength = 3
        Me.vdPIM4.Name = "vdPIM4"
        Me.vdPIM4.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM4.TabIndex = 550
        Me.vdPIM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS4
        '
        Me.vdPLUS4.Location = New System.Drawing.Point(501, 295)
        Me.vdPLUS4.MaxLength = 4
        Me.vdPLUS4.Name = "vdPLUS4"
        Me.vdPLUS4.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS4.TabIndex = 549
        Me.vdPLUS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS4
        '
        Me.vdPTS4.Location = New System.Drawing.Point(475, 295)
        Me.vdPTS4.MaxLength = 3
        Me.vdPTS4.Name = "vdPTS4"
        Me.vdPTS4.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS4.TabIndex = 548
        Me.vdPTS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG4
        '
        Me.vdG4.Location = New System.Drawing.Point(449, 295)
        Me.vdG4.MaxLength = 3
        Me.vdG4.Name = "vdG4"
        Me.vdG4.Size = New System.Drawing.Size(25, 20)
        Me.vdG4.TabIndex = 547
        Me.vdG4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH4
        '
        Me.vdSH4.Location = New System.Drawing.Point(423, 295)
        Me.vdSH4.MaxLength = 3
        Me.vdSH4.Name = "vdSH4"
        Me.vdSH4.Size = New System.Drawing.Size(25, 20)
        Me.vdSH4.TabIndex = 546
        Me.vdSH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP4
        '
        Me.vdGP4.Location = New System.Drawing.Point(397, 295)
        Me.vdGP4.MaxLength = 3
        Me.vdGP4.Name = "vdGP4"
        Me.vdGP4.Size = New System.Drawing.Size(25, 20)
        Me.vdGP4.TabIndex = 545
        Me.vdGP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname4
        '
        Me.vdname4.Location = New System.Drawing.Point(281, 295)
        Me.vdname4.Name = "vdname4"
        Me.vdname4.ReadOnly = True
        Me.vdname4.Size = New System.Drawing.Size(114, 20)
        Me.vdname4.TabIndex = 544
        Me.vdname4.TabStop = False
        '
        'vdPIM3
        '
        Me.vdPIM3.Location = New System.Drawing.Point(527, 274)
        Me.vdPIM3.MaxLength = 3
        Me.vdPIM3.Name = "vdPIM3"
        Me.vdPIM3.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM3.TabIndex = 543
        Me.vdPIM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS3
        '
        Me.vdPLUS3.Location = New System.Drawing.Point(501, 274)
        Me.vdPLUS3.MaxLength = 4
        Me.vdPLUS3.Name = "vdPLUS3"
        Me.vdPLUS3.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS3.TabIndex = 542
        Me.vdPLUS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS3
        '
        Me.vdPTS3.Location = New System.Drawing.Point(475, 274)
        Me.vdPTS3.MaxLength = 3
        Me.vdPTS3.Name = "vdPTS3"
        Me.vdPTS3.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS3.TabIndex = 541
        Me.vdPTS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG3
        '
        Me.vdG3.Location = New System.Drawing.Point(449, 274)
        Me.vdG3.MaxLength = 3
        Me.vdG3.Name = "vdG3"
        Me.vdG3.Size = New System.Drawing.Size(25, 20)
        Me.vdG3.TabIndex = 540
        Me.vdG3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH3
        '
        Me.vdSH3.Location = New System.Drawing.Point(423, 274)
        Me.vdSH3.MaxLength = 3
        Me.vdSH3.Name = "vdSH3"
        Me.vdSH3.Size = New System.Drawing.Size(25, 20)
        Me.vdSH3.TabIndex = 539
        Me.vdSH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP3
        '
        Me.vdGP3.Location = New System.Drawing.Point(397, 274)
        Me.vdGP3.MaxLength = 3
        Me.vdGP3.Name = "vdGP3"
        Me.vdGP3.Size = New System.Drawing.Size(25, 20)
        Me.vdGP3.TabIndex = 538
        Me.vdGP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname3
        '
        Me.vdname3.Location = New System.Drawing.Point(281, 274)
        Me.vdname3.Name = "vdname3"
        Me.vdname3.ReadOnly = True
        Me.vdname3.Size = New System.Drawing.Size(114, 20)
        Me.vdname3.TabIndex = 537
        Me.vdname3.TabStop = False
        '
        'vdPIM2
        '
        Me.vdPIM2.Location = New System.Drawing.Point(527, 253)
        Me.vdPIM2.MaxLength = 3
        Me.vdPIM2.Name = "vdPIM2"
        Me.vdPIM2.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM2.TabIndex = 536
        Me.vdPIM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS2
        '
        Me.vdPLUS2.Location = New System.Drawing.Point(501, 253)
        Me.vdPLUS2.MaxLength = 4
        Me.vdPLUS2.Name = "vdPLUS2"
        Me.vdPLUS2.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS2.TabIndex = 535
        Me.vdPLUS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS2
        '
        Me.vdPTS2.Location = New System.Drawing.Point(475, 253)
        Me.vdPTS2.MaxLength = 3
        Me.vdPTS2.Name = "vdPTS2"
        Me.vdPTS2.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS2.TabIndex = 534
        Me.vdPTS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG2
        '
        Me.vdG2.Location = New System.Drawing.Point(449, 253)
        Me.vdG2.MaxLength = 3
        Me.vdG2.Name = "vdG2"
        Me.vdG2.Size = New System.Drawing.Size(25, 20)
        Me.vdG2.TabIndex = 533
        Me.vdG2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH2
        '
        Me.vdSH2.Location = New System.Drawing.Point(423, 253)
        Me.vdSH2.MaxLength = 3
        Me.vdSH2.Name = "vdSH2"
        Me.vdSH2.Size = New System.Drawing.Size(25, 20)
        Me.vdSH2.TabIndex = 532
        Me.vdSH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP2
        '
        Me.vdGP2.Location = New System.Drawing.Point(397, 253)
        Me.vdGP2.MaxLength = 3
        Me.vdGP2.Name = "vdGP2"
        Me.vdGP2.Size = New System.Drawing.Size(25, 20)
        Me.vdGP2.TabIndex = 531
        Me.vdGP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname2
        '
        Me.vdname2.Location = New System.Drawing.Point(281, 253)
        Me.vdname2.Name = "vdname2"
        Me.vdname2.ReadOnly = True
        Me.vdname2.Size = New System.Drawing.Size(114, 20)
        Me.vdname2.TabIndex = 530
        Me.vdname2.TabStop = False
        '
        'vdPIM1
        '
        Me.vdPIM1.Location = New System.Drawing.Point(527, 232)
        Me.vdPIM1.MaxLength = 3
        Me.vdPIM1.Name = "vdPIM1"
        Me.vdPIM1.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM1.TabIndex = 529
        Me.vdPIM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS1
        '
        Me.vdPLUS1.Location = New System.Drawing.Point(501, 232)
        Me.vdPLUS1.MaxLength = 4
        Me.vdPLUS1.Name = "vdPLUS1"
        Me.vdPLUS1.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS1.TabIndex = 528
        Me.vdPLUS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS1
        '
        Me.vdPTS1.Location = New System.Drawing.Point(475, 232)
        Me.vdPTS1.MaxLength = 3
        Me.vdPTS1.Name = "vdPTS1"
        Me.vdPTS1.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS1.TabIndex = 527
        Me.vdPTS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG1
        '
        Me.vdG1.Location = New System.Drawing.Point(449, 232)
        Me.vdG1.MaxLength = 3
        Me.vdG1.Name = "vdG1"
        Me.vdG1.Size = New System.Drawing.Size(25, 20)
        Me.vdG1.TabIndex = 526
        Me.vdG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH1
        '
        Me.vdSH1.Location = New System.Drawing.Point(423, 232)
        Me.vdSH1.MaxLength = 3
        Me.vdSH1.Name = "vdSH1"
        Me.vdSH1.Size = New System.Drawing.Size(25, 20)
        Me.vdSH1.TabIndex = 525
        Me.vdSH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP1
        '
        Me.vdGP1.Location = New System.Drawing.Point(397, 232)
        Me.vdGP1.MaxLength = 3
        Me.vdGP1.Name = "vdGP1"
        Me.vdGP1.Size = New System.Drawing.Size(25, 20)
        Me.vdGP1.TabIndex = 524
        Me.vdGP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname1
        '
        Me.vdname1.Location = New System.Drawing.Point(281, 232)
        Me.vdname1.Name = "vdname1"
        Me.vdname1.ReadOnly = True
        Me.vdname1.Size = New System.Drawing.Size(114, 20)
        Me.vdname1.TabIndex = 523
        Me.vdname1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(526, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 12)
        Me.Label8.TabIndex = 522
        Me.Label8.Text = "PIM"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(455, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 12)
        Me.Label9.TabIndex = 521
        Me.Label9.Text = "G"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(504, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 12)
        Me.Label10.TabIndex = 520
        Me.Label10.Text = "+/-"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(475, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 12)
        Me.Label11.TabIndex = 519
        Me.Label11.Text = "PTS"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(425, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 12)
        Me.Label12.TabIndex = 518
        Me.Label12.Text = "SH"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(400, 196)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 12)
        Me.Label13.TabIndex = 517
        Me.Label13.Text = "GP"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vdPIM0
        '
        Me.vdPIM0.Location = New System.Drawing.Point(527, 211)
        Me.vdPIM0.MaxLength = 3
        Me.vdPIM0.Name = "vdPIM0"
        Me.vdPIM0.Size = New System.Drawing.Size(25, 20)
        Me.vdPIM0.TabIndex = 516
        Me.vdPIM0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPLUS0
        '
        Me.vdPLUS0.Location = New System.Drawing.Point(501, 211)
        Me.vdPLUS0.MaxLength = 4
        Me.vdPLUS0.Name = "vdPLUS0"
        Me.vdPLUS0.Size = New System.Drawing.Size(25, 20)
        Me.vdPLUS0.TabIndex = 515
        Me.vdPLUS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdPTS0
        '
        Me.vdPTS0.Location = New System.Drawing.Point(475, 211)
        Me.vdPTS0.MaxLength = 3
        Me.vdPTS0.Name = "vdPTS0"
        Me.vdPTS0.Size = New System.Drawing.Size(25, 20)
        Me.vdPTS0.TabIndex = 514
        Me.vdPTS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdG0
        '
        Me.vdG0.Location = New System.Drawing.Point(449, 211)
        Me.vdG0.MaxLength = 3
        Me.vdG0.Name = "vdG0"
        Me.vdG0.Size = New System.Drawing.Size(25, 20)
        Me.vdG0.TabIndex = 513
        Me.vdG0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdSH0
        '
        Me.vdSH0.Location = New System.Drawing.Point(423, 211)
        Me.vdSH0.MaxLength = 3
        Me.vdSH0.Name = "vdSH0"
        Me.vdSH0.Size = New System.Drawing.Size(25, 20)
        Me.vdSH0.TabIndex = 512
        Me.vdSH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdGP0
        '
        Me.vdGP0.Location = New System.Drawing.Point(397, 211)
        Me.vdGP0.MaxLength = 3
        Me.vdGP0.Name = "vdGP0"
        Me.vdGP0.Size = New System.Drawing.Size(25, 20)
        Me.vdGP0.TabIndex = 511
        Me.vdGP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'vdname0
        '
        Me.vdname0.Location = New System.Drawing.Point(281, 211)
        Me.vdname0.Name = "vdname0"
        Me.vdname0.ReadOnly = True
        Me.vdname0.Size = New System.Drawing.Size(114, 20)
        Me.vdname0.TabIndex = 510
        Me.vdname0.TabStop = False
        '
        'voPIM9
        '
        Me.voPIM9.Location = New System.Drawing.Point(250, 400)
        Me.voPIM9.MaxLength = 3
        Me.voPIM9.Name = "voPIM9"
        Me.voPIM9.Size = New System.Drawing.Size(25, 20)
        Me.voPIM9.TabIndex = 509
        Me.voPIM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS9
        '
        Me.voPLUS9.Location = New System.Drawing.Point(224, 400)
        Me.voPLUS9.MaxLength = 4
        Me.voPLUS9.Name = "voPLUS9"
        Me.voPLUS9.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS9.TabIndex = 508
        Me.voPLUS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS9
        '
        Me.voPTS9.Location = New System.Drawing.Point(198, 400)
        Me.voPTS9.MaxLength = 3
        Me.voPTS9.Name = "voPTS9"
        Me.voPTS9.Size = New System.Drawing.Size(25, 20)
        Me.voPTS9.TabIndex = 507
        Me.voPTS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG9
        '
        Me.voG9.Location = New System.Drawing.Point(172, 400)
        Me.voG9.MaxLength = 3
        Me.voG9.Name = "voG9"
        Me.voG9.Size = New System.Drawing.Size(25, 20)
        Me.voG9.TabIndex = 506
        Me.voG9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH9
        '
        Me.voSH9.Location = New System.Drawing.Point(146, 400)
        Me.voSH9.MaxLength = 3
        Me.voSH9.Name = "voSH9"
        Me.voSH9.Size = New System.Drawing.Size(25, 20)
        Me.voSH9.TabIndex = 505
        Me.voSH9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP9
        '
        Me.voGP9.Location = New System.Drawing.Point(120, 400)
        Me.voGP9.MaxLength = 3
        Me.voGP9.Name = "voGP9"
        Me.voGP9.Size = New System.Drawing.Size(25, 20)
        Me.voGP9.TabIndex = 504
        Me.voGP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname9
        '
        Me.voname9.Location = New System.Drawing.Point(4, 400)
        Me.voname9.Name = "voname9"
        Me.voname9.ReadOnly = True
        Me.voname9.Size = New System.Drawing.Size(114, 20)
        Me.voname9.TabIndex = 503
        Me.voname9.TabStop = False
        '
        'voPIM8
        '
        Me.voPIM8.Location = New System.Drawing.Point(250, 379)
        Me.voPIM8.MaxLength = 3
        Me.voPIM8.Name = "voPIM8"
        Me.voPIM8.Size = New System.Drawing.Size(25, 20)
        Me.voPIM8.TabIndex = 502
        Me.voPIM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS8
        '
        Me.voPLUS8.Location = New System.Drawing.Point(224, 379)
        Me.voPLUS8.MaxLength = 4
        Me.voPLUS8.Name = "voPLUS8"
        Me.voPLUS8.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS8.TabIndex = 501
        Me.voPLUS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS8
        '
        Me.voPTS8.Location = New System.Drawing.Point(198, 379)
        Me.voPTS8.MaxLength = 3
        Me.voPTS8.Name = "voPTS8"
        Me.voPTS8.Size = New System.Drawing.Size(25, 20)
        Me.voPTS8.TabIndex = 500
        Me.voPTS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG8
        '
        Me.voG8.Location = New System.Drawing.Point(172, 379)
        Me.voG8.MaxLength = 3
        Me.voG8.Name = "voG8"
        Me.voG8.Size = New System.Drawing.Size(25, 20)
        Me.voG8.TabIndex = 499
        Me.voG8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH8
        '
        Me.voSH8.Location = New System.Drawing.Point(146, 379)
        Me.voSH8.MaxLength = 3
        Me.voSH8.Name = "voSH8"
        Me.voSH8.Size = New System.Drawing.Size(25, 20)
        Me.voSH8.TabIndex = 498
        Me.voSH8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP8
        '
        Me.voGP8.Location = New System.Drawing.Point(120, 379)
        Me.voGP8.MaxLength = 3
        Me.voGP8.Name = "voGP8"
        Me.voGP8.Size = New System.Drawing.Size(25, 20)
        Me.voGP8.TabIndex = 497
        Me.voGP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname8
        '
        Me.voname8.Location = New System.Drawing.Point(4, 379)
        Me.voname8.Name = "voname8"
        Me.voname8.ReadOnly = True
        Me.voname8.Size = New System.Drawing.Size(114, 20)
        Me.voname8.TabIndex = 496
        Me.voname8.TabStop = False
        '
        'voPIM7
        '
        Me.voPIM7.Location = New System.Drawing.Point(250, 358)
        Me.voPIM7.MaxLength = 3
        Me.voPIM7.Name = "voPIM7"
        Me.voPIM7.Size = New System.Drawing.Size(25, 20)
        Me.voPIM7.TabIndex = 495
        Me.voPIM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS7
        '
        Me.voPLUS7.Location = New System.Drawing.Point(224, 358)
        Me.voPLUS7.MaxLength = 4
        Me.voPLUS7.Name = "voPLUS7"
        Me.voPLUS7.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS7.TabIndex = 494
        Me.voPLUS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS7
        '
        Me.voPTS7.Location = New System.Drawing.Point(198, 358)
        Me.voPTS7.MaxLength = 3
        Me.voPTS7.Name = "voPTS7"
        Me.voPTS7.Size = New System.Drawing.Size(25, 20)
        Me.voPTS7.TabIndex = 493
        Me.voPTS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG7
        '
        Me.voG7.Location = New System.Drawing.Point(172, 358)
        Me.voG7.MaxLength = 3
        Me.voG7.Name = "voG7"
        Me.voG7.Size = New System.Drawing.Size(25, 20)
        Me.voG7.TabIndex = 492
        Me.voG7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH7
        '
        Me.voSH7.Location = New System.Drawing.Point(146, 358)
        Me.voSH7.MaxLength = 3
        Me.voSH7.Name = "voSH7"
        Me.voSH7.Size = New System.Drawing.Size(25, 20)
        Me.voSH7.TabIndex = 491
        Me.voSH7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP7
        '
        Me.voGP7.Location = New System.Drawing.Point(120, 358)
        Me.voGP7.MaxLength = 3
        Me.voGP7.Name = "voGP7"
        Me.voGP7.Size = New System.Drawing.Size(25, 20)
        Me.voGP7.TabIndex = 490
        Me.voGP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname7
        '
        Me.voname7.Location = New System.Drawing.Point(4, 358)
        Me.voname7.Name = "voname7"
        Me.voname7.ReadOnly = True
        Me.voname7.Size = New System.Drawing.Size(114, 20)
        Me.voname7.TabIndex = 489
        Me.voname7.TabStop = False
        '
        'voPIM6
        '
        Me.voPIM6.Location = New System.Drawing.Point(250, 337)
        Me.voPIM6.MaxLength = 3
        Me.voPIM6.Name = "voPIM6"
        Me.voPIM6.Size = New System.Drawing.Size(25, 20)
        Me.voPIM6.TabIndex = 488
        Me.voPIM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS6
        '
        Me.voPLUS6.Location = New System.Drawing.Point(224, 337)
        Me.voPLUS6.MaxLength = 4
        Me.voPLUS6.Name = "voPLUS6"
        Me.voPLUS6.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS6.TabIndex = 487
        Me.voPLUS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS6
        '
        Me.voPTS6.Location = New System.Drawing.Point(198, 337)
        Me.voPTS6.MaxLength = 3
        Me.voPTS6.Name = "voPTS6"
        Me.voPTS6.Size = New System.Drawing.Size(25, 20)
        Me.voPTS6.TabIndex = 486
        Me.voPTS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG6
        '
        Me.voG6.Location = New System.Drawing.Point(172, 337)
        Me.voG6.MaxLength = 3
        Me.voG6.Name = "voG6"
        Me.voG6.Size = New System.Drawing.Size(25, 20)
        Me.voG6.TabIndex = 485
        Me.voG6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH6
        '
        Me.voSH6.Location = New System.Drawing.Point(146, 337)
        Me.voSH6.MaxLength = 3
        Me.voSH6.Name = "voSH6"
        Me.voSH6.Size = New System.Drawing.Size(25, 20)
        Me.voSH6.TabIndex = 484
        Me.voSH6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP6
        '
        Me.voGP6.Location = New System.Drawing.Point(120, 337)
        Me.voGP6.MaxLength = 3
        Me.voGP6.Name = "voGP6"
        Me.voGP6.Size = New System.Drawing.Size(25, 20)
        Me.voGP6.TabIndex = 483
        Me.voGP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname6
        '
        Me.voname6.Location = New System.Drawing.Point(4, 337)
        Me.voname6.Name = "voname6"
        Me.voname6.ReadOnly = True
        Me.voname6.Size = New System.Drawing.Size(114, 20)
        Me.voname6.TabIndex = 482
        Me.voname6.TabStop = False
        '
        'voPIM5
        '
        Me.voPIM5.Location = New System.Drawing.Point(250, 316)
        Me.voPIM5.MaxLength = 3
        Me.voPIM5.Name = "voPIM5"
        Me.voPIM5.Size = New System.Drawing.Size(25, 20)
        Me.voPIM5.TabIndex = 481
        Me.voPIM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS5
        '
        Me.voPLUS5.Location = New System.Drawing.Point(224, 316)
        Me.voPLUS5.MaxLength = 4
        Me.voPLUS5.Name = "voPLUS5"
        Me.voPLUS5.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS5.TabIndex = 480
        Me.voPLUS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS5
        '
        Me.voPTS5.Location = New System.Drawing.Point(198, 316)
        Me.voPTS5.MaxLength = 3
        Me.voPTS5.Name = "voPTS5"
        Me.voPTS5.Size = New System.Drawing.Size(25, 20)
        Me.voPTS5.TabIndex = 479
        Me.voPTS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG5
        '
        Me.voG5.Location = New System.Drawing.Point(172, 316)
        Me.voG5.MaxLength = 3
        Me.voG5.Name = "voG5"
        Me.voG5.Size = New System.Drawing.Size(25, 20)
        Me.voG5.TabIndex = 478
        Me.voG5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH5
        '
        Me.voSH5.Location = New System.Drawing.Point(146, 316)
        Me.voSH5.MaxLength = 3
        Me.voSH5.Name = "voSH5"
        Me.voSH5.Size = New System.Drawing.Size(25, 20)
        Me.voSH5.TabIndex = 477
        Me.voSH5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP5
        '
        Me.voGP5.Location = New System.Drawing.Point(120, 316)
        Me.voGP5.MaxLength = 3
        Me.voGP5.Name = "voGP5"
        Me.voGP5.Size = New System.Drawing.Size(25, 20)
        Me.voGP5.TabIndex = 476
        Me.voGP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname5
        '
        Me.voname5.Location = New System.Drawing.Point(4, 316)
        Me.voname5.Name = "voname5"
        Me.voname5.ReadOnly = True
        Me.voname5.Size = New System.Drawing.Size(114, 20)
        Me.voname5.TabIndex = 475
        Me.voname5.TabStop = False
        '
        'voPIM4
        '
        Me.voPIM4.Location = New System.Drawing.Point(250, 295)
        Me.voPIM4.MaxLength = 3
        Me.voPIM4.Name = "voPIM4"
        Me.voPIM4.Size = New System.Drawing.Size(25, 20)
        Me.voPIM4.TabIndex = 474
        Me.voPIM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS4
        '
        Me.voPLUS4.Location = New System.Drawing.Point(224, 295)
        Me.voPLUS4.MaxLength = 4
        Me.voPLUS4.Name = "voPLUS4"
        Me.voPLUS4.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS4.TabIndex = 473
        Me.voPLUS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS4
        '
        Me.voPTS4.Location = New System.Drawing.Point(198, 295)
        Me.voPTS4.MaxLength = 3
        Me.voPTS4.Name = "voPTS4"
        Me.voPTS4.Size = New System.Drawing.Size(25, 20)
        Me.voPTS4.TabIndex = 472
        Me.voPTS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG4
        '
        Me.voG4.Location = New System.Drawing.Point(172, 295)
        Me.voG4.MaxLength = 3
        Me.voG4.Name = "voG4"
        Me.voG4.Size = New System.Drawing.Size(25, 20)
        Me.voG4.TabIndex = 471
        Me.voG4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH4
        '
        Me.voSH4.Location = New System.Drawing.Point(146, 295)
        Me.voSH4.MaxLength = 3
        Me.voSH4.Name = "voSH4"
        Me.voSH4.Size = New System.Drawing.Size(25, 20)
        Me.voSH4.TabIndex = 470
        Me.voSH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP4
        '
        Me.voGP4.Location = New System.Drawing.Point(120, 295)
        Me.voGP4.MaxLength = 3
        Me.voGP4.Name = "voGP4"
        Me.voGP4.Size = New System.Drawing.Size(25, 20)
        Me.voGP4.TabIndex = 469
        Me.voGP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname4
        '
        Me.voname4.Location = New System.Drawing.Point(4, 295)
        Me.voname4.Name = "voname4"
        Me.voname4.ReadOnly = True
        Me.voname4.Size = New System.Drawing.Size(114, 20)
        Me.voname4.TabIndex = 468
        Me.voname4.TabStop = False
        '
        'voPIM3
        '
        Me.voPIM3.Location = New System.Drawing.Point(250, 274)
        Me.voPIM3.MaxLength = 3
        Me.voPIM3.Name = "voPIM3"
        Me.voPIM3.Size = New System.Drawing.Size(25, 20)
        Me.voPIM3.TabIndex = 467
        Me.voPIM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS3
        '
        Me.voPLUS3.Location = New System.Drawing.Point(224, 274)
        Me.voPLUS3.MaxLength = 4
        Me.voPLUS3.Name = "voPLUS3"
        Me.voPLUS3.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS3.TabIndex = 466
        Me.voPLUS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS3
        '
        Me.voPTS3.Location = New System.Drawing.Point(198, 274)
        Me.voPTS3.MaxLength = 3
        Me.voPTS3.Name = "voPTS3"
        Me.voPTS3.Size = New System.Drawing.Size(25, 20)
        Me.voPTS3.TabIndex = 465
        Me.voPTS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG3
        '
        Me.voG3.Location = New System.Drawing.Point(172, 274)
        Me.voG3.MaxLength = 3
        Me.voG3.Name = "voG3"
        Me.voG3.Size = New System.Drawing.Size(25, 20)
        Me.voG3.TabIndex = 464
        Me.voG3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH3
        '
        Me.voSH3.Location = New System.Drawing.Point(146, 274)
        Me.voSH3.MaxLength = 3
        Me.voSH3.Name = "voSH3"
        Me.voSH3.Size = New System.Drawing.Size(25, 20)
        Me.voSH3.TabIndex = 463
        Me.voSH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP3
        '
        Me.voGP3.Location = New System.Drawing.Point(120, 274)
        Me.voGP3.MaxLength = 3
        Me.voGP3.Name = "voGP3"
        Me.voGP3.Size = New System.Drawing.Size(25, 20)
        Me.voGP3.TabIndex = 462
        Me.voGP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname3
        '
        Me.voname3.Location = New System.Drawing.Point(4, 274)
        Me.voname3.Name = "voname3"
        Me.voname3.ReadOnly = True
        Me.voname3.Size = New System.Drawing.Size(114, 20)
        Me.voname3.TabIndex = 461
        Me.voname3.TabStop = False
        '
        'voPIM2
        '
        Me.voPIM2.Location = New System.Drawing.Point(250, 253)
        Me.voPIM2.MaxLength = 3
        Me.voPIM2.Name = "voPIM2"
        Me.voPIM2.Size = New System.Drawing.Size(25, 20)
        Me.voPIM2.TabIndex = 460
        Me.voPIM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS2
        '
        Me.voPLUS2.Location = New System.Drawing.Point(224, 253)
        Me.voPLUS2.MaxLength = 4
        Me.voPLUS2.Name = "voPLUS2"
        Me.voPLUS2.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS2.TabIndex = 459
        Me.voPLUS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS2
        '
        Me.voPTS2.Location = New System.Drawing.Point(198, 253)
        Me.voPTS2.MaxLength = 3
        Me.voPTS2.Name = "voPTS2"
        Me.voPTS2.Size = New System.Drawing.Size(25, 20)
        Me.voPTS2.TabIndex = 458
        Me.voPTS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG2
        '
        Me.voG2.Location = New System.Drawing.Point(172, 253)
        Me.voG2.MaxLength = 3
        Me.voG2.Name = "voG2"
        Me.voG2.Size = New System.Drawing.Size(25, 20)
        Me.voG2.TabIndex = 457
        Me.voG2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH2
        '
        Me.voSH2.Location = New System.Drawing.Point(146, 253)
        Me.voSH2.MaxLength = 3
        Me.voSH2.Name = "voSH2"
        Me.voSH2.Size = New System.Drawing.Size(25, 20)
        Me.voSH2.TabIndex = 456
        Me.voSH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP2
        '
        Me.voGP2.Location = New System.Drawing.Point(120, 253)
        Me.voGP2.MaxLength = 3
        Me.voGP2.Name = "voGP2"
        Me.voGP2.Size = New System.Drawing.Size(25, 20)
        Me.voGP2.TabIndex = 455
        Me.voGP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname2
        '
        Me.voname2.Location = New System.Drawing.Point(4, 253)
        Me.voname2.Name = "voname2"
        Me.voname2.ReadOnly = True
        Me.voname2.Size = New System.Drawing.Size(114, 20)
        Me.voname2.TabIndex = 454
        Me.voname2.TabStop = False
        '
        'voPIM1
        '
        Me.voPIM1.Location = New System.Drawing.Point(250, 232)
        Me.voPIM1.MaxLength = 3
        Me.voPIM1.Name = "voPIM1"
        Me.voPIM1.Size = New System.Drawing.Size(25, 20)
        Me.voPIM1.TabIndex = 453
        Me.voPIM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS1
        '
        Me.voPLUS1.Location = New System.Drawing.Point(224, 232)
        Me.voPLUS1.MaxLength = 4
        Me.voPLUS1.Name = "voPLUS1"
        Me.voPLUS1.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS1.TabIndex = 452
        Me.voPLUS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS1
        '
        Me.voPTS1.Location = New System.Drawing.Point(198, 232)
        Me.voPTS1.MaxLength = 3
        Me.voPTS1.Name = "voPTS1"
        Me.voPTS1.Size = New System.Drawing.Size(25, 20)
        Me.voPTS1.TabIndex = 451
        Me.voPTS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG1
        '
        Me.voG1.Location = New System.Drawing.Point(172, 232)
        Me.voG1.MaxLength = 3
        Me.voG1.Name = "voG1"
        Me.voG1.Size = New System.Drawing.Size(25, 20)
        Me.voG1.TabIndex = 450
        Me.voG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH1
        '
        Me.voSH1.Location = New System.Drawing.Point(146, 232)
        Me.voSH1.MaxLength = 3
        Me.voSH1.Name = "voSH1"
        Me.voSH1.Size = New System.Drawing.Size(25, 20)
        Me.voSH1.TabIndex = 449
        Me.voSH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP1
        '
        Me.voGP1.Location = New System.Drawing.Point(120, 232)
        Me.voGP1.MaxLength = 3
        Me.voGP1.Name = "voGP1"
        Me.voGP1.Size = New System.Drawing.Size(25, 20)
        Me.voGP1.TabIndex = 448
        Me.voGP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname1
        '
        Me.voname1.Location = New System.Drawing.Point(4, 232)
        Me.voname1.Name = "voname1"
        Me.voname1.ReadOnly = True
        Me.voname1.Size = New System.Drawing.Size(114, 20)
        Me.voname1.TabIndex = 447
        Me.voname1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(249, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 12)
        Me.Label7.TabIndex = 446
        Me.Label7.Text = "PIM"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(178, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 12)
        Me.Label6.TabIndex = 445
        Me.Label6.Text = "G"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(227, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 12)
        Me.Label5.TabIndex = 444
        Me.Label5.Text = "+/-"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(198, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 12)
        Me.Label4.TabIndex = 443
        Me.Label4.Text = "PTS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(148, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 12)
        Me.Label3.TabIndex = 442
        Me.Label3.Text = "SH"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(123, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 12)
        Me.Label1.TabIndex = 441
        Me.Label1.Text = "GP"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'voPIM0
        '
        Me.voPIM0.Location = New System.Drawing.Point(250, 211)
        Me.voPIM0.MaxLength = 3
        Me.voPIM0.Name = "voPIM0"
        Me.voPIM0.Size = New System.Drawing.Size(25, 20)
        Me.voPIM0.TabIndex = 440
        Me.voPIM0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPLUS0
        '
        Me.voPLUS0.Location = New System.Drawing.Point(224, 211)
        Me.voPLUS0.MaxLength = 4
        Me.voPLUS0.Name = "voPLUS0"
        Me.voPLUS0.Size = New System.Drawing.Size(25, 20)
        Me.voPLUS0.TabIndex = 439
        Me.voPLUS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voPTS0
        '
        Me.voPTS0.Location = New System.Drawing.Point(198, 211)
        Me.voPTS0.MaxLength = 3
        Me.voPTS0.Name = "voPTS0"
        Me.voPTS0.Size = New System.Drawing.Size(25, 20)
        Me.voPTS0.TabIndex = 438
        Me.voPTS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voG0
        '
        Me.voG0.Location = New System.Drawing.Point(172, 211)
        Me.voG0.MaxLength = 3
        Me.voG0.Name = "voG0"
        Me.voG0.Size = New System.Drawing.Size(25, 20)
        Me.voG0.TabIndex = 437
        Me.voG0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voSH0
        '
        Me.voSH0.Location = New System.Drawing.Point(146, 211)
        Me.voSH0.MaxLength = 3
        Me.voSH0.Name = "voSH0"
        Me.voSH0.Size = New System.Drawing.Size(25, 20)
        Me.voSH0.TabIndex = 436
        Me.voSH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voGP0
        '
        Me.voGP0.Location = New System.Drawing.Point(120, 211)
        Me.voGP0.MaxLength = 3
        Me.voGP0.Name = "voGP0"
        Me.voGP0.Size = New System.Drawing.Size(25, 20)
        Me.voGP0.TabIndex = 435
        Me.voGP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'voname0
        '
        Me.voname0.Location = New System.Drawing.Point(4, 211)
        Me.voname0.Name = "voname0"
        Me.voname0.ReadOnly = True
        Me.voname0.Size = New System.Drawing.Size(114, 20)
        Me.voname0.TabIndex = 434
        Me.voname0.TabStop = False
        '
        'visitordefense
        '
        Me.visitordefense.AllowUserToAddRows = False
        Me.visitordefense.AllowUserToDeleteRows = False
        Me.visitordefense.AllowUserToResizeColumns = False
        Me.visitordefense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.visitordefense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.visitordefense.BackgroundColor = System.Drawing.SystemColors.Control
        Me.visitordefense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.visitordefense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.visitordefense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.visitordefense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.visitordefense.ColumnHeadersHeight = 14
        Me.visitordefense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.visitordefense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn22, Me.DAGE})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.visitordefense.DefaultCellStyle = DataGridViewCellStyle2
        Me.visitordefense.EnableHeadersVisualStyles = False
        Me.visitordefense.Location = New System.Drawing.Point(313, 27)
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
        Me.visitordefense.Size = New System.Drawing.Size(285, 164)
        Me.visitordefense.TabIndex = 433
        '
        'visitoroffense
        '
        Me.visitoroffense.AllowUserToAddRows = False
        Me.visitoroffense.AllowUserToDeleteRows = False
        Me.visitoroffense.AllowUserToResizeColumns = False
        Me.visitoroffense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.visitoroffense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.visitoroffense.BackgroundColor = System.Drawing.SystemColors.Control
        Me.visitoroffense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.visitoroffense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.visitoroffense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.visitoroffense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.visitoroffense.ColumnHeadersHeight = 14
        Me.visitoroffense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.visitoroffense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn8, Me.POINTS, Me.DataGridViewTextBoxColumn9, Me.plusminus, Me.Penalty, Me.OAGE})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.visitoroffense.DefaultCellStyle = DataGridViewCellStyle4
        Me.visitoroffense.EnableHeadersVisualStyles = False
        Me.visitoroffense.Location = New System.Drawing.Point(26, 27)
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
        Me.visitoroffense.Size = New System.Drawing.Size(285, 164)
        Me.visitoroffense.TabIndex = 416
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(628, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 21)
        Me.Label2.TabIndex = 432
        Me.Label2.Text = "(82 games)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'visitorlocale
        '
        Me.visitorlocale.BackColor = System.Drawing.Color.Black
        Me.visitorlocale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.visitorlocale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorlocale.ForeColor = System.Drawing.Color.White
        Me.visitorlocale.Location = New System.Drawing.Point(554, 4)
        Me.visitorlocale.Name = "visitorlocale"
        Me.visitorlocale.Size = New System.Drawing.Size(75, 21)
        Me.visitorlocale.TabIndex = 415
        Me.visitorlocale.Text = "League"
        Me.visitorlocale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.visitorlocale.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(624, 94)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(157, 40)
        Me.Button1.TabIndex = 430
        Me.Button1.Text = "LOAD TEAM"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'visitorgoalie
        '
        Me.visitorgoalie.AllowUserToAddRows = False
        Me.visitorgoalie.AllowUserToDeleteRows = False
        Me.visitorgoalie.AllowUserToResizeColumns = False
        Me.visitorgoalie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.visitorgoalie.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.visitorgoalie.BackgroundColor = System.Drawing.SystemColors.Control
        Me.visitorgoalie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.visitorgoalie.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.visitorgoalie.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.visitorgoalie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.visitorgoalie.ColumnHeadersHeight = 14
        Me.visitorgoalie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.visitorgoalie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.LN, Me.GP, Me.DataGridViewTextBoxColumn7, Me.Age})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.visitorgoalie.DefaultCellStyle = DataGridViewCellStyle6
        Me.visitorgoalie.EnableHeadersVisualStyles = False
        Me.visitorgoalie.Location = New System.Drawing.Point(603, 27)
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
        Me.visitorgoalie.Size = New System.Drawing.Size(207, 59)
        Me.visitorgoalie.TabIndex = 418
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(624, 140)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(157, 40)
        Me.Button8.TabIndex = 429
        Me.Button8.Text = "SAVE TEAM"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'visitorname
        '
        Me.visitorname.BackColor = System.Drawing.Color.WhiteSmoke
        Me.visitorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visitorname.Location = New System.Drawing.Point(26, 4)
        Me.visitorname.Name = "visitorname"
        Me.visitorname.Size = New System.Drawing.Size(511, 21)
        Me.visitorname.TabIndex = 414
        Me.visitorname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 125
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 125
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 125
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.MinimumWidth = 6
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 125
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.MinimumWidth = 6
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 125
        '
        'Column8
        '
        Me.Column8.HeaderText = "Column8"
        Me.Column8.Name = "Column8"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.MinimumWidth = 6
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "GOALIES"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 113
        '
        'LN
        '
        Me.LN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LN.DefaultCellStyle = DataGridViewCellStyle8
        Me.LN.HeaderText = "LN"
        Me.LN.MinimumWidth = 6
        Me.LN.Name = "LN"
        Me.LN.ReadOnly = True
        Me.LN.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LN.Width = 20
        '
        'GP
        '
        Me.GP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GP.DefaultCellStyle = DataGridViewCellStyle9
        Me.GP.HeaderText = "GP"
        Me.GP.MinimumWidth = 6
        Me.GP.Name = "GP"
        Me.GP.ReadOnly = True
        Me.GP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GP.Width = 20
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn7.HeaderText = "ADJ"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 25
        '
        'Age
        '
        Me.Age.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Age.DefaultCellStyle = DataGridViewCellStyle11
        Me.Age.HeaderText = "AGE"
        Me.Age.Name = "Age"
        Me.Age.ReadOnly = True
        Me.Age.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Age.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 115
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn2.HeaderText = "LN"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 20
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn3.HeaderText = "PTS"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 30
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn4.HeaderText = "G%"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 30
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn5.HeaderText = "+/-"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 30
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn22.HeaderText = "PIM"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 30
        '
        'DAGE
        '
        Me.DAGE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DAGE.DefaultCellStyle = DataGridViewCellStyle18
        Me.DAGE.HeaderText = "AGE"
        Me.DAGE.Name = "DAGE"
        Me.DAGE.ReadOnly = True
        Me.DAGE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DAGE.Width = 30
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn88.HeaderText = ""
        Me.DataGridViewTextBoxColumn88.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        Me.DataGridViewTextBoxColumn88.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn88.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn88.Width = 115
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn8.HeaderText = "LN"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 20
        '
        'POINTS
        '
        Me.POINTS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.POINTS.DefaultCellStyle = DataGridViewCellStyle21
        Me.POINTS.HeaderText = "PTS"
        Me.POINTS.MinimumWidth = 6
        Me.POINTS.Name = "POINTS"
        Me.POINTS.ReadOnly = True
        Me.POINTS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.POINTS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POINTS.Width = 30
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn9.HeaderText = "G%"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 30
        '
        'plusminus
        '
        Me.plusminus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plusminus.DefaultCellStyle = DataGridViewCellStyle23
        Me.plusminus.HeaderText = "+/-"
        Me.plusminus.MinimumWidth = 6
        Me.plusminus.Name = "plusminus"
        Me.plusminus.ReadOnly = True
        Me.plusminus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.plusminus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.plusminus.Width = 30
        '
        'Penalty
        '
        Me.Penalty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Penalty.DefaultCellStyle = DataGridViewCellStyle24
        Me.Penalty.HeaderText = "PIM"
        Me.Penalty.MinimumWidth = 6
        Me.Penalty.Name = "Penalty"
        Me.Penalty.ReadOnly = True
        Me.Penalty.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Penalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Penalty.Width = 30
        '
        'OAGE
        '
        Me.OAGE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.OAGE.DefaultCellStyle = DataGridViewCellStyle25
        Me.OAGE.HeaderText = "AGE"
        Me.OAGE.Name = "OAGE"
        Me.OAGE.ReadOnly = True
        Me.OAGE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OAGE.Width = 30
        '
        'Developer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 469)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Developer"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Hockey - Player Developer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Hiddendatagrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitordefense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitoroffense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitorgoalie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
