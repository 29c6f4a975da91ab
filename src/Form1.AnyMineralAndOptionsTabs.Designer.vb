Partial Class Form1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAnyMineralAndOptionsTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle141 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle135 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle142 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle143 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvFormUnits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle136.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle136.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle136.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle136.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle136.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle136.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFormUnits.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle136
        Me.dgvFormUnits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFormUnits.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70})
        Me.dgvFormUnits.Location = New System.Drawing.Point(212, 38)
        Me.dgvFormUnits.Name = "dgvFormUnits"
        Me.dgvFormUnits.ReadOnly = True
        Me.dgvFormUnits.RowHeadersVisible = False
        Me.dgvFormUnits.Size = New System.Drawing.Size(140, 233)
        Me.dgvFormUnits.TabIndex = 15
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle137.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle137.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle137
        Me.DataGridViewTextBoxColumn69.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn69.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle138.Format = "N3"
        DataGridViewCellStyle138.NullValue = "0"
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle138
        Me.DataGridViewTextBoxColumn70.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn70.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.txtSumOxCorrAny)
        Me.GroupBox5.Controls.Add(Me.txtDeltaOAny)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.btnClearAny)
        Me.GroupBox5.Controls.Add(Me.btnCalcAny)
        Me.GroupBox5.Controls.Add(Me.txtSumOxAny)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.dgvOxidesAny)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(132, 441)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Исходные данные"
        '
        'Label82
        '
        Me.Label82.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label82.Location = New System.Drawing.Point(6, 386)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 13)
        Me.Label82.TabIndex = 25
        Me.Label82.Text = "Total:"
        '
        'txtSumOxCorrAny
        '
        Me.txtSumOxCorrAny.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOxCorrAny.Location = New System.Drawing.Point(67, 383)
        Me.txtSumOxCorrAny.Name = "txtSumOxCorrAny"
        Me.txtSumOxCorrAny.ReadOnly = True
        Me.txtSumOxCorrAny.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOxCorrAny.TabIndex = 24
        Me.txtSumOxCorrAny.Text = "0"
        '
        'txtDeltaOAny
        '
        Me.txtDeltaOAny.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDeltaOAny.Location = New System.Drawing.Point(67, 357)
        Me.txtDeltaOAny.Name = "txtDeltaOAny"
        Me.txtDeltaOAny.ReadOnly = True
        Me.txtDeltaOAny.Size = New System.Drawing.Size(59, 20)
        Me.txtDeltaOAny.TabIndex = 23
        Me.txtDeltaOAny.Text = "0"
        '
        'Label78
        '
        Me.Label78.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label78.Location = New System.Drawing.Point(6, 360)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(45, 13)
        Me.Label78.TabIndex = 13
        Me.Label78.Text = "O=F,Cl"
        '
        'btnClearAny
        '
        Me.btnClearAny.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearAny.BackColor = System.Drawing.Color.LightCoral
        Me.btnClearAny.Enabled = False
        Me.btnClearAny.Image = My.Resources.Resources.broom_4924
        Me.btnClearAny.Location = New System.Drawing.Point(98, 410)
        Me.btnClearAny.Name = "btnClearAny"
        Me.btnClearAny.Size = New System.Drawing.Size(25, 25)
        Me.btnClearAny.TabIndex = 22
        Me.tltMinCalc.SetToolTip(Me.btnClearAny, "Стереть текущий анализ")
        Me.btnClearAny.UseVisualStyleBackColor = False
        '
        'btnCalcAny
        '
        Me.btnCalcAny.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalcAny.BackColor = System.Drawing.Color.PaleGreen
        Me.btnCalcAny.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCalcAny.Image = My.Resources.Resources.sum
        Me.btnCalcAny.Location = New System.Drawing.Point(67, 410)
        Me.btnCalcAny.Name = "btnCalcAny"
        Me.btnCalcAny.Size = New System.Drawing.Size(25, 25)
        Me.btnCalcAny.TabIndex = 21
        Me.tltMinCalc.SetToolTip(Me.btnCalcAny, "Расчитать анализ минерала")
        Me.btnCalcAny.UseVisualStyleBackColor = False
        '
        'txtSumOxAny
        '
        Me.txtSumOxAny.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOxAny.Location = New System.Drawing.Point(67, 331)
        Me.txtSumOxAny.Name = "txtSumOxAny"
        Me.txtSumOxAny.ReadOnly = True
        Me.txtSumOxAny.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOxAny.TabIndex = 1
        Me.txtSumOxAny.Text = "0"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 334)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Total Ox:"
        '
        'dgvOxidesAny
        '
        Me.dgvOxidesAny.AllowUserToAddRows = False
        Me.dgvOxidesAny.AllowUserToDeleteRows = False
        Me.dgvOxidesAny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvOxidesAny.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle139.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle139.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle139.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle139.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle139.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOxidesAny.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle139
        Me.dgvOxidesAny.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOxidesAny.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24})
        Me.dgvOxidesAny.ContextMenuStrip = Me.cmnuEditData
        Me.dgvOxidesAny.Location = New System.Drawing.Point(6, 19)
        Me.dgvOxidesAny.Name = "dgvOxidesAny"
        Me.dgvOxidesAny.RowHeadersVisible = False
        Me.dgvOxidesAny.Size = New System.Drawing.Size(120, 306)
        Me.dgvOxidesAny.TabIndex = 19
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle140.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle140.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle140
        Me.DataGridViewTextBoxColumn23.HeaderText = "Oxides"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.ContextMenuStrip = Me.cmnuEditData
        DataGridViewCellStyle141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle141.Format = "N2"
        DataGridViewCellStyle141.NullValue = "0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle141
        Me.DataGridViewTextBoxColumn24.HeaderText = "wt.%"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvOxidesAny.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.ColumnHeaderSelect
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(179, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(52, 20)
        Me.TextBox2.TabIndex = 22
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(179, 6)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(52, 20)
        Me.TextBox3.TabIndex = 21
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle135.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle135.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle135.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle135.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle135.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle135.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle135
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(120, 433)
        Me.DataGridView1.TabIndex = 20
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle142.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle142
        Me.DataGridViewTextBoxColumn15.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle143.Format = "N2"
        DataGridViewCellStyle143.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle143
        Me.DataGridViewTextBoxColumn16.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tbOption
        '
        Me.tbOption.BackColor = System.Drawing.SystemColors.Control
        Me.tbOption.Controls.Add(Me.gbKfFormat)
        Me.tbOption.Location = New System.Drawing.Point(4, 22)
        Me.tbOption.Name = "tbOption"
        Me.tbOption.Padding = New System.Windows.Forms.Padding(3)
        Me.tbOption.Size = New System.Drawing.Size(738, 447)
        Me.tbOption.TabIndex = 6
        Me.tbOption.Text = "Параметры"
        '
        'gbKfFormat
        '
        Me.gbKfFormat.BackColor = System.Drawing.Color.NavajoWhite
        Me.gbKfFormat.Controls.Add(Me.Label95)
        Me.gbKfFormat.Controls.Add(Me.Label94)
        Me.gbKfFormat.Controls.Add(Me.Label23)
        Me.gbKfFormat.Controls.Add(Me.nudSumPoz)
        Me.gbKfFormat.Controls.Add(Me.nudElement)
        Me.gbKfFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbKfFormat.Location = New System.Drawing.Point(3, 6)
        Me.gbKfFormat.Name = "gbKfFormat"
        Me.gbKfFormat.Size = New System.Drawing.Size(254, 100)
        Me.gbKfFormat.TabIndex = 0
        Me.gbKfFormat.TabStop = False
        Me.gbKfFormat.Text = "Формат коэффициентов в формуле"
        '
        'nudElement
        '
        Me.nudElement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudElement.Location = New System.Drawing.Point(116, 39)
        Me.nudElement.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudElement.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudElement.Name = "nudElement"
        Me.nudElement.ReadOnly = True
        Me.nudElement.Size = New System.Drawing.Size(40, 20)
        Me.nudElement.TabIndex = 0
        Me.nudElement.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudSumPoz
        '
        Me.nudSumPoz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nudSumPoz.Location = New System.Drawing.Point(116, 72)
        Me.nudSumPoz.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudSumPoz.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSumPoz.Name = "nudSumPoz"
        Me.nudSumPoz.ReadOnly = True
        Me.nudSumPoz.Size = New System.Drawing.Size(40, 20)
        Me.nudSumPoz.TabIndex = 1
        Me.nudSumPoz.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(182, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Количество знаков после запятой"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label94.Location = New System.Drawing.Point(6, 41)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(67, 13)
        Me.Label94.TabIndex = 3
        Me.Label94.Text = "Элементы"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label95.Location = New System.Drawing.Point(6, 74)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(101, 13)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "Суммы позиций"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 473)
        Me.Controls.Add(Me.tbcMinCalc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "MineralCalc v.1.1 by J.Smith"
        Me.tbcMinCalc.ResumeLayout(False)
        Me.tbHbl.ResumeLayout(False)
        Me.gbKlassAmf.ResumeLayout(False)
        Me.gbKlassAmf.PerformLayout()
        Me.gbFormulaAmf.ResumeLayout(False)
        Me.cmnuFormula.ResumeLayout(False)
        Me.gbCalcDataAmf.ResumeLayout(False)
        Me.gbCalcDataAmf.PerformLayout()
        CType(Me.dgvModAmf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOptionAmf.ResumeLayout(False)
        Me.gbCalcMethod.ResumeLayout(False)
        Me.gbCalcMethod.PerformLayout()
        Me.gbSingAmf.ResumeLayout(False)
        Me.gbSingAmf.PerformLayout()
        CType(Me.dgvTotalAmf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvWposAmf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTposAmf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCposAmf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBposAmf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAposAmf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInpAmf.ResumeLayout(False)
        Me.gbInpAmf.PerformLayout()
        CType(Me.dgvOxidesAmf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuEditData.ResumeLayout(False)
        Me.tbPxn.ResumeLayout(False)
        Me.gbFormulaPxn.ResumeLayout(False)
        Me.gbKlassPxn.ResumeLayout(False)
        Me.gbKlassPxn.PerformLayout()
        Me.gbCalcDataPxn.ResumeLayout(False)
        Me.gbCalcDataPxn.PerformLayout()
        CType(Me.dgvIndPxn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvModPxn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMinalPxn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTposPxn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvM2posPxn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvM1posPxn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvOxidesPxn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMica.ResumeLayout(False)
        Me.gbKlassMic.ResumeLayout(False)
        Me.gbKlassMic.PerformLayout()
        Me.gbFormulaMic.ResumeLayout(False)
        Me.gbCalcDataMic.ResumeLayout(False)
        Me.gbCalcDataMic.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgvModMic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMinalMic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAposMic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTposMic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMposMic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvIposMic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvOxidesMic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbGarnet.ResumeLayout(False)
        Me.gbKlassGrt.ResumeLayout(False)
        Me.gbKlassGrt.PerformLayout()
        Me.gbFormulaGrt.ResumeLayout(False)
        Me.gbCalcDataGrt.ResumeLayout(False)
        Me.gbCalcDataGrt.PerformLayout()
        CType(Me.dgvPosFGrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvParamGrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvModGrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPosXGrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPosZGrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPosYGrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMinalGrt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvOxidesGrt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFs.ResumeLayout(False)
        Me.gbKlassFs.ResumeLayout(False)
        Me.gbKlassFs.PerformLayout()
        Me.gbFormulaFs.ResumeLayout(False)
        Me.gbCalcDataFs.ResumeLayout(False)
        Me.gbCalcDataFs.PerformLayout()
        Me.gbOptionFs.ResumeLayout(False)
        Me.gbOptionFs.PerformLayout()
        CType(Me.dgvModFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMinalFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvP2posFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvP1posFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dgvOxidesFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbAnyMin.ResumeLayout(False)
        Me.gbFormulaAny.ResumeLayout(False)
        Me.gbCalcDataAny.ResumeLayout(False)
        Me.gbCalcDataAny.PerformLayout()
        Me.gbOptionAny.ResumeLayout(False)
        Me.gbOptionAny.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvModAny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFormUnits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.dgvOxidesAny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOption.ResumeLayout(False)
        Me.gbKfFormat.ResumeLayout(False)
        Me.gbKfFormat.PerformLayout()
        CType(Me.nudElement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSumPoz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
