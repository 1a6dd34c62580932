<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Intro))
        Me.PLAYBUTTON = New System.Windows.Forms.Button()
        Me.ABOUTBUTTON = New System.Windows.Forms.Button()
        Me.CREATORBUTTON = New System.Windows.Forms.Button()
        Me.EXITBUTTON = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DONATEBUTTON = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.developmentPanel = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.FAFager = New System.Windows.Forms.Panel()
        Me.FAFisLoaded = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.FAFAgerButton = New System.Windows.Forms.Button()
        Me.LoadFaf = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.developmentPanel.SuspendLayout()
        Me.FAFager.SuspendLayout()
        Me.SuspendLayout()
        '
        'PLAYBUTTON
        '
        Me.PLAYBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLAYBUTTON.Location = New System.Drawing.Point(159, 113)
        Me.PLAYBUTTON.Name = "PLAYBUTTON"
        Me.PLAYBUTTON.Size = New System.Drawing.Size(274, 40)
        Me.PLAYBUTTON.TabIndex = 0
        Me.PLAYBUTTON.Text = "PLAY GAME"
        Me.PLAYBUTTON.UseVisualStyleBackColor = True
        '
        'ABOUTBUTTON
        '
        Me.ABOUTBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABOUTBUTTON.Location = New System.Drawing.Point(159, 191)
        Me.ABOUTBUTTON.Name = "ABOUTBUTTON"
        Me.ABOUTBUTTON.Size = New System.Drawing.Size(274, 40)
        Me.ABOUTBUTTON.TabIndex = 1
        Me.ABOUTBUTTON.Text = "ABOUT"
        Me.ABOUTBUTTON.UseVisualStyleBackColor = True
        '
        'CREATORBUTTON
        '
        Me.CREATORBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CREATORBUTTON.Location = New System.Drawing.Point(16, 7)
        Me.CREATORBUTTON.Name = "CREATORBUTTON"
        Me.CREATORBUTTON.Size = New System.Drawing.Size(369, 44)
        Me.CREATORBUTTON.TabIndex = 3
        Me.CREATORBUTTON.Text = "TEAM CREATOR/EDITOR"
        Me.CREATORBUTTON.UseVisualStyleBackColor = True
        '
        'EXITBUTTON
        '
        Me.EXITBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXITBUTTON.Location = New System.Drawing.Point(159, 269)
        Me.EXITBUTTON.Name = "EXITBUTTON"
        Me.EXITBUTTON.Size = New System.Drawing.Size(274, 40)
        Me.EXITBUTTON.TabIndex = 4
        Me.EXITBUTTON.Text = "EXIT GAME"
        Me.EXITBUTTON.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Firebrick
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.CREATORBUTTON)
        Me.Panel1.Location = New System.Drawing.Point(102, 113)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(402, 243)
        Me.Panel1.TabIndex = 5
        Me.Panel1.Visible = False
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(16, 145)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(369, 44)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "DRAFT CLASS / PLAYER POOL CREATOR"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(16, 191)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(369, 44)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "BACK"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(17, 99)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(369, 44)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "PLAYER DEVELOPER"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(16, 53)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(369, 44)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "PLAYER TRADER"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(159, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(274, 40)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "TEAM MANAGEMENT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DONATEBUTTON
        '
        Me.DONATEBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DONATEBUTTON.Location = New System.Drawing.Point(159, 230)
        Me.DONATEBUTTON.Name = "DONATEBUTTON"
        Me.DONATEBUTTON.Size = New System.Drawing.Size(274, 40)
        Me.DONATEBUTTON.TabIndex = 7
        Me.DONATEBUTTON.Text = "DONATE"
        Me.DONATEBUTTON.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkBlue
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Location = New System.Drawing.Point(525, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 418)
        Me.Panel2.TabIndex = 10
        Me.Panel2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(427, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "v 4.0"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(206, 344)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(122, 20)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "CLICK HERE"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Gold
        Me.TextBox2.Location = New System.Drawing.Point(95, 318)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(479, 23)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = "To go ""under the hood"" and view the PDF of the tabletop rules of PELNORIX Hockey:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBox2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(7, 6)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(519, 306)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(6, 338)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(68, 20)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "BACK"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(293, 379)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 34)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "© 2017-2023 PELNORIX Studios LLC"
        '
        'developmentPanel
        '
        Me.developmentPanel.BackColor = System.Drawing.Color.Firebrick
        Me.developmentPanel.Controls.Add(Me.Button9)
        Me.developmentPanel.Controls.Add(Me.Button10)
        Me.developmentPanel.Controls.Add(Me.Button11)
        Me.developmentPanel.Location = New System.Drawing.Point(494, 92)
        Me.developmentPanel.Name = "developmentPanel"
        Me.developmentPanel.Size = New System.Drawing.Size(402, 243)
        Me.developmentPanel.TabIndex = 11
        Me.developmentPanel.Visible = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(16, 191)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(369, 44)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "BACK"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(17, 99)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(369, 44)
        Me.Button10.TabIndex = 8
        Me.Button10.Text = "PROCEED TO PLAYER DEVELOPER"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(16, 53)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(369, 44)
        Me.Button11.TabIndex = 7
        Me.Button11.Text = "AGE FREE AGENT FILE"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'FAFager
        '
        Me.FAFager.BackColor = System.Drawing.Color.Firebrick
        Me.FAFager.Controls.Add(Me.FAFisLoaded)
        Me.FAFager.Controls.Add(Me.Label3)
        Me.FAFager.Controls.Add(Me.Button8)
        Me.FAFager.Controls.Add(Me.FAFAgerButton)
        Me.FAFager.Controls.Add(Me.LoadFaf)
        Me.FAFager.Location = New System.Drawing.Point(71, 79)
        Me.FAFager.Name = "FAFager"
        Me.FAFager.Size = New System.Drawing.Size(402, 243)
        Me.FAFager.TabIndex = 12
        Me.FAFager.Visible = False
        '
        'FAFisLoaded
        '
        Me.FAFisLoaded.ForeColor = System.Drawing.Color.White
        Me.FAFisLoaded.Location = New System.Drawing.Point(166, 13)
        Me.FAFisLoaded.Name = "FAFisLoaded"
        Me.FAFisLoaded.Size = New System.Drawing.Size(230, 33)
        Me.FAFisLoaded.TabIndex = 11
        Me.FAFisLoaded.Text = resources.GetString("FAFisLoaded.Text")
        Me.FAFisLoaded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FAFisLoaded.Visible = False
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(18, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(367, 73)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(16, 191)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(369, 44)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "MAIN MENU"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'FAFAgerButton
        '
        Me.FAFAgerButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAFAgerButton.Location = New System.Drawing.Point(88, 156)
        Me.FAFAgerButton.Name = "FAFAgerButton"
        Me.FAFAgerButton.Size = New System.Drawing.Size(212, 30)
        Me.FAFAgerButton.TabIndex = 8
        Me.FAFAgerButton.Text = "Age Free Agents and Save"
        Me.FAFAgerButton.UseVisualStyleBackColor = True
        Me.FAFAgerButton.Visible = False
        '
        'LoadFaf
        '
        Me.LoadFaf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadFaf.Location = New System.Drawing.Point(17, 13)
        Me.LoadFaf.Name = "LoadFaf"
        Me.LoadFaf.Size = New System.Drawing.Size(146, 33)
        Me.LoadFaf.TabIndex = 7
        Me.LoadFaf.Text = "Load Free Agent File"
        Me.LoadFaf.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'Intro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.BackgroundImage = My.Resources.Resources.Intro_BG
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(545, 401)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FAFager)
        Me.Controls.Add(Me.developmentPanel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.EXITBUTTON)
        Me.Controls.Add(Me.ABOUTBUTTON)
        Me.Controls.Add(Me.PLAYBUTTON)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DONATEBUTTON)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Intro"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNORIX Hockey"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.developmentPanel.ResumeLayout(False)
        Me.FAFager.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PLAYBUTTON As Button
    Friend WithEvents ABOUTBUTTON As Button
    Friend WithEvents CREATORBUTTON As Button
    Friend WithEvents EXITBUTTON As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents DONATEBUTTON As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Button6 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents developmentPanel As Panel
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents FAFager As Panel
    Friend WithEvents FAFisLoaded As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents FAFAgerButton As Button
    Friend WithEvents LoadFaf As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label4 As Label
End Class
