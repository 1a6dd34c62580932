Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports BrasaDex.modGlobals
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

#Region "FORM LAYOUT"

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart3()
            Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
            Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            '
            'DataGridViewTextBoxColumn43
            '
            DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle26
            Me.DataGridViewTextBoxColumn43.HeaderText = "PIM"
            Me.DataGridViewTextBoxColumn43.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
            Me.DataGridViewTextBoxColumn43.ReadOnly = True
            Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn43.Width = 25
            '
            'hoscoresheet
            '
            Me.hoscoresheet.AllowUserToAddRows = False
            Me.hoscoresheet.AllowUserToDeleteRows = False
            Me.hoscoresheet.AllowUserToResizeColumns = False
            Me.hoscoresheet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
            Me.hoscoresheet.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
            Me.hoscoresheet.BackgroundColor = System.Drawing.SystemColors.Control
            Me.hoscoresheet.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.hoscoresheet.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
            Me.hoscoresheet.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
            DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.hoscoresheet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
            Me.hoscoresheet.ColumnHeadersHeight = 14
            Me.hoscoresheet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.hoscoresheet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50})
            DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.hoscoresheet.DefaultCellStyle = DataGridViewCellStyle2
            Me.hoscoresheet.EnableHeadersVisualStyles = False
            Me.hoscoresheet.Location = New System.Drawing.Point(209, 36)
            Me.hoscoresheet.MultiSelect = False
            Me.hoscoresheet.Name = "hoscoresheet"
            Me.hoscoresheet.ReadOnly = True
            Me.hoscoresheet.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
            Me.hoscoresheet.RowHeadersVisible = False
            Me.hoscoresheet.RowHeadersWidth = 38
            Me.hoscoresheet.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            Me.hoscoresheet.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.hoscoresheet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.hoscoresheet.ShowCellToolTips = False
            Me.hoscoresheet.Size = New System.Drawing.Size(132, 164)
            Me.hoscoresheet.TabIndex = 416
            '
            'DataGridViewTextBoxColumn44
            '
            Me.DataGridViewTextBoxColumn44.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle3
            Me.DataGridViewTextBoxColumn44.HeaderText = "SH"
            Me.DataGridViewTextBoxColumn44.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
            Me.DataGridViewTextBoxColumn44.ReadOnly = True
            Me.DataGridViewTextBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn44.Width = 18
            '
            'DataGridViewTextBoxColumn45
            '
            Me.DataGridViewTextBoxColumn45.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
            DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle4
            Me.DataGridViewTextBoxColumn45.HeaderText = "G"
            Me.DataGridViewTextBoxColumn45.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
            Me.DataGridViewTextBoxColumn45.ReadOnly = True
            Me.DataGridViewTextBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn45.Width = 13
            '
            'DataGridViewTextBoxColumn46
            '
            Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle5
            Me.DataGridViewTextBoxColumn46.HeaderText = "A"
            Me.DataGridViewTextBoxColumn46.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
            Me.DataGridViewTextBoxColumn46.ReadOnly = True
            Me.DataGridViewTextBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn46.Width = 12
            '
            'DataGridViewTextBoxColumn47
            '
            Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle6.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle6
            Me.DataGridViewTextBoxColumn47.HeaderText = "P"
            Me.DataGridViewTextBoxColumn47.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
            Me.DataGridViewTextBoxColumn47.ReadOnly = True
            Me.DataGridViewTextBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn47.Width = 12
            '
            'DataGridViewTextBoxColumn48
            '
            Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle7.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
            DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle7
            Me.DataGridViewTextBoxColumn48.HeaderText = "+/-"
            Me.DataGridViewTextBoxColumn48.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
            Me.DataGridViewTextBoxColumn48.ReadOnly = True
            Me.DataGridViewTextBoxColumn48.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn48.Width = 20
            '
            'DataGridViewTextBoxColumn49
            '
            Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle8.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle8
            Me.DataGridViewTextBoxColumn49.HeaderText = "PIM"
            Me.DataGridViewTextBoxColumn49.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
            Me.DataGridViewTextBoxColumn49.ReadOnly = True
            Me.DataGridViewTextBoxColumn49.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn49.Width = 20
            '
            'DataGridViewTextBoxColumn50
            '
            Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle9.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle9
            Me.DataGridViewTextBoxColumn50.HeaderText = "NOTES"
            Me.DataGridViewTextBoxColumn50.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
            Me.DataGridViewTextBoxColumn50.ReadOnly = True
            Me.DataGridViewTextBoxColumn50.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn50.Width = 35
            '
            'Homeoffense
            '
            Me.Homeoffense.AllowUserToAddRows = False
            Me.Homeoffense.AllowUserToDeleteRows = False
            Me.Homeoffense.AllowUserToResizeColumns = False
            Me.Homeoffense.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
            Me.Homeoffense.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
            Me.Homeoffense.BackgroundColor = System.Drawing.SystemColors.Control
            Me.Homeoffense.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.Homeoffense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
            Me.Homeoffense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
            DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.Homeoffense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
            Me.Homeoffense.ColumnHeadersHeight = 14
            Me.Homeoffense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.Homeoffense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55})
            DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Homeoffense.DefaultCellStyle = DataGridViewCellStyle11
            Me.Homeoffense.EnableHeadersVisualStyles = False
            Me.Homeoffense.Location = New System.Drawing.Point(0, 36)
            Me.Homeoffense.MultiSelect = False
            Me.Homeoffense.Name = "Homeoffense"
            Me.Homeoffense.ReadOnly = True
            Me.Homeoffense.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
            Me.Homeoffense.RowHeadersVisible = False
            Me.Homeoffense.RowHeadersWidth = 38
            Me.Homeoffense.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            Me.Homeoffense.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.Homeoffense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.Homeoffense.ShowCellToolTips = False
            Me.Homeoffense.Size = New System.Drawing.Size(212, 164)
            Me.Homeoffense.TabIndex = 415
            Me.Homeoffense.Visible = False
            '
            'DataGridViewTextBoxColumn51
            '
            Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle12
            Me.DataGridViewTextBoxColumn51.HeaderText = ""
            Me.DataGridViewTextBoxColumn51.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
            Me.DataGridViewTextBoxColumn51.ReadOnly = True
            Me.DataGridViewTextBoxColumn51.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn51.Width = 125
            '
            'DataGridViewTextBoxColumn52
            '
            Me.DataGridViewTextBoxColumn52.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle13
            Me.DataGridViewTextBoxColumn52.HeaderText = "L"
            Me.DataGridViewTextBoxColumn52.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
            Me.DataGridViewTextBoxColumn52.ReadOnly = True
            Me.DataGridViewTextBoxColumn52.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn52.Width = 15
            '
            'DataGridViewTextBoxColumn53
            '
            Me.DataGridViewTextBoxColumn53.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle14
            Me.DataGridViewTextBoxColumn53.HeaderText = "G%"
            Me.DataGridViewTextBoxColumn53.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
            Me.DataGridViewTextBoxColumn53.ReadOnly = True
            Me.DataGridViewTextBoxColumn53.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn53.Width = 20
            '
            'DataGridViewTextBoxColumn54
            '
            Me.DataGridViewTextBoxColumn54.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle15
            Me.DataGridViewTextBoxColumn54.HeaderText = "+/-"
            Me.DataGridViewTextBoxColumn54.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
            Me.DataGridViewTextBoxColumn54.ReadOnly = True
            Me.DataGridViewTextBoxColumn54.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn54.Width = 25
            '
            'DataGridViewTextBoxColumn55
            '
            Me.DataGridViewTextBoxColumn55.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle16
            Me.DataGridViewTextBoxColumn55.HeaderText = "PIM"
            Me.DataGridViewTextBoxColumn55.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
            Me.DataGridViewTextBoxColumn55.ReadOnly = True
            Me.DataGridViewTextBoxColumn55.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn55.Width = 25
            '
            'TabPage3
            '
            Me.TabPage3.Controls.Add(Me.LocaleLine)
            Me.TabPage3.Controls.Add(Me.Headerline)
            Me.TabPage3.Controls.Add(Me.TeamStatBox)
            Me.TabPage3.Controls.Add(Me.gamesummary)
            Me.TabPage3.Controls.Add(Me.Pensummary)
            Me.TabPage3.Controls.Add(Me.Scoresummary)
            Me.TabPage3.Location = New System.Drawing.Point(4, 22)
            Me.TabPage3.Name = "TabPage3"
            Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
            Me.TabPage3.Size = New System.Drawing.Size(339, 447)
            Me.TabPage3.TabIndex = 2
            Me.TabPage3.Text = "SUMMARIES"
            Me.TabPage3.UseVisualStyleBackColor = True
            '
            'LocaleLine
            '
            Me.LocaleLine.BackColor = System.Drawing.Color.Black
            Me.LocaleLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LocaleLine.ForeColor = System.Drawing.Color.Silver
            Me.LocaleLine.Location = New System.Drawing.Point(1, 16)
            Me.LocaleLine.Name = "LocaleLine"
            Me.LocaleLine.Size = New System.Drawing.Size(336, 14)
            Me.LocaleLine.TabIndex = 478
            Me.LocaleLine.Text = "VIS PENALTY BOX"
            Me.LocaleLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
            '
            'Headerline
            '
            Me.Headerline.BackColor = System.Drawing.Color.Black
            Me.Headerline.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Headerline.ForeColor = System.Drawing.Color.White
            Me.Headerline.Location = New System.Drawing.Point(1, 1)
            Me.Headerline.Name = "Headerline"
            Me.Headerline.Size = New System.Drawing.Size(336, 15)
            Me.Headerline.TabIndex = 477
            Me.Headerline.Text = "VIS PENALTY BOX"
            Me.Headerline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'TeamStatBox
            '
            Me.TeamStatBox.AllowUserToAddRows = False
            Me.TeamStatBox.AllowUserToDeleteRows = False
            Me.TeamStatBox.AllowUserToResizeColumns = False
            Me.TeamStatBox.AllowUserToResizeRows = False
            Me.TeamStatBox.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
            Me.TeamStatBox.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
            Me.TeamStatBox.BackgroundColor = System.Drawing.Color.Black
            Me.TeamStatBox.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.TeamStatBox.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
            Me.TeamStatBox.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
            DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle17.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
            DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
            DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.TeamStatBox.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
            Me.TeamStatBox.ColumnHeadersHeight = 6
            Me.TeamStatBox.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.TeamStatBox.ColumnHeadersVisible = False
            Me.TeamStatBox.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.Column5})
            DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle20.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
            DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
            DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.TeamStatBox.DefaultCellStyle = DataGridViewCellStyle20
            Me.TeamStatBox.Location = New System.Drawing.Point(1, 30)
            Me.TeamStatBox.MultiSelect = False
            Me.TeamStatBox.Name = "TeamStatBox"
            Me.TeamStatBox.ReadOnly = True
            Me.TeamStatBox.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
            Me.TeamStatBox.RowHeadersVisible = False
            Me.TeamStatBox.RowHeadersWidth = 38
            Me.TeamStatBox.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle23.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
            DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Black
            DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
            Me.TeamStatBox.RowsDefaultCellStyle = DataGridViewCellStyle23
            Me.TeamStatBox.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.TeamStatBox.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.Black
            Me.TeamStatBox.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TeamStatBox.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
            Me.TeamStatBox.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
            Me.TeamStatBox.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
            Me.TeamStatBox.RowTemplate.Height = 11
            Me.TeamStatBox.RowTemplate.ReadOnly = True
            Me.TeamStatBox.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.TeamStatBox.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.TeamStatBox.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.TeamStatBox.ShowCellToolTips = False
            Me.TeamStatBox.Size = New System.Drawing.Size(336, 116)
            Me.TeamStatBox.TabIndex = 477
            '
            'Column7
            '
            Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle18.BackColor = System.Drawing.Color.Black
            DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Black
            Me.Column7.DefaultCellStyle = DataGridViewCellStyle18
            Me.Column7.HeaderText = "Column7"
            Me.Column7.MinimumWidth = 6
            Me.Column7.Name = "Column7"
            Me.Column7.ReadOnly = True
            Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Column7.Width = 57
            '
            'DataGridViewTextBoxColumn56
            '
            Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle19
            Me.DataGridViewTextBoxColumn56.HeaderText = "TEAM"
            Me.DataGridViewTextBoxColumn56.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
            Me.DataGridViewTextBoxColumn56.ReadOnly = True
            Me.DataGridViewTextBoxColumn56.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn56.Width = 65
            '
            'DataGridViewTextBoxColumn57
            '
            Me.DataGridViewTextBoxColumn57.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle21
            Me.DataGridViewTextBoxColumn57.HeaderText = "CONE"
            Me.DataGridViewTextBoxColumn57.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
            Me.DataGridViewTextBoxColumn57.ReadOnly = True
            Me.DataGridViewTextBoxColumn57.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn57.Width = 30
            '
            'DataGridViewTextBoxColumn58
            '
            Me.DataGridViewTextBoxColumn58.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(158, Byte), Integer))
            DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle22
            Me.DataGridViewTextBoxColumn58.HeaderText = "CTWO"
            Me.DataGridViewTextBoxColumn58.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
            Me.DataGridViewTextBoxColumn58.ReadOnly = True
            Me.DataGridViewTextBoxColumn58.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn58.Width = 30
            '
            'DataGridViewTextBoxColumn59
            '
            Me.DataGridViewTextBoxColumn59.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle24
            Me.DataGridViewTextBoxColumn59.HeaderText = "CTH"
            Me.DataGridViewTextBoxColumn59.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
            Me.DataGridViewTextBoxColumn59.ReadOnly = True
            Me.DataGridViewTextBoxColumn59.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn59.Width = 30
            '
            'DataGridViewTextBoxColumn60
            '
            Me.DataGridViewTextBoxColumn60.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle25
            Me.DataGridViewTextBoxColumn60.HeaderText = "COT"
            Me.DataGridViewTextBoxColumn60.MinimumWidth = 6
            Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
            Me.DataGridViewTextBoxColumn60.ReadOnly = True
            Me.DataGridViewTextBoxColumn60.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn60.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn60.Width = 25
            '
            'Column5
            '
            Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            Me.Column5.HeaderText = "Column5"
            Me.Column5.MinimumWidth = 6
            Me.Column5.Name = "Column5"
            Me.Column5.ReadOnly = True
            Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Column5.Width = 29
            '
            'gamesummary
            '
            Me.gamesummary.BackColor = System.Drawing.Color.Black
            Me.gamesummary.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.gamesummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.gamesummary.ForeColor = System.Drawing.Color.Khaki
            Me.gamesummary.Location = New System.Drawing.Point(1, 344)
            Me.gamesummary.Multiline = True
            Me.gamesummary.Name = "gamesummary"
            Me.gamesummary.ReadOnly = True
            Me.gamesummary.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.gamesummary.ScrollBars = System.Windows.Forms.ScrollBars.Both
            Me.gamesummary.Size = New System.Drawing.Size(336, 100)
            Me.gamesummary.TabIndex = 476
            Me.gamesummary.TabStop = False
            Me.gamesummary.Text = "----- PLAY-BY-PLAY SUMMARY -----"
            Me.gamesummary.WordWrap = False
            '
            'Pensummary
            '
            Me.Pensummary.BackColor = System.Drawing.Color.Black
            Me.Pensummary.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.Pensummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Pensummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.Pensummary.Location = New System.Drawing.Point(1, 245)
            Me.Pensummary.Multiline = True
            Me.Pensummary.Name = "Pensummary"
            Me.Pensummary.ReadOnly = True
            Me.Pensummary.ScrollBars = System.Windows.Forms.ScrollBars.Both
            Me.Pensummary.Size = New System.Drawing.Size(336, 100)
            Me.Pensummary.TabIndex = 475
            Me.Pensummary.TabStop = False
            Me.Pensummary.Text = " ----- PENALTY/INJURY SUMMARY -----"
            Me.Pensummary.WordWrap = False
            '
            'Scoresummary
            '
            Me.Scoresummary.BackColor = System.Drawing.Color.Black
            Me.Scoresummary.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.Scoresummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Scoresummary.ForeColor = System.Drawing.Color.Gold
            Me.Scoresummary.Location = New System.Drawing.Point(1, 146)
            Me.Scoresummary.Multiline = True
            Me.Scoresummary.Name = "Scoresummary"
            Me.Scoresummary.ReadOnly = True
            Me.Scoresummary.ScrollBars = System.Windows.Forms.ScrollBars.Both
            Me.Scoresummary.Size = New System.Drawing.Size(336, 100)
            Me.Scoresummary.TabIndex = 474
            Me.Scoresummary.TabStop = False
            Me.Scoresummary.Text = vbCrLf & "----- SCORING SUMMARY -----"
            Me.Scoresummary.WordWrap = False
            '
            'perscoreboard
            '
            Me.perscoreboard.BackColor = System.Drawing.Color.Transparent
            Me.perscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.perscoreboard.ForeColor = System.Drawing.Color.LightYellow
            Me.perscoreboard.Location = New System.Drawing.Point(546, 47)
            Me.perscoreboard.Name = "perscoreboard"
            Me.perscoreboard.Size = New System.Drawing.Size(24, 26)
            Me.perscoreboard.TabIndex = 410
            Me.perscoreboard.Text = "3"
            '
            'hscoreboard
            '
            Me.hscoreboard.BackColor = System.Drawing.Color.Transparent
            Me.hscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hscoreboard.ForeColor = System.Drawing.Color.LightYellow
            Me.hscoreboard.Location = New System.Drawing.Point(656, 35)
            Me.hscoreboard.Name = "hscoreboard"
            Me.hscoreboard.Size = New System.Drawing.Size(50, 28)
            Me.hscoreboard.TabIndex = 409
            Me.hscoreboard.Text = "10"
            Me.hscoreboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'vscoreboard
            '
            Me.vscoreboard.BackColor = System.Drawing.Color.Transparent
            Me.vscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vscoreboard.ForeColor = System.Drawing.Color.LightYellow
            Me.vscoreboard.Location = New System.Drawing.Point(411, 35)
            Me.vscoreboard.Name = "vscoreboard"
            Me.vscoreboard.Size = New System.Drawing.Size(50, 28)
            Me.vscoreboard.TabIndex = 408
            Me.vscoreboard.Text = "10"
            Me.vscoreboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label7
            '
            Me.Label7.BackColor = System.Drawing.Color.LawnGreen
            Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label7.Location = New System.Drawing.Point(599, 13)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(168, 21)
            Me.Label7.TabIndex = 407
            Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label3
            '
            Me.Label3.BackColor = System.Drawing.Color.LawnGreen
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.Location = New System.Drawing.Point(350, 13)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(168, 21)
            Me.Label3.TabIndex = 382
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'clock
            '
            Me.clock.BackColor = System.Drawing.Color.Transparent
            Me.clock.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.clock.ForeColor = System.Drawing.Color.LightYellow
            Me.clock.Location = New System.Drawing.Point(514, 3)
            Me.clock.Name = "clock"
            Me.clock.Size = New System.Drawing.Size(90, 30)
            Me.clock.TabIndex = 3
            Me.clock.Text = "20:00"
            Me.clock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'pxp
            '
            Me.pxp.BackColor = System.Drawing.Color.LemonChiffon
            Me.pxp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.pxp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.pxp.Location = New System.Drawing.Point(346, 75)
            Me.pxp.Name = "pxp"
            Me.pxp.Padding = New System.Windows.Forms.Padding(3)
            Me.pxp.Size = New System.Drawing.Size(427, 50)
            Me.pxp.TabIndex = 2
            Me.pxp.Text = "Play-by-play"
            '
            'vboxtitle
            '
            Me.vboxtitle.BackColor = System.Drawing.Color.Black
            Me.vboxtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vboxtitle.ForeColor = System.Drawing.Color.White
            Me.vboxtitle.Location = New System.Drawing.Point(346, 309)
            Me.vboxtitle.Name = "vboxtitle"
            Me.vboxtitle.Size = New System.Drawing.Size(210, 14)
            Me.vboxtitle.TabIndex = 412
            Me.vboxtitle.Text = "VIS PENALTY BOX"
            Me.vboxtitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'vbox1
            '
            Me.vbox1.BackColor = System.Drawing.Color.Black
            Me.vbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vbox1.ForeColor = System.Drawing.Color.White
            Me.vbox1.Location = New System.Drawing.Point(346, 323)
            Me.vbox1.Name = "vbox1"
            Me.vbox1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.vbox1.Size = New System.Drawing.Size(210, 14)
            Me.vbox1.TabIndex = 414
            Me.vbox1.Text = "0:00  ---"
            Me.vbox1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'vbox3
            '
            Me.vbox3.BackColor = System.Drawing.Color.Black
            Me.vbox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vbox3.ForeColor = System.Drawing.Color.White
            Me.vbox3.Location = New System.Drawing.Point(346, 351)
            Me.vbox3.Name = "vbox3"
            Me.vbox3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.vbox3.Size = New System.Drawing.Size(210, 14)
            Me.vbox3.TabIndex = 418
            Me.vbox3.Text = "0:00  ---"
            Me.vbox3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'vbox2
            '
            Me.vbox2.BackColor = System.Drawing.Color.Black
            Me.vbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vbox2.ForeColor = System.Drawing.Color.White
            Me.vbox2.Location = New System.Drawing.Point(346, 337)
            Me.vbox2.Name = "vbox2"
            Me.vbox2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.vbox2.Size = New System.Drawing.Size(210, 14)
            Me.vbox2.TabIndex = 416
            Me.vbox2.Text = "0:00  ---"
            Me.vbox2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Button1
            '
            Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Button1.Location = New System.Drawing.Point(730, 463)
            Me.Button1.Name = "Button1"
            Me.Button1.Size = New System.Drawing.Size(43, 23)
            Me.Button1.TabIndex = 420
            Me.Button1.Text = "EXIT"
            Me.Button1.UseVisualStyleBackColor = True
            '
            'Button2
            '
            Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Button2.Location = New System.Drawing.Point(680, 463)
            Me.Button2.Name = "Button2"
            Me.Button2.Size = New System.Drawing.Size(51, 23)
            Me.Button2.TabIndex = 421
            Me.Button2.Text = "BACK"
            Me.Button2.UseVisualStyleBackColor = True
            '
            'ROLLBUTTON
            '
            Me.ROLLBUTTON.Enabled = False
            Me.ROLLBUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ROLLBUTTON.Location = New System.Drawing.Point(370, 426)
            Me.ROLLBUTTON.Name = "ROLLBUTTON"
            Me.ROLLBUTTON.Size = New System.Drawing.Size(156, 35)
            Me.ROLLBUTTON.TabIndex = 422
            Me.ROLLBUTTON.Text = "ROLL"
            Me.ROLLBUTTON.UseVisualStyleBackColor = True
            '
            'Button4
            '
            Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Button4.Location = New System.Drawing.Point(593, 463)
            Me.Button4.Name = "Button4"
            Me.Button4.Size = New System.Drawing.Size(88, 23)
            Me.Button4.TabIndex = 423
            Me.Button4.Text = "SAVE STATS"
            Me.Button4.UseVisualStyleBackColor = True
            '
            'vbox4
            '
            Me.vbox4.BackColor = System.Drawing.Color.Black
            Me.vbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vbox4.ForeColor = System.Drawing.Color.White
            Me.vbox4.Location = New System.Drawing.Point(346, 365)
            Me.vbox4.Name = "vbox4"
            Me.vbox4.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.vbox4.Size = New System.Drawing.Size(210, 14)
            Me.vbox4.TabIndex = 424
            Me.vbox4.Text = "0:00  ---"
            Me.vbox4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'hbox4
            '
            Me.hbox4.BackColor = System.Drawing.Color.Black
            Me.hbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hbox4.ForeColor = System.Drawing.Color.Gold
            Me.hbox4.Location = New System.Drawing.Point(557, 365)
            Me.hbox4.Name = "hbox4"
            Me.hbox4.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.hbox4.Size = New System.Drawing.Size(210, 14)
            Me.hbox4.TabIndex = 429
            Me.hbox4.Text = "0:00  ---"
            Me.hbox4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'hbox3
            '
            Me.hbox3.BackColor = System.Drawing.Color.Black
            Me.hbox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hbox3.ForeColor = System.Drawing.Color.Gold
            Me.hbox3.Location = New System.Drawing.Point(557, 351)
            Me.hbox3.Name = "hbox3"
            Me.hbox3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.hbox3.Size = New System.Drawing.Size(210, 14)
            Me.hbox3.TabIndex = 428
            Me.hbox3.Text = "0:00  ---"
            Me.hbox3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'hbox2
            '
            Me.hbox2.BackColor = System.Drawing.Color.Black
            Me.hbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hbox2.ForeColor = System.Drawing.Color.Gold
            Me.hbox2.Location = New System.Drawing.Point(557, 337)
            Me.hbox2.Name = "hbox2"
            Me.hbox2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.hbox2.Size = New System.Drawing.Size(210, 14)
            Me.hbox2.TabIndex = 427
            Me.hbox2.Text = "0:00  ---"
            Me.hbox2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'hbox1
            '
            Me.hbox1.BackColor = System.Drawing.Color.Black
            Me.hbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hbox1.ForeColor = System.Drawing.Color.Gold
            Me.hbox1.Location = New System.Drawing.Point(557, 323)
            Me.hbox1.Name = "hbox1"
            Me.hbox1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            Me.hbox1.Size = New System.Drawing.Size(210, 14)
            Me.hbox1.TabIndex = 426
            Me.hbox1.Text = "0:00  ---"
            Me.hbox1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'hboxtitle
            '
            Me.hboxtitle.BackColor = System.Drawing.Color.Black
            Me.hboxtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hboxtitle.ForeColor = System.Drawing.Color.Gold
            Me.hboxtitle.Location = New System.Drawing.Point(557, 309)
            Me.hboxtitle.Name = "hboxtitle"
            Me.hboxtitle.Size = New System.Drawing.Size(210, 14)
            Me.hboxtitle.TabIndex = 425
            Me.hboxtitle.Text = "VIS PENALTY BOX"
            Me.hboxtitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'vpull
            '
            Me.vpull.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vpull.ForeColor = System.Drawing.Color.DarkRed
            Me.vpull.Location = New System.Drawing.Point(468, 380)
            Me.vpull.Name = "vpull"
            Me.vpull.Size = New System.Drawing.Size(88, 23)
            Me.vpull.TabIndex = 430
            Me.vpull.Text = "PULL GOALIE"
            Me.vpull.UseVisualStyleBackColor = True
            Me.vpull.Visible = False
            '
            'changevgoalie
            '
            Me.changevgoalie.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.changevgoalie.Location = New System.Drawing.Point(346, 380)
            Me.changevgoalie.Name = "changevgoalie"
            Me.changevgoalie.Size = New System.Drawing.Size(119, 23)
            Me.changevgoalie.TabIndex = 432
            Me.changevgoalie.Text = "Change XXXX Goalie"
            Me.changevgoalie.UseVisualStyleBackColor = True
            Me.changevgoalie.Visible = False
            '
            'Changehgoalie
            '
            Me.Changehgoalie.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Changehgoalie.Location = New System.Drawing.Point(558, 380)
            Me.Changehgoalie.Name = "Changehgoalie"
            Me.Changehgoalie.Size = New System.Drawing.Size(119, 23)
            Me.Changehgoalie.TabIndex = 433
            Me.Changehgoalie.Text = "Change XXXX Goalie"
            Me.Changehgoalie.UseVisualStyleBackColor = True
            Me.Changehgoalie.Visible = False
            '
            'PLAYERSELECTOR
            '
            Me.PLAYERSELECTOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.PLAYERSELECTOR.FormattingEnabled = True
            Me.PLAYERSELECTOR.Location = New System.Drawing.Point(365, 404)
            Me.PLAYERSELECTOR.Name = "PLAYERSELECTOR"
            Me.PLAYERSELECTOR.Size = New System.Drawing.Size(169, 21)
            Me.PLAYERSELECTOR.TabIndex = 436
            Me.PLAYERSELECTOR.Visible = False
            '
            'Label22
            '
            Me.Label22.BackColor = System.Drawing.Color.OrangeRed
            Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label22.Location = New System.Drawing.Point(354, 9)
            Me.Label22.Name = "Label22"
            Me.Label22.Size = New System.Drawing.Size(163, 21)
            Me.Label22.TabIndex = 412
            Me.Label22.Text = "V"
            Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label23
            '
            Me.Label23.BackColor = System.Drawing.Color.OrangeRed
            Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label23.Location = New System.Drawing.Point(599, 9)
            Me.Label23.Name = "Label23"
            Me.Label23.Size = New System.Drawing.Size(163, 21)
            Me.Label23.TabIndex = 413
            Me.Label23.Text = "H"
            Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'vshotscoreboard
            '
            Me.vshotscoreboard.BackColor = System.Drawing.Color.Transparent
            Me.vshotscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.vshotscoreboard.ForeColor = System.Drawing.Color.LightYellow
            Me.vshotscoreboard.Location = New System.Drawing.Point(483, 51)
            Me.vshotscoreboard.Name = "vshotscoreboard"
            Me.vshotscoreboard.Size = New System.Drawing.Size(46, 16)
            Me.vshotscoreboard.TabIndex = 416
            Me.vshotscoreboard.Text = "00"
            Me.vshotscoreboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'hshotscoreboard
            '
            Me.hshotscoreboard.BackColor = System.Drawing.Color.Transparent
            Me.hshotscoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hshotscoreboard.ForeColor = System.Drawing.Color.LightYellow
            Me.hshotscoreboard.Location = New System.Drawing.Point(589, 51)
            Me.hshotscoreboard.Name = "hshotscoreboard"
            Me.hshotscoreboard.Size = New System.Drawing.Size(46, 16)
            Me.hshotscoreboard.TabIndex = 417
            Me.hshotscoreboard.Text = "00"
            Me.hshotscoreboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'hpull
            '
            Me.hpull.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.hpull.ForeColor = System.Drawing.Color.DarkRed
            Me.hpull.Location = New System.Drawing.Point(680, 380)
            Me.hpull.Name = "hpull"
            Me.hpull.Size = New System.Drawing.Size(88, 23)
            Me.hpull.TabIndex = 437
            Me.hpull.Text = "PULL GOALIE"
            Me.hpull.UseVisualStyleBackColor = True
            Me.hpull.Visible = False
            '
            'whitediceshow
            '
            Me.whitediceshow.AutoSize = True
            Me.whitediceshow.BackColor = System.Drawing.Color.White
            Me.whitediceshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.whitediceshow.Location = New System.Drawing.Point(752, 424)
            Me.whitediceshow.Name = "whitediceshow"
            Me.whitediceshow.Size = New System.Drawing.Size(14, 13)
            Me.whitediceshow.TabIndex = 434
            Me.whitediceshow.Text = "0"
            '
            'yellowdiceshow
            '
            Me.yellowdiceshow.AutoSize = True
            Me.yellowdiceshow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.yellowdiceshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.yellowdiceshow.Location = New System.Drawing.Point(752, 440)
            Me.yellowdiceshow.Name = "yellowdiceshow"
            Me.yellowdiceshow.Size = New System.Drawing.Size(14, 13)
            Me.yellowdiceshow.TabIndex = 439
            Me.yellowdiceshow.Text = "0"
            '
            'reddiceshow
            '
            Me.reddiceshow.AutoSize = True
            Me.reddiceshow.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(21, Byte), Integer))
            Me.reddiceshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.reddiceshow.ForeColor = System.Drawing.Color.White
            Me.reddiceshow.Location = New System.Drawing.Point(752, 409)
            Me.reddiceshow.Name = "reddiceshow"
            Me.reddiceshow.Size = New System.Drawing.Size(14, 13)
            Me.reddiceshow.TabIndex = 440
            Me.reddiceshow.Text = "0"
            '
            'h3hibb
            '
            Me.h3hibb.BackColor = System.Drawing.Color.Black
            Me.h3hibb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.h3hibb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.h3hibb.ForeColor = System.Drawing.Color.LightGray
            Me.h3hibb.Location = New System.Drawing.Point(572, 125)
            Me.h3hibb.Name = "h3hibb"
            Me.h3hibb.Size = New System.Drawing.Size(37, 13)
            Me.h3hibb.TabIndex = 442
            Me.h3hibb.Text = "PUCK"
            Me.h3hibb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.h3hibb.Visible = False
            '
            'v2hibb
            '
            Me.v2hibb.BackColor = System.Drawing.Color.Black
            Me.v2hibb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.v2hibb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.v2hibb.ForeColor = System.Drawing.Color.LightGray
            Me.v2hibb.Location = New System.Drawing.Point(507, 125)
            Me.v2hibb.Name = "v2hibb"
            Me.v2hibb.Size = New System.Drawing.Size(37, 13)
            Me.v2hibb.TabIndex = 443
            Me.v2hibb.Text = "PUCK"
            Me.v2hibb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.v2hibb.Visible = False
            '
            'v2lobb
            '
            Me.v2lobb.BackColor = System.Drawing.Color.Black
            Me.v2lobb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.v2lobb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.v2lobb.ForeColor = System.Drawing.Color.LightGray
            Me.v2lobb.Location = New System.Drawing.Point(507, 290)
            Me.v2lobb.Name = "v2lobb"
            Me.v2lobb.Size = New System.Drawing.Size(37, 13)
            Me.v2lobb.TabIndex = 445
            Me.v2lobb.Text = "PUCK"
            Me.v2lobb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.v2lobb.Visible = False
            '
            'h3lobb
            '
            Me.h3lobb.BackColor = System.Drawing.Color.Black
            Me.h3lobb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.h3lobb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.h3lobb.ForeColor = System.Drawing.Color.LightGray
            Me.h3lobb.Location = New System.Drawing.Point(572, 290)
            Me.h3lobb.Name = "h3lobb"
            Me.h3lobb.Size = New System.Drawing.Size(37, 13)
            Me.h3lobb.TabIndex = 444
            Me.h3lobb.Text = "PUCK"

        End Sub

#End Region

End Class
