Partial Class GameScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GameScreen))
        Me.h3lobb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.h3lobb.Visible = False
        '
        'v2cwinlo
        '
        Me.v2cwinlo.BackColor = System.Drawing.Color.Black
        Me.v2cwinlo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.v2cwinlo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v2cwinlo.ForeColor = System.Drawing.Color.LightGray
        Me.v2cwinlo.Location = New System.Drawing.Point(506, 240)
        Me.v2cwinlo.Name = "v2cwinlo"
        Me.v2cwinlo.Size = New System.Drawing.Size(37, 13)
        Me.v2cwinlo.TabIndex = 447
        Me.v2cwinlo.Text = "PUCK"
        Me.v2cwinlo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.v2cwinlo.Visible = False
        '
        'h3cwinlo
        '
        Me.h3cwinlo.BackColor = System.Drawing.Color.Black
        Me.h3cwinlo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h3cwinlo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h3cwinlo.ForeColor = System.Drawing.Color.LightGray
        Me.h3cwinlo.Location = New System.Drawing.Point(571, 240)
        Me.h3cwinlo.Name = "h3cwinlo"
        Me.h3cwinlo.Size = New System.Drawing.Size(37, 13)
        Me.h3cwinlo.TabIndex = 446
        Me.h3cwinlo.Text = "PUCK"
        Me.h3cwinlo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.h3cwinlo.Visible = False
        '
        'v2cwinhi
        '
        Me.v2cwinhi.BackColor = System.Drawing.Color.Black
        Me.v2cwinhi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.v2cwinhi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v2cwinhi.ForeColor = System.Drawing.Color.LightGray
        Me.v2cwinhi.Location = New System.Drawing.Point(507, 179)
        Me.v2cwinhi.Name = "v2cwinhi"
        Me.v2cwinhi.Size = New System.Drawing.Size(37, 13)
        Me.v2cwinhi.TabIndex = 449
        Me.v2cwinhi.Text = "PUCK"
        Me.v2cwinhi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.v2cwinhi.Visible = False
        '
        'h3cwinhi
        '
        Me.h3cwinhi.BackColor = System.Drawing.Color.Black
        Me.h3cwinhi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h3cwinhi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h3cwinhi.ForeColor = System.Drawing.Color.LightGray
        Me.h3cwinhi.Location = New System.Drawing.Point(571, 179)
        Me.h3cwinhi.Name = "h3cwinhi"
        Me.h3cwinhi.Size = New System.Drawing.Size(37, 13)
        Me.h3cwinhi.TabIndex = 448
        Me.h3cwinhi.Text = "PUCK"
        Me.h3cwinhi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.h3cwinhi.Visible = False
        '
        'center
        '
        Me.center.BackColor = System.Drawing.Color.Black
        Me.center.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.center.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.center.ForeColor = System.Drawing.Color.LightGray
        Me.center.Location = New System.Drawing.Point(539, 208)
        Me.center.Name = "center"
        Me.center.Size = New System.Drawing.Size(37, 13)
        Me.center.TabIndex = 450
        Me.center.Text = "PUCK"
        Me.center.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.center.Visible = False
        '
        'hlobb
        '
        Me.hlobb.BackColor = System.Drawing.Color.Black
        Me.hlobb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hlobb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hlobb.ForeColor = System.Drawing.Color.LightGray
        Me.hlobb.Location = New System.Drawing.Point(708, 290)
        Me.hlobb.Name = "hlobb"
        Me.hlobb.Size = New System.Drawing.Size(37, 13)
        Me.hlobb.TabIndex = 452
        Me.hlobb.Text = "PUCK"
        Me.hlobb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hlobb.Visible = False
        '
        'hhibb
        '
        Me.hhibb.BackColor = System.Drawing.Color.Black
        Me.hhibb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hhibb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hhibb.ForeColor = System.Drawing.Color.LightGray
        Me.hhibb.Location = New System.Drawing.Point(711, 125)
        Me.hhibb.Name = "hhibb"
        Me.hhibb.Size = New System.Drawing.Size(37, 13)
        Me.hhibb.TabIndex = 451
        Me.hhibb.Text = "PUCK"
        Me.hhibb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hhibb.Visible = False
        '
        'vlobb
        '
        Me.vlobb.BackColor = System.Drawing.Color.Black
        Me.vlobb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vlobb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vlobb.ForeColor = System.Drawing.Color.LightGray
        Me.vlobb.Location = New System.Drawing.Point(361, 290)
        Me.vlobb.Name = "vlobb"
        Me.vlobb.Size = New System.Drawing.Size(37, 13)
        Me.vlobb.TabIndex = 454
        Me.vlobb.Text = "PUCK"
        Me.vlobb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vlobb.Visible = False
        '
        'vhibb
        '
        Me.vhibb.BackColor = System.Drawing.Color.Black
        Me.vhibb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vhibb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vhibb.ForeColor = System.Drawing.Color.LightGray
        Me.vhibb.Location = New System.Drawing.Point(364, 125)
        Me.vhibb.Name = "vhibb"
        Me.vhibb.Size = New System.Drawing.Size(37, 13)
        Me.vhibb.TabIndex = 453
        Me.vhibb.Text = "PUCK"
        Me.vhibb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vhibb.Visible = False
        '
        'vhicircle
        '
        Me.vhicircle.BackColor = System.Drawing.Color.Black
        Me.vhicircle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vhicircle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vhicircle.ForeColor = System.Drawing.Color.LightGray
        Me.vhicircle.Location = New System.Drawing.Point(393, 160)
        Me.vhicircle.Name = "vhicircle"
        Me.vhicircle.Size = New System.Drawing.Size(37, 13)
        Me.vhicircle.TabIndex = 455
        Me.vhicircle.Text = "PUCK"
        Me.vhicircle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vhicircle.Visible = False
        '
        'vlocircle
        '
        Me.vlocircle.BackColor = System.Drawing.Color.Black
        Me.vlocircle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vlocircle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vlocircle.ForeColor = System.Drawing.Color.LightGray
        Me.vlocircle.Location = New System.Drawing.Point(393, 255)
        Me.vlocircle.Name = "vlocircle"
        Me.vlocircle.Size = New System.Drawing.Size(37, 13)
        Me.vlocircle.TabIndex = 456
        Me.vlocircle.Text = "PUCK"
        Me.vlocircle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vlocircle.Visible = False
        '
        'hlocircle
        '
        Me.hlocircle.BackColor = System.Drawing.Color.Black
        Me.hlocircle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hlocircle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hlocircle.ForeColor = System.Drawing.Color.LightGray
        Me.hlocircle.Location = New System.Drawing.Point(686, 254)
        Me.hlocircle.Name = "hlocircle"
        Me.hlocircle.Size = New System.Drawing.Size(37, 13)
        Me.hlocircle.TabIndex = 458
        Me.hlocircle.Text = "PUCK"
        Me.hlocircle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hlocircle.Visible = False
        '
        'hhicircle
        '
        Me.hhicircle.BackColor = System.Drawing.Color.Black
        Me.hhicircle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hhicircle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hhicircle.ForeColor = System.Drawing.Color.LightGray
        Me.hhicircle.Location = New System.Drawing.Point(686, 159)
        Me.hhicircle.Name = "hhicircle"
        Me.hhicircle.Size = New System.Drawing.Size(37, 13)
        Me.hhicircle.TabIndex = 457
        Me.hhicircle.Text = "PUCK"
        Me.hhicircle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hhicircle.Visible = False
        '
        'vcrease
        '
        Me.vcrease.BackColor = System.Drawing.Color.Black
        Me.vcrease.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vcrease.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vcrease.ForeColor = System.Drawing.Color.LightGray
        Me.vcrease.Location = New System.Drawing.Point(383, 207)
        Me.vcrease.Name = "vcrease"
        Me.vcrease.Size = New System.Drawing.Size(37, 13)
        Me.vcrease.TabIndex = 459
        Me.vcrease.Text = "PUCK"
        Me.vcrease.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vcrease.Visible = False
        '
        'hcrease
        '
        Me.hcrease.BackColor = System.Drawing.Color.Black
        Me.hcrease.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hcrease.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hcrease.ForeColor = System.Drawing.Color.LightGray
        Me.hcrease.Location = New System.Drawing.Point(697, 207)
        Me.hcrease.Name = "hcrease"
        Me.hcrease.Size = New System.Drawing.Size(37, 13)
        Me.hcrease.TabIndex = 460
        Me.hcrease.Text = "PUCK"
        Me.hcrease.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hcrease.Visible = False
        '
        'vhiwin
        '
        Me.vhiwin.BackColor = System.Drawing.Color.Black
        Me.vhiwin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vhiwin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vhiwin.ForeColor = System.Drawing.Color.LightGray
        Me.vhiwin.Location = New System.Drawing.Point(445, 149)
        Me.vhiwin.Name = "vhiwin"
        Me.vhiwin.Size = New System.Drawing.Size(37, 13)
        Me.vhiwin.TabIndex = 461
        Me.vhiwin.Text = "PUCK"
        Me.vhiwin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vhiwin.Visible = False
        '
        'vlowin
        '
        Me.vlowin.BackColor = System.Drawing.Color.Black
        Me.vlowin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vlowin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vlowin.ForeColor = System.Drawing.Color.LightGray
        Me.vlowin.Location = New System.Drawing.Point(445, 271)
        Me.vlowin.Name = "vlowin"
        Me.vlowin.Size = New System.Drawing.Size(37, 13)
        Me.vlowin.TabIndex = 462
        Me.vlowin.Text = "PUCK"
        Me.vlowin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vlowin.Visible = False
        '
        'hlowin
        '
        Me.hlowin.BackColor = System.Drawing.Color.Black
        Me.hlowin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hlowin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hlowin.ForeColor = System.Drawing.Color.LightGray
        Me.hlowin.Location = New System.Drawing.Point(632, 271)
        Me.hlowin.Name = "hlowin"
        Me.hlowin.Size = New System.Drawing.Size(37, 13)
        Me.hlowin.TabIndex = 464
        Me.hlowin.Text = "PUCK"
        Me.hlowin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hlowin.Visible = False
        '
        'hhiwin
        '
        Me.hhiwin.BackColor = System.Drawing.Color.Black
        Me.hhiwin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hhiwin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hhiwin.ForeColor = System.Drawing.Color.LightGray
        Me.hhiwin.Location = New System.Drawing.Point(632, 149)
        Me.hhiwin.Name = "hhiwin"
        Me.hhiwin.Size = New System.Drawing.Size(37, 13)
        Me.hhiwin.TabIndex = 463
        Me.hhiwin.Text = "PUCK"
        Me.hhiwin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hhiwin.Visible = False
        '
        'vmid
        '
        Me.vmid.BackColor = System.Drawing.Color.Black
        Me.vmid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vmid.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vmid.ForeColor = System.Drawing.Color.LightGray
        Me.vmid.Location = New System.Drawing.Point(445, 207)
        Me.vmid.Name = "vmid"
        Me.vmid.Size = New System.Drawing.Size(37, 13)
        Me.vmid.TabIndex = 465
        Me.vmid.Text = "PUCK"
        Me.vmid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vmid.Visible = False
        '
        'hmid
        '
        Me.hmid.BackColor = System.Drawing.Color.Black
        Me.hmid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hmid.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hmid.ForeColor = System.Drawing.Color.LightGray
        Me.hmid.Location = New System.Drawing.Point(632, 207)
        Me.hmid.Name = "hmid"
        Me.hmid.Size = New System.Drawing.Size(37, 13)
        Me.hmid.TabIndex = 466
        Me.hmid.Text = "PUCK"
        Me.hmid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hmid.Visible = False
        '
        'v2circlehi
        '
        Me.v2circlehi.BackColor = System.Drawing.Color.Black
        Me.v2circlehi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.v2circlehi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v2circlehi.ForeColor = System.Drawing.Color.LightGray
        Me.v2circlehi.Location = New System.Drawing.Point(515, 157)
        Me.v2circlehi.Name = "v2circlehi"
        Me.v2circlehi.Size = New System.Drawing.Size(37, 13)
        Me.v2circlehi.TabIndex = 467
        Me.v2circlehi.Text = "PUCK"
        Me.v2circlehi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.v2circlehi.Visible = False
        '
        'h3circlehi
        '
        Me.h3circlehi.BackColor = System.Drawing.Color.Black
        Me.h3circlehi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h3circlehi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h3circlehi.ForeColor = System.Drawing.Color.LightGray
        Me.h3circlehi.Location = New System.Drawing.Point(565, 157)
        Me.h3circlehi.Name = "h3circlehi"
        Me.h3circlehi.Size = New System.Drawing.Size(37, 13)
        Me.h3circlehi.TabIndex = 468
        Me.h3circlehi.Text = "PUCK"
        Me.h3circlehi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.h3circlehi.Visible = False
        '
        'h3circlelo
        '
        Me.h3circlelo.BackColor = System.Drawing.Color.Black
        Me.h3circlelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h3circlelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h3circlelo.ForeColor = System.Drawing.Color.LightGray
        Me.h3circlelo.Location = New System.Drawing.Point(564, 259)
        Me.h3circlelo.Name = "h3circlelo"
        Me.h3circlelo.Size = New System.Drawing.Size(37, 13)
        Me.h3circlelo.TabIndex = 470
        Me.h3circlelo.Text = "PUCK"
        Me.h3circlelo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.h3circlelo.Visible = False
        '
        'v2circlelo
        '
        Me.v2circlelo.BackColor = System.Drawing.Color.Black
        Me.v2circlelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.v2circlelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v2circlelo.ForeColor = System.Drawing.Color.LightGray
        Me.v2circlelo.Location = New System.Drawing.Point(514, 259)
        Me.v2circlelo.Name = "v2circlelo"
        Me.v2circlelo.Size = New System.Drawing.Size(37, 13)
        Me.v2circlelo.TabIndex = 469
        Me.v2circlelo.Text = "PUCK"
        Me.v2circlelo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.v2circlelo.Visible = False
        '
        'vgk
        '
        Me.vgk.BackColor = System.Drawing.Color.Black
        Me.vgk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vgk.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vgk.ForeColor = System.Drawing.Color.LightGray
        Me.vgk.Location = New System.Drawing.Point(358, 207)
        Me.vgk.Name = "vgk"
        Me.vgk.Size = New System.Drawing.Size(37, 13)
        Me.vgk.TabIndex = 471
        Me.vgk.Text = "PUCK"
        Me.vgk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hgk
        '
        Me.hgk.BackColor = System.Drawing.Color.Black
        Me.hgk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hgk.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hgk.ForeColor = System.Drawing.Color.LightGray
        Me.hgk.Location = New System.Drawing.Point(719, 207)
        Me.hgk.Name = "hgk"
        Me.hgk.Size = New System.Drawing.Size(37, 13)
        Me.hgk.TabIndex = 472
        Me.hgk.Text = "PUCK"
        Me.hgk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(409, 467)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(64, 16)
        Me.CheckBox1.TabIndex = 474
        Me.CheckBox1.Text = "Autoroll"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(332, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 36)
        Me.Button3.TabIndex = 476
        Me.Button3.Text = "SOUND: OFF"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'SavePanel
        '
        Me.SavePanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SavePanel.Controls.Add(Me.GroupBox4)
        Me.SavePanel.Controls.Add(Me.GroupBox3)
        Me.SavePanel.Controls.Add(Me.SAVEback)
        Me.SavePanel.Controls.Add(Me.GroupBox2)
        Me.SavePanel.Controls.Add(Me.GroupBox1)
        Me.SavePanel.Location = New System.Drawing.Point(769, 293)
        Me.SavePanel.Name = "SavePanel"
        Me.SavePanel.Size = New System.Drawing.Size(439, 362)
        Me.SavePanel.TabIndex = 477
        Me.SavePanel.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.star3TM)
        Me.GroupBox4.Controls.Add(Me.star2TM)
        Me.GroupBox4.Controls.Add(Me.star1TM)
        Me.GroupBox4.Controls.Add(Me.star3player)
        Me.GroupBox4.Controls.Add(Me.star2player)
        Me.GroupBox4.Controls.Add(Me.star1player)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 85)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(416, 75)
        Me.GroupBox4.TabIndex = 430
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Three Stars of the Game"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label13.Location = New System.Drawing.Point(65, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 14)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "★★★"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label14.Location = New System.Drawing.Point(65, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 14)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "★★"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label15.Location = New System.Drawing.Point(65, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 14)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "★"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'star3TM
        '
        Me.star3TM.BackColor = System.Drawing.Color.White
        Me.star3TM.Location = New System.Drawing.Point(117, 51)
        Me.star3TM.Name = "star3TM"
        Me.star3TM.Size = New System.Drawing.Size(52, 14)
        Me.star3TM.TabIndex = 5
        Me.star3TM.Text = "Label10"
        Me.star3TM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'star2TM
        '
        Me.star2TM.BackColor = System.Drawing.Color.White
        Me.star2TM.Location = New System.Drawing.Point(117, 34)
        Me.star2TM.Name = "star2TM"
        Me.star2TM.Size = New System.Drawing.Size(52, 14)
        Me.star2TM.TabIndex = 4
        Me.star2TM.Text = "Label11"
        Me.star2TM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'star1TM
        '
        Me.star1TM.BackColor = System.Drawing.Color.White
        Me.star1TM.Location = New System.Drawing.Point(117, 17)
        Me.star1TM.Name = "star1TM"
        Me.star1TM.Size = New System.Drawing.Size(52, 14)
        Me.star1TM.TabIndex = 3
        Me.star1TM.Text = "Label12"
        Me.star1TM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'star3player
        '
        Me.star3player.BackColor = System.Drawing.Color.White
        Me.star3player.Location = New System.Drawing.Point(169, 51)
        Me.star3player.Name = "star3player"
        Me.star3player.Size = New System.Drawing.Size(191, 14)
        Me.star3player.TabIndex = 2
        Me.star3player.Text = "Label8"
        '
        'star2player
        '
        Me.star2player.BackColor = System.Drawing.Color.White
        Me.star2player.Location = New System.Drawing.Point(169, 34)
        Me.star2player.Name = "star2player"
        Me.star2player.Size = New System.Drawing.Size(191, 14)
        Me.star2player.TabIndex = 1
        Me.star2player.Text = "Label6"
        '
        'star1player
        '
        Me.star1player.BackColor = System.Drawing.Color.White
        Me.star1player.Location = New System.Drawing.Point(169, 17)
        Me.star1player.Name = "star1player"
        Me.star1player.Size = New System.Drawing.Size(191, 14)
        Me.star1player.TabIndex = 0
        Me.star1player.Text = "Label5"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.starmaker)
        Me.GroupBox3.Controls.Add(Me.UNotes)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(416, 78)
        Me.GroupBox3.TabIndex = 429
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "User Notes (editable)"
        '
        'starmaker
        '
        Me.starmaker.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.starmaker.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HV, Me.ABB, Me.pname, Me.pstarvalue})
        Me.starmaker.Location = New System.Drawing.Point(98, -16)
        Me.starmaker.Name = "starmaker"
        Me.starmaker.RowHeadersWidth = 51
        Me.starmaker.Size = New System.Drawing.Size(240, 150)
        Me.starmaker.TabIndex = 417
        Me.starmaker.Visible = False
        '
        'HV
        '
        Me.HV.HeaderText = "HV"
        Me.HV.MinimumWidth = 6
        Me.HV.Name = "HV"
        Me.HV.Width = 20
        '
        'ABB
        '
        Me.ABB.HeaderText = "ABB"
        Me.ABB.MinimumWidth = 6
        Me.ABB.Name = "ABB"
        Me.ABB.Width = 40
        '
        'pname
        '
        Me.pname.HeaderText = "pname"
        Me.pname.MinimumWidth = 6
        Me.pname.Name = "pname"
        Me.pname.Width = 125
        '
        'pstarvalue
        '
        Me.pstarvalue.HeaderText = "pstarvalue"
        Me.pstarvalue.MinimumWidth = 6
        Me.pstarvalue.Name = "pstarvalue"
        Me.pstarvalue.Width = 125
        '
        'UNotes
        '
        Me.UNotes.Location = New System.Drawing.Point(5, 18)
        Me.UNotes.Multiline = True
        Me.UNotes.Name = "UNotes"
        Me.UNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.UNotes.Size = New System.Drawing.Size(405, 53)
        Me.UNotes.TabIndex = 0
        '
        'SAVEback
        '
        Me.SAVEback.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAVEback.Location = New System.Drawing.Point(178, 337)
        Me.SAVEback.Name = "SAVEback"
        Me.SAVEback.Size = New System.Drawing.Size(69, 22)
        Me.SAVEback.TabIndex = 429
        Me.SAVEback.Text = "RETURN"
        Me.SAVEback.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CSVhome)
        Me.GroupBox2.Controls.Add(Me.CSVvis)
        Me.GroupBox2.Controls.Add(Me.CSVboth)
        Me.GroupBox2.Controls.Add(Me.SAVECSV)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(216, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 175)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Save as one CSV File"
        '
        'CSVhome
        '
        Me.CSVhome.AutoSize = True
        Me.CSVhome.Location = New System.Drawing.Point(19, 94)
        Me.CSVhome.Name = "CSVhome"
        Me.CSVhome.Size = New System.Drawing.Size(133, 17)
        Me.CSVhome.TabIndex = 428
        Me.CSVhome.Text = "Player Stats (HOM)"
        Me.CSVhome.UseVisualStyleBackColor = True
        '
        'CSVvis
        '
        Me.CSVvis.AutoSize = True
        Me.CSVvis.Location = New System.Drawing.Point(19, 69)
        Me.CSVvis.Name = "CSVvis"
        Me.CSVvis.Size = New System.Drawing.Size(125, 17)
        Me.CSVvis.TabIndex = 427
        Me.CSVvis.Text = "Player Stats (VIS)"
        Me.CSVvis.UseVisualStyleBackColor = True
        '
        'CSVboth
        '
        Me.CSVboth.AutoSize = True
        Me.CSVboth.Checked = True
        Me.CSVboth.Location = New System.Drawing.Point(19, 44)
        Me.CSVboth.Name = "CSVboth"
        Me.CSVboth.Size = New System.Drawing.Size(130, 17)
        Me.CSVboth.TabIndex = 426
        Me.CSVboth.TabStop = True
        Me.CSVboth.Text = "Player Stats (both)"
        Me.CSVboth.UseVisualStyleBackColor = True
        '
        'SAVECSV
        '
        Me.SAVECSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAVECSV.Location = New System.Drawing.Point(44, 150)
        Me.SAVECSV.Name = "SAVECSV"
        Me.SAVECSV.Size = New System.Drawing.Size(88, 23)
        Me.SAVECSV.TabIndex = 425
        Me.SAVECSV.Text = "SAVE"
        Me.SAVECSV.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TXTStars)
        Me.GroupBox1.Controls.Add(Me.TXTnotes)
        Me.GroupBox1.Controls.Add(Me.TXTpxp)
        Me.GroupBox1.Controls.Add(Me.TXTplayerstats)
        Me.GroupBox1.Controls.Add(Me.TXTpenaltysum)
        Me.GroupBox1.Controls.Add(Me.TXTteamstats)
        Me.GroupBox1.Controls.Add(Me.TXTscoresummary)
        Me.GroupBox1.Controls.Add(Me.TXTgoalandshot)
        Me.GroupBox1.Controls.Add(Me.SAVETXT)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(34, 162)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 175)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Save as one TXT File"
        '
        'TXTStars
        '
        Me.TXTStars.AutoSize = True
        Me.TXTStars.Checked = True
        Me.TXTStars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTStars.Location = New System.Drawing.Point(17, 34)
        Me.TXTStars.Name = "TXTStars"
        Me.TXTStars.Size = New System.Drawing.Size(139, 17)
        Me.TXTStars.TabIndex = 432
        Me.TXTStars.Text = "3 Stars of the Game"
        Me.TXTStars.UseVisualStyleBackColor = True
        '
        'TXTnotes
        '
        Me.TXTnotes.AutoSize = True
        Me.TXTnotes.Checked = True
        Me.TXTnotes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTnotes.Location = New System.Drawing.Point(17, 18)
        Me.TXTnotes.Name = "TXTnotes"
        Me.TXTnotes.Size = New System.Drawing.Size(89, 17)
        Me.TXTnotes.TabIndex = 431
        Me.TXTnotes.Text = "User Notes"
        Me.TXTnotes.UseVisualStyleBackColor = True
        '
        'TXTpxp
        '
        Me.TXTpxp.AutoSize = True
        Me.TXTpxp.Checked = True
        Me.TXTpxp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTpxp.Location = New System.Drawing.Point(17, 130)
        Me.TXTpxp.Name = "TXTpxp"
        Me.TXTpxp.Size = New System.Drawing.Size(142, 17)
        Me.TXTpxp.TabIndex = 430
        Me.TXTpxp.Text = "Play-by-Play Archive"
        Me.TXTpxp.UseVisualStyleBackColor = True
        '
        'TXTplayerstats
        '
        Me.TXTplayerstats.AutoSize = True
        Me.TXTplayerstats.Checked = True
        Me.TXTplayerstats.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTplayerstats.Location = New System.Drawing.Point(17, 114)
        Me.TXTplayerstats.Name = "TXTplayerstats"
        Me.TXTplayerstats.Size = New System.Drawing.Size(94, 17)
        Me.TXTplayerstats.TabIndex = 429
        Me.TXTplayerstats.Text = "Player Stats"
        Me.TXTplayerstats.UseVisualStyleBackColor = True
        '
        'TXTpenaltysum
        '
        Me.TXTpenaltysum.AutoSize = True
        Me.TXTpenaltysum.Checked = True
        Me.TXTpenaltysum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTpenaltysum.Location = New System.Drawing.Point(17, 98)
        Me.TXTpenaltysum.Name = "TXTpenaltysum"
        Me.TXTpenaltysum.Size = New System.Drawing.Size(122, 17)
        Me.TXTpenaltysum.TabIndex = 428
        Me.TXTpenaltysum.Text = "Penalty Summary"
        Me.TXTpenaltysum.UseVisualStyleBackColor = True
        '
        'TXTteamstats
        '
        Me.TXTteamstats.AutoSize = True
        Me.TXTteamstats.Checked = True
        Me.TXTteamstats.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTteamstats.Location = New System.Drawing.Point(17, 82)
        Me.TXTteamstats.Name = "TXTteamstats"
        Me.TXTteamstats.Size = New System.Drawing.Size(90, 17)
        Me.TXTteamstats.TabIndex = 427
        Me.TXTteamstats.Text = "Team Stats"
        Me.TXTteamstats.UseVisualStyleBackColor = True
        '
        'TXTscoresummary
        '
        Me.TXTscoresummary.AutoSize = True
        Me.TXTscoresummary.Checked = True
        Me.TXTscoresummary.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTscoresummary.Location = New System.Drawing.Point(17, 66)
        Me.TXTscoresummary.Name = "TXTscoresummary"
        Me.TXTscoresummary.Size = New System.Drawing.Size(113, 17)
        Me.TXTscoresummary.TabIndex = 426
        Me.TXTscoresummary.Text = "Score Summary"
        Me.TXTscoresummary.UseVisualStyleBackColor = True
        '
        'TXTgoalandshot
        '
        Me.TXTgoalandshot.AutoSize = True
        Me.TXTgoalandshot.Checked = True
        Me.TXTgoalandshot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TXTgoalandshot.Location = New System.Drawing.Point(17, 50)
        Me.TXTgoalandshot.Name = "TXTgoalandshot"
        Me.TXTgoalandshot.Size = New System.Drawing.Size(144, 17)
        Me.TXTgoalandshot.TabIndex = 425
        Me.TXTgoalandshot.Text = "Goal and Shot Count"
        Me.TXTgoalandshot.UseVisualStyleBackColor = True
        '
        'SAVETXT
        '
        Me.SAVETXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAVETXT.Location = New System.Drawing.Point(45, 150)
        Me.SAVETXT.Name = "SAVETXT"
        Me.SAVETXT.Size = New System.Drawing.Size(88, 23)
        Me.SAVETXT.TabIndex = 424
        Me.SAVETXT.Text = "SAVE"
        Me.SAVETXT.UseVisualStyleBackColor = True
        '
        'NEWspeedlabel
        '
        Me.NEWspeedlabel.BackColor = System.Drawing.Color.Transparent
        Me.NEWspeedlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWspeedlabel.ForeColor = System.Drawing.Color.White
        Me.NEWspeedlabel.Location = New System.Drawing.Point(1, 10)
        Me.NEWspeedlabel.Name = "NEWspeedlabel"
        Me.NEWspeedlabel.Size = New System.Drawing.Size(67, 18)
        Me.NEWspeedlabel.TabIndex = 480
        Me.NEWspeedlabel.Text = "Speed:"
        Me.NEWspeedlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NEWSpeedreader
        '
        Me.NEWSpeedreader.BackColor = System.Drawing.Color.Transparent
        Me.NEWSpeedreader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWSpeedreader.ForeColor = System.Drawing.Color.White
        Me.NEWSpeedreader.Location = New System.Drawing.Point(67, 10)
        Me.NEWSpeedreader.Name = "NEWSpeedreader"
        Me.NEWSpeedreader.Size = New System.Drawing.Size(50, 18)
        Me.NEWSpeedreader.TabIndex = 479
        Me.NEWSpeedreader.Text = "100%"
        Me.NEWSpeedreader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NEWspeedbox
        '
        Me.NEWspeedbox.Location = New System.Drawing.Point(4, 26)
        Me.NEWspeedbox.Name = "NEWspeedbox"
        Me.NEWspeedbox.Size = New System.Drawing.Size(124, 45)
        Me.NEWspeedbox.TabIndex = 478
        Me.NEWspeedbox.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.NEWspeedbox.Value = 5
        '
        'optionpanel
        '
        Me.optionpanel.BackColor = System.Drawing.Color.RoyalBlue
        Me.optionpanel.Controls.Add(Me.Label5)
        Me.optionpanel.Controls.Add(Me.TrackBar1)
        Me.optionpanel.Controls.Add(Me.vcontrollabel)
        Me.optionpanel.Controls.Add(Me.Button3)
        Me.optionpanel.Controls.Add(Me.TabchangerDISABLE)
        Me.optionpanel.Controls.Add(Me.Button6)
        Me.optionpanel.Controls.Add(Me.StopAutoPeriod)
        Me.optionpanel.Controls.Add(Me.hcontrol)
        Me.optionpanel.Controls.Add(Me.vcontrol)
        Me.optionpanel.Controls.Add(Me.hcontrollabel)
        Me.optionpanel.Controls.Add(Me.NEWspeedbox)
        Me.optionpanel.Controls.Add(Me.NEWspeedlabel)
        Me.optionpanel.Controls.Add(Me.NEWSpeedreader)
        Me.optionpanel.Location = New System.Drawing.Point(353, 475)
        Me.optionpanel.Name = "optionpanel"
        Me.optionpanel.Size = New System.Drawing.Size(440, 153)
        Me.optionpanel.TabIndex = 481
        Me.optionpanel.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(5, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 18)
        Me.Label5.TabIndex = 489
        Me.Label5.Text = "Volume"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 10
        Me.TrackBar1.Location = New System.Drawing.Point(6, 101)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(124, 45)
        Me.TrackBar1.TabIndex = 488
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBar1.Value = 100
        '
        'vcontrollabel
        '
        Me.vcontrollabel.BackColor = System.Drawing.Color.Transparent
        Me.vcontrollabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vcontrollabel.ForeColor = System.Drawing.Color.White
        Me.vcontrollabel.Location = New System.Drawing.Point(134, 7)
        Me.vcontrollabel.Name = "vcontrollabel"
        Me.vcontrollabel.Size = New System.Drawing.Size(99, 18)
        Me.vcontrollabel.TabIndex = 481
        Me.vcontrollabel.Text = "VIS CONTROL"
        Me.vcontrollabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabchangerDISABLE
        '
        Me.TabchangerDISABLE.AutoSize = True
        Me.TabchangerDISABLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabchangerDISABLE.ForeColor = System.Drawing.Color.White
        Me.TabchangerDISABLE.Location = New System.Drawing.Point(143, 72)
        Me.TabchangerDISABLE.Name = "TabchangerDISABLE"
        Me.TabchangerDISABLE.Size = New System.Drawing.Size(231, 17)
        Me.TabchangerDISABLE.TabIndex = 487
        Me.TabchangerDISABLE.Text = "Disable auto tab change during play"
        Me.TabchangerDISABLE.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(8, 59)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(120, 23)
        Me.Button6.TabIndex = 486
        Me.Button6.Text = "QUICK AUTO SIM"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'StopAutoPeriod
        '
        Me.StopAutoPeriod.AutoSize = True
        Me.StopAutoPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopAutoPeriod.ForeColor = System.Drawing.Color.White
        Me.StopAutoPeriod.Location = New System.Drawing.Point(143, 54)
        Me.StopAutoPeriod.Name = "StopAutoPeriod"
        Me.StopAutoPeriod.Size = New System.Drawing.Size(178, 17)
        Me.StopAutoPeriod.TabIndex = 485
        Me.StopAutoPeriod.Text = "Stop autosim at period end"
        Me.StopAutoPeriod.UseVisualStyleBackColor = True
        '
        'hcontrol
        '
        Me.hcontrol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hcontrol.FormattingEnabled = True
        Me.hcontrol.Items.AddRange(New Object() {"HUMAN", "CPU"})
        Me.hcontrol.Location = New System.Drawing.Point(236, 25)
        Me.hcontrol.Name = "hcontrol"
        Me.hcontrol.Size = New System.Drawing.Size(89, 21)
        Me.hcontrol.TabIndex = 484
        '
        'vcontrol
        '
        Me.vcontrol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.vcontrol.FormattingEnabled = True
        Me.vcontrol.Items.AddRange(New Object() {"HUMAN", "CPU"})
        Me.vcontrol.Location = New System.Drawing.Point(137, 25)
        Me.vcontrol.Name = "vcontrol"
        Me.vcontrol.Size = New System.Drawing.Size(89, 21)
        Me.vcontrol.TabIndex = 483
        '
        'hcontrollabel
        '
        Me.hcontrollabel.BackColor = System.Drawing.Color.Transparent
        Me.hcontrollabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hcontrollabel.ForeColor = System.Drawing.Color.White
        Me.hcontrollabel.Location = New System.Drawing.Point(232, 7)
        Me.hcontrollabel.Name = "hcontrollabel"
        Me.hcontrollabel.Size = New System.Drawing.Size(95, 18)
        Me.hcontrollabel.TabIndex = 482
        Me.hcontrollabel.Text = "VIS CONTROL"
        Me.hcontrollabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(506, 463)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(88, 23)
        Me.Button5.TabIndex = 482
        Me.Button5.Text = "OPTIONS"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-5, 475)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 483
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'htempopanel
        '
        Me.htempopanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.htempopanel.Controls.Add(Me.htempobox)
        Me.htempopanel.Controls.Add(Me.htempotext)
        Me.htempopanel.Controls.Add(Me.hnametempo)
        Me.htempopanel.Location = New System.Drawing.Point(546, 403)
        Me.htempopanel.Name = "htempopanel"
        Me.htempopanel.Size = New System.Drawing.Size(198, 57)
        Me.htempopanel.TabIndex = 484
        Me.htempopanel.Visible = False
        '
        'htempobox
        '
        Me.htempobox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.htempobox.FormattingEnabled = True
        Me.htempobox.Items.AddRange(New Object() {"NORMAL", "AGGRESSIVE", "CONSERVATIVE"})
        Me.htempobox.Location = New System.Drawing.Point(42, 31)
        Me.htempobox.Name = "htempobox"
        Me.htempobox.Size = New System.Drawing.Size(113, 21)
        Me.htempobox.TabIndex = 485
        '
        'htempotext
        '
        Me.htempotext.BackColor = System.Drawing.Color.Transparent
        Me.htempotext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.htempotext.Location = New System.Drawing.Point(3, 15)
        Me.htempotext.Name = "htempotext"
        Me.htempotext.Size = New System.Drawing.Size(192, 15)
        Me.htempotext.TabIndex = 1
        Me.htempotext.Text = "Select Team Strategy:"
        Me.htempotext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hnametempo
        '
        Me.hnametempo.BackColor = System.Drawing.Color.Transparent
        Me.hnametempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hnametempo.Location = New System.Drawing.Point(3, 1)
        Me.hnametempo.Name = "hnametempo"
        Me.hnametempo.Size = New System.Drawing.Size(192, 15)
        Me.hnametempo.TabIndex = 0
        Me.hnametempo.Text = "SALT LAKE CITY"
        Me.hnametempo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vtempopanel
        '
        Me.vtempopanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vtempopanel.Controls.Add(Me.vtempobox)
        Me.vtempopanel.Controls.Add(Me.vtempotext)
        Me.vtempopanel.Controls.Add(Me.vnametempo)
        Me.vtempopanel.Location = New System.Drawing.Point(546, 403)
        Me.vtempopanel.Name = "vtempopanel"
        Me.vtempopanel.Size = New System.Drawing.Size(198, 57)
        Me.vtempopanel.TabIndex = 486
        Me.vtempopanel.Visible = False
        '
        'vtempobox
        '
        Me.vtempobox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.vtempobox.FormattingEnabled = True
        Me.vtempobox.Items.AddRange(New Object() {"NORMAL", "AGGRESSIVE", "CONSERVATIVE"})
        Me.vtempobox.Location = New System.Drawing.Point(42, 31)
        Me.vtempobox.Name = "vtempobox"
        Me.vtempobox.Size = New System.Drawing.Size(113, 21)
        Me.vtempobox.TabIndex = 485
        '
        'vtempotext
        '
        Me.vtempotext.BackColor = System.Drawing.Color.Transparent
        Me.vtempotext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vtempotext.Location = New System.Drawing.Point(3, 15)
        Me.vtempotext.Name = "vtempotext"
        Me.vtempotext.Size = New System.Drawing.Size(192, 15)
        Me.vtempotext.TabIndex = 1
        Me.vtempotext.Text = "Select Team Strategy:"
        Me.vtempotext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vnametempo
        '
        Me.vnametempo.BackColor = System.Drawing.Color.Transparent
        Me.vnametempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vnametempo.Location = New System.Drawing.Point(3, 1)
        Me.vnametempo.Name = "vnametempo"
        Me.vnametempo.Size = New System.Drawing.Size(192, 15)
        Me.vnametempo.TabIndex = 0
        Me.vnametempo.Text = "SALT LAKE CITY"
        Me.vnametempo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VSTRATEGYBOX
        '
        Me.VSTRATEGYBOX.BackColor = System.Drawing.Color.Black
        Me.VSTRATEGYBOX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VSTRATEGYBOX.ForeColor = System.Drawing.Color.LightYellow
        Me.VSTRATEGYBOX.Location = New System.Drawing.Point(350, 37)
        Me.VSTRATEGYBOX.Name = "VSTRATEGYBOX"
        Me.VSTRATEGYBOX.Size = New System.Drawing.Size(20, 20)
        Me.VSTRATEGYBOX.TabIndex = 487
        Me.VSTRATEGYBOX.Text = "N"
        Me.VSTRATEGYBOX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HSTRATEGYBOX
        '
        Me.HSTRATEGYBOX.BackColor = System.Drawing.Color.Black
        Me.HSTRATEGYBOX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HSTRATEGYBOX.ForeColor = System.Drawing.Color.LightYellow
        Me.HSTRATEGYBOX.Location = New System.Drawing.Point(748, 35)
        Me.HSTRATEGYBOX.Name = "HSTRATEGYBOX"
        Me.HSTRATEGYBOX.Size = New System.Drawing.Size(20, 20)
        Me.HSTRATEGYBOX.TabIndex = 488
        Me.HSTRATEGYBOX.Text = "N"
        Me.HSTRATEGYBOX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MidnightBlue
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(769, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(429, 386)
        Me.Panel1.TabIndex = 489
        Me.Panel1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(7, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(415, 39)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Play-by-play, stats, and game situation are hidden to maximize sim speed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "I assure you that sta" &
    "ts are still being collected, and the game is being played as normal."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'centerIceImage
        '
        Me.centerIceImage.BackColor = System.Drawing.Color.Transparent
        Me.centerIceImage.Location = New System.Drawing.Point(521, 178)
        Me.centerIceImage.Name = "centerIceImage"
        Me.centerIceImage.Size = New System.Drawing.Size(71, 71)
        Me.centerIceImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.centerIceImage.TabIndex = 490
        Me.centerIceImage.TabStop = False
        '
        'GameScreen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.Resources.gameBG
        Me.ClientSize = New System.Drawing.Size(775, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pxp)
        Me.Controls.Add(Me.HSTRATEGYBOX)
        Me.Controls.Add(Me.VSTRATEGYBOX)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SavePanel)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.optionpanel)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.hcrease)
        Me.Controls.Add(Me.vcrease)
        Me.Controls.Add(Me.hgk)
        Me.Controls.Add(Me.vgk)
        Me.Controls.Add(Me.h3circlelo)
        Me.Controls.Add(Me.v2circlelo)
        Me.Controls.Add(Me.h3circlehi)
        Me.Controls.Add(Me.v2circlehi)
        Me.Controls.Add(Me.hmid)
        Me.Controls.Add(Me.vmid)
        Me.Controls.Add(Me.hlowin)
        Me.Controls.Add(Me.hhiwin)
        Me.Controls.Add(Me.vlowin)
        Me.Controls.Add(Me.vhiwin)
        Me.Controls.Add(Me.hlocircle)
        Me.Controls.Add(Me.hhicircle)
        Me.Controls.Add(Me.vlocircle)
        Me.Controls.Add(Me.vhicircle)
        Me.Controls.Add(Me.vlobb)
        Me.Controls.Add(Me.vhibb)
        Me.Controls.Add(Me.hlobb)
        Me.Controls.Add(Me.hhibb)
        Me.Controls.Add(Me.center)
        Me.Controls.Add(Me.v2cwinhi)
        Me.Controls.Add(Me.h3cwinhi)
        Me.Controls.Add(Me.v2cwinlo)
        Me.Controls.Add(Me.h3cwinlo)
        Me.Controls.Add(Me.v2lobb)
        Me.Controls.Add(Me.h3lobb)
        Me.Controls.Add(Me.v2hibb)
        Me.Controls.Add(Me.h3hibb)
        Me.Controls.Add(Me.reddiceshow)
        Me.Controls.Add(Me.yellowdiceshow)
        Me.Controls.Add(Me.whitediceshow)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.hshotscoreboard)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.hpull)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.vshotscoreboard)
        Me.Controls.Add(Me.PLAYERSELECTOR)
        Me.Controls.Add(Me.Changehgoalie)
        Me.Controls.Add(Me.changevgoalie)
        Me.Controls.Add(Me.hscoreboard)
        Me.Controls.Add(Me.perscoreboard)
        Me.Controls.Add(Me.vscoreboard)
        Me.Controls.Add(Me.vpull)
        Me.Controls.Add(Me.hbox4)
        Me.Controls.Add(Me.hbox3)
        Me.Controls.Add(Me.hbox2)
        Me.Controls.Add(Me.clock)
        Me.Controls.Add(Me.hbox1)
        Me.Controls.Add(Me.hboxtitle)
        Me.Controls.Add(Me.vbox4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ROLLBUTTON)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.vbox3)
        Me.Controls.Add(Me.vbox2)
        Me.Controls.Add(Me.vbox1)
        Me.Controls.Add(Me.vboxtitle)
        Me.Controls.Add(Me.Scoretab)
        Me.Controls.Add(Me.vtempopanel)
        Me.Controls.Add(Me.htempopanel)
        Me.Controls.Add(Me.centerIceImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GameScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Hockey"
        Me.Scoretab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.vgscoresheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitorgoalie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vdscoresheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitordefense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.voscoresheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitoroffense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.hgscoresheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Homegoalie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hdscoresheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Homedefense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hoscoresheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Homeoffense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.TeamStatBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SavePanel.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.starmaker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NEWspeedbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optionpanel.ResumeLayout(False)
        Me.optionpanel.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htempopanel.ResumeLayout(False)
        Me.vtempopanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.centerIceImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
