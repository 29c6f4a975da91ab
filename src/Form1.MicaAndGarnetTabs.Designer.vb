Partial Public Class Form1

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeMicaAndGarnetTabs()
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
        Me.btnCalcMic.Location = New System.Drawing.Point(67, 410)
        Me.btnCalcMic.Name = "btnCalcMic"
        Me.btnCalcMic.Size = New System.Drawing.Size(25, 25)
        Me.btnCalcMic.TabIndex = 21
        Me.tltMinCalc.SetToolTip(Me.btnCalcMic, "Расчитать анализ слюды")
        Me.btnCalcMic.UseVisualStyleBackColor = False
        '
        'txtSumOxMic
        '
        Me.txtSumOxMic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOxMic.Location = New System.Drawing.Point(67, 324)
        Me.txtSumOxMic.Name = "txtSumOxMic"
        Me.txtSumOxMic.ReadOnly = True
        Me.txtSumOxMic.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOxMic.TabIndex = 1
        Me.txtSumOxMic.Text = "0"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 327)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Total Ox:"
        '
        'dgvOxidesMic
        '
        Me.dgvOxidesMic.AllowUserToAddRows = False
        Me.dgvOxidesMic.AllowUserToDeleteRows = False
        Me.dgvOxidesMic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvOxidesMic.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOxidesMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvOxidesMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOxidesMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        Me.dgvOxidesMic.ContextMenuStrip = Me.cmnuEditData
        Me.dgvOxidesMic.Location = New System.Drawing.Point(6, 19)
        Me.dgvOxidesMic.Name = "dgvOxidesMic"
        Me.dgvOxidesMic.RowHeadersVisible = False
        Me.dgvOxidesMic.Size = New System.Drawing.Size(120, 295)
        Me.dgvOxidesMic.TabIndex = 19
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn17.HeaderText = "Oxides"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.ContextMenuStrip = Me.cmnuEditData
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn18.HeaderText = "wt.%"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvOxidesMic.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.ColumnHeaderSelect
        '
        'tbGarnet
        '
        Me.tbGarnet.BackColor = System.Drawing.SystemColors.Control
        Me.tbGarnet.Controls.Add(Me.gbKlassGrt)
        Me.tbGarnet.Controls.Add(Me.gbFormulaGrt)
        Me.tbGarnet.Controls.Add(Me.gbCalcDataGrt)
        Me.tbGarnet.Controls.Add(Me.GroupBox3)
        Me.tbGarnet.Location = New System.Drawing.Point(4, 22)
        Me.tbGarnet.Name = "tbGarnet"
        Me.tbGarnet.Padding = New System.Windows.Forms.Padding(3)
        Me.tbGarnet.Size = New System.Drawing.Size(738, 447)
        Me.tbGarnet.TabIndex = 3
        Me.tbGarnet.Text = "Гранаты"
        '
        'gbKlassGrt
        '
        Me.gbKlassGrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbKlassGrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbKlassGrt.Controls.Add(Me.Label51)
        Me.gbKlassGrt.Controls.Add(Me.Label52)
        Me.gbKlassGrt.Controls.Add(Me.txtSortGrt)
        Me.gbKlassGrt.Controls.Add(Me.txtGroupGrt)
        Me.gbKlassGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbKlassGrt.Location = New System.Drawing.Point(498, 334)
        Me.gbKlassGrt.Name = "gbKlassGrt"
        Me.gbKlassGrt.Size = New System.Drawing.Size(238, 113)
        Me.gbKlassGrt.TabIndex = 82
        Me.gbKlassGrt.TabStop = False
        Me.gbKlassGrt.Text = "Классификация"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label51.Location = New System.Drawing.Point(6, 65)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(33, 13)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "Вид:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label52.Location = New System.Drawing.Point(6, 39)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 13)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "Группа:"
        '
        'txtSortGrt
        '
        Me.txtSortGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSortGrt.Location = New System.Drawing.Point(64, 62)
        Me.txtSortGrt.Name = "txtSortGrt"
        Me.txtSortGrt.ReadOnly = True
        Me.txtSortGrt.Size = New System.Drawing.Size(168, 20)
        Me.txtSortGrt.TabIndex = 3
        Me.txtSortGrt.Text = "non"
        '
        'txtGroupGrt
        '
        Me.txtGroupGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroupGrt.Location = New System.Drawing.Point(64, 36)
        Me.txtGroupGrt.Name = "txtGroupGrt"
        Me.txtGroupGrt.ReadOnly = True
        Me.txtGroupGrt.Size = New System.Drawing.Size(168, 20)
        Me.txtGroupGrt.TabIndex = 2
        Me.txtGroupGrt.Text = "non"
        '
        'gbFormulaGrt
        '
        Me.gbFormulaGrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFormulaGrt.BackColor = System.Drawing.Color.SkyBlue
        Me.gbFormulaGrt.Controls.Add(Me.rtbFormulaGrt)
        Me.gbFormulaGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbFormulaGrt.Location = New System.Drawing.Point(135, 334)
        Me.gbFormulaGrt.Name = "gbFormulaGrt"
        Me.gbFormulaGrt.Size = New System.Drawing.Size(363, 113)
        Me.gbFormulaGrt.TabIndex = 81
        Me.gbFormulaGrt.TabStop = False
        Me.gbFormulaGrt.Text = "Формула"
        '
        'rtbFormulaGrt
        '
        Me.rtbFormulaGrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbFormulaGrt.ContextMenuStrip = Me.cmnuFormula
        Me.rtbFormulaGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtbFormulaGrt.Location = New System.Drawing.Point(6, 17)
        Me.rtbFormulaGrt.Name = "rtbFormulaGrt"
        Me.rtbFormulaGrt.Size = New System.Drawing.Size(352, 89)
        Me.rtbFormulaGrt.TabIndex = 0
        Me.rtbFormulaGrt.Text = ""
        '
        'gbCalcDataGrt
        '
        Me.gbCalcDataGrt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalcDataGrt.BackColor = System.Drawing.Color.MistyRose
        Me.gbCalcDataGrt.Controls.Add(Me.Label91)
        Me.gbCalcDataGrt.Controls.Add(Me.Label90)
        Me.gbCalcDataGrt.Controls.Add(Me.txtFsumGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvPosFGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.txtSumMinGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.txtZsumGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.txtYsumGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.txtXsumGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.Label67)
        Me.gbCalcDataGrt.Controls.Add(Me.Label65)
        Me.gbCalcDataGrt.Controls.Add(Me.Label66)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvParamGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvModGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.Label55)
        Me.gbCalcDataGrt.Controls.Add(Me.Label56)
        Me.gbCalcDataGrt.Controls.Add(Me.Label57)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvPosXGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.Label58)
        Me.gbCalcDataGrt.Controls.Add(Me.Label59)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvPosZGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvPosYGrt)
        Me.gbCalcDataGrt.Controls.Add(Me.Label62)
        Me.gbCalcDataGrt.Controls.Add(Me.Label63)
        Me.gbCalcDataGrt.Controls.Add(Me.dgvMinalGrt)
        Me.gbCalcDataGrt.Location = New System.Drawing.Point(135, 3)
        Me.gbCalcDataGrt.Name = "gbCalcDataGrt"
        Me.gbCalcDataGrt.Size = New System.Drawing.Size(603, 325)
        Me.gbCalcDataGrt.TabIndex = 2
        Me.gbCalcDataGrt.TabStop = False
        Me.gbCalcDataGrt.Text = "Расчетные данные (ф.е.)"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label91.Location = New System.Drawing.Point(443, 15)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(67, 13)
        Me.Label91.TabIndex = 109
        Me.Label91.Text = "F (Ideally 12)"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label90.Location = New System.Drawing.Point(466, 142)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(34, 13)
        Me.Label90.TabIndex = 108
        Me.Label90.Text = "Total:"
        '
        'txtFsumGrt
        '
        Me.txtFsumGrt.Location = New System.Drawing.Point(524, 139)
        Me.txtFsumGrt.Name = "txtFsumGrt"
        Me.txtFsumGrt.ReadOnly = True
        Me.txtFsumGrt.Size = New System.Drawing.Size(52, 20)
        Me.txtFsumGrt.TabIndex = 107
        Me.txtFsumGrt.Text = "0"
        '
        'dgvPosFGrt
        '
        Me.dgvPosFGrt.AllowUserToAddRows = False
        Me.dgvPosFGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPosFGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPosFGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPosFGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74})
        Me.dgvPosFGrt.Location = New System.Drawing.Point(446, 31)
        Me.dgvPosFGrt.Name = "dgvPosFGrt"
        Me.dgvPosFGrt.ReadOnly = True
        Me.dgvPosFGrt.RowHeadersVisible = False
        Me.dgvPosFGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvPosFGrt.TabIndex = 106
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn73.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn73.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.Format = "N3"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn74.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn74.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn74.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtSumMinGrt
        '
        Me.txtSumMinGrt.Location = New System.Drawing.Point(84, 299)
        Me.txtSumMinGrt.Name = "txtSumMinGrt"
        Me.txtSumMinGrt.ReadOnly = True
        Me.txtSumMinGrt.Size = New System.Drawing.Size(52, 20)
        Me.txtSumMinGrt.TabIndex = 105
        Me.txtSumMinGrt.Text = "0"
        '
        'txtZsumGrt
        '
        Me.txtZsumGrt.Location = New System.Drawing.Point(75, 139)
        Me.txtZsumGrt.Name = "txtZsumGrt"
        Me.txtZsumGrt.ReadOnly = True
        Me.txtZsumGrt.Size = New System.Drawing.Size(52, 20)
        Me.txtZsumGrt.TabIndex = 104
        Me.txtZsumGrt.Text = "0"
        '
        'txtYsumGrt
        '
        Me.txtYsumGrt.Location = New System.Drawing.Point(216, 139)
        Me.txtYsumGrt.Name = "txtYsumGrt"
        Me.txtYsumGrt.ReadOnly = True
        Me.txtYsumGrt.Size = New System.Drawing.Size(52, 20)
        Me.txtYsumGrt.TabIndex = 103
        Me.txtYsumGrt.Text = "0"
        '
        'txtXsumGrt
        '
        Me.txtXsumGrt.Location = New System.Drawing.Point(375, 139)
        Me.txtXsumGrt.Name = "txtXsumGrt"
        Me.txtXsumGrt.ReadOnly = True
        Me.txtXsumGrt.Size = New System.Drawing.Size(52, 20)
        Me.txtXsumGrt.TabIndex = 102
        Me.txtXsumGrt.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label67.Location = New System.Drawing.Point(31, 299)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(34, 13)
        Me.Label67.TabIndex = 101
        Me.Label67.Text = "Total:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label65.Location = New System.Drawing.Point(443, 175)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(66, 13)
        Me.Label65.TabIndex = 100
        Me.Label65.Text = "Параметры"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label66.Location = New System.Drawing.Point(229, 175)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 13)
        Me.Label66.TabIndex = 99
        Me.Label66.Text = "Модули"
        '
        'dgvParamGrt
        '
        Me.dgvParamGrt.AllowUserToAddRows = False
        Me.dgvParamGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvParamGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvParamGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParamGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58})
        Me.dgvParamGrt.Location = New System.Drawing.Point(446, 191)
        Me.dgvParamGrt.Name = "dgvParamGrt"
        Me.dgvParamGrt.ReadOnly = True
        Me.dgvParamGrt.RowHeadersVisible = False
        Me.dgvParamGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvParamGrt.TabIndex = 98
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn57.HeaderText = "Param."
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.Format = "N3"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn58.HeaderText = "ratio"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvModGrt
        '
        Me.dgvModGrt.AllowUserToAddRows = False
        Me.dgvModGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvModGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvModGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvModGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60})
        Me.dgvModGrt.Location = New System.Drawing.Point(232, 191)
        Me.dgvModGrt.Name = "dgvModGrt"
        Me.dgvModGrt.ReadOnly = True
        Me.dgvModGrt.RowHeadersVisible = False
        Me.dgvModGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvModGrt.TabIndex = 97
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn59.HeaderText = "Mod."
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.Format = "N3"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn60.HeaderText = "ratio"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn60.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label55.Location = New System.Drawing.Point(4, 16)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(62, 13)
        Me.Label55.TabIndex = 96
        Me.Label55.Text = "Z (Ideally 3)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label56.Location = New System.Drawing.Point(149, 16)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 13)
        Me.Label56.TabIndex = 95
        Me.Label56.Text = " Y (Ideally 2)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(295, 16)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(62, 13)
        Me.Label57.TabIndex = 94
        Me.Label57.Text = "X (Ideally 3)"
        '
        'dgvPosXGrt
        '
        Me.dgvPosXGrt.AllowUserToAddRows = False
        Me.dgvPosXGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPosXGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvPosXGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPosXGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50})
        Me.dgvPosXGrt.Location = New System.Drawing.Point(298, 31)
        Me.dgvPosXGrt.Name = "dgvPosXGrt"
        Me.dgvPosXGrt.ReadOnly = True
        Me.dgvPosXGrt.RowHeadersVisible = False
        Me.dgvPosXGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvPosXGrt.TabIndex = 93
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn49.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle15.Format = "N3"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn50.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label58.Location = New System.Drawing.Point(23, 142)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(34, 13)
        Me.Label58.TabIndex = 92
        Me.Label58.Text = "Total:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label59.Location = New System.Drawing.Point(165, 142)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(34, 13)
        Me.Label59.TabIndex = 91
        Me.Label59.Text = "Total:"
        '
        'dgvPosZGrt
        '
        Me.dgvPosZGrt.AllowUserToAddRows = False
        Me.dgvPosZGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPosZGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvPosZGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPosZGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52})
        Me.dgvPosZGrt.Location = New System.Drawing.Point(6, 31)
        Me.dgvPosZGrt.Name = "dgvPosZGrt"
        Me.dgvPosZGrt.ReadOnly = True
        Me.dgvPosZGrt.RowHeadersVisible = False
        Me.dgvPosZGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvPosZGrt.TabIndex = 88
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn51.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle18.Format = "N3"
        DataGridViewCellStyle18.NullValue = "0"
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn52.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvPosYGrt
        '
        Me.dgvPosYGrt.AllowUserToAddRows = False
        Me.dgvPosYGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPosYGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvPosYGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPosYGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54})
        Me.dgvPosYGrt.Location = New System.Drawing.Point(152, 31)
        Me.dgvPosYGrt.Name = "dgvPosYGrt"
        Me.dgvPosYGrt.ReadOnly = True
        Me.dgvPosYGrt.RowHeadersVisible = False
        Me.dgvPosYGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvPosYGrt.TabIndex = 87
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn53.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle21.Format = "N3"
        DataGridViewCellStyle21.NullValue = "0"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn54.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label62.Location = New System.Drawing.Point(323, 142)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(34, 13)
        Me.Label62.TabIndex = 86
        Me.Label62.Text = "Total:"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label63.Location = New System.Drawing.Point(17, 176)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(48, 13)
        Me.Label63.TabIndex = 85
        Me.Label63.Text = "Миналы"
        '
        'dgvMinalGrt
        '
        Me.dgvMinalGrt.AllowUserToAddRows = False
        Me.dgvMinalGrt.AllowUserToDeleteRows = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMinalGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvMinalGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMinalGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56})
        Me.dgvMinalGrt.Location = New System.Drawing.Point(20, 191)
        Me.dgvMinalGrt.Name = "dgvMinalGrt"
        Me.dgvMinalGrt.ReadOnly = True
        Me.dgvMinalGrt.RowHeadersVisible = False
        Me.dgvMinalGrt.Size = New System.Drawing.Size(140, 105)
        Me.dgvMinalGrt.TabIndex = 83
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn55.HeaderText = "Minal"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle24.Format = "N3"
        DataGridViewCellStyle24.NullValue = "0"
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn56.HeaderText = "%"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.txtTotalGrt)
        Me.GroupBox3.Controls.Add(Me.txtDeltaOGrt)
        Me.GroupBox3.Controls.Add(Me.btnClearGrt)
        Me.GroupBox3.Controls.Add(Me.btnCalcGrt)
        Me.GroupBox3.Controls.Add(Me.txtSumOxGrt)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dgvOxidesGrt)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(132, 441)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Исходные данные"
        '
        'Label93
        '
        Me.Label93.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label93.Location = New System.Drawing.Point(6, 386)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(40, 13)
        Me.Label93.TabIndex = 26
        Me.Label93.Text = "Total:"
        '
        'Label92
        '
        Me.Label92.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label92.Location = New System.Drawing.Point(6, 360)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(45, 13)
        Me.Label92.TabIndex = 25
        Me.Label92.Text = "O=F,Cl"
        '
        'txtTotalGrt
        '
        Me.txtTotalGrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalGrt.Location = New System.Drawing.Point(67, 383)
        Me.txtTotalGrt.Name = "txtTotalGrt"
        Me.txtTotalGrt.ReadOnly = True
        Me.txtTotalGrt.Size = New System.Drawing.Size(59, 20)
        Me.txtTotalGrt.TabIndex = 24
        Me.txtTotalGrt.Text = "0"
        '
        'txtDeltaOGrt
        '
        Me.txtDeltaOGrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDeltaOGrt.Location = New System.Drawing.Point(67, 357)
        Me.txtDeltaOGrt.Name = "txtDeltaOGrt"
        Me.txtDeltaOGrt.ReadOnly = True
        Me.txtDeltaOGrt.Size = New System.Drawing.Size(59, 20)
        Me.txtDeltaOGrt.TabIndex = 23
        Me.txtDeltaOGrt.Text = "0"
        '
        'btnClearGrt
        '
        Me.btnClearGrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearGrt.BackColor = System.Drawing.Color.LightCoral
        Me.btnClearGrt.Enabled = False
        Me.btnClearGrt.Image = My.Resources.Resources.broom_4924
        Me.btnClearGrt.Location = New System.Drawing.Point(98, 410)
        Me.btnClearGrt.Name = "btnClearGrt"
        Me.btnClearGrt.Size = New System.Drawing.Size(25, 25)
        Me.btnClearGrt.TabIndex = 22
        Me.tltMinCalc.SetToolTip(Me.btnClearGrt, "Стереть текущий анализ")
        Me.btnClearGrt.UseVisualStyleBackColor = False
        '
        'btnCalcGrt
        '
        Me.btnCalcGrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalcGrt.BackColor = System.Drawing.Color.PaleGreen
        Me.btnCalcGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCalcGrt.Image = My.Resources.Resources.sum
        Me.btnCalcGrt.Location = New System.Drawing.Point(67, 410)
        Me.btnCalcGrt.Name = "btnCalcGrt"
        Me.btnCalcGrt.Size = New System.Drawing.Size(25, 25)
        Me.btnCalcGrt.TabIndex = 21
        Me.tltMinCalc.SetToolTip(Me.btnCalcGrt, "Расчитать анализ граната")
        Me.btnCalcGrt.UseVisualStyleBackColor = False
        '
        'txtSumOxGrt
        '
        Me.txtSumOxGrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOxGrt.Location = New System.Drawing.Point(67, 331)
        Me.txtSumOxGrt.Name = "txtSumOxGrt"
        Me.txtSumOxGrt.ReadOnly = True
        Me.txtSumOxGrt.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOxGrt.TabIndex = 1
        Me.txtSumOxGrt.Text = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 334)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "TotalOx:"
        '
        'dgvOxidesGrt
        '
        Me.dgvOxidesGrt.AllowUserToAddRows = False
        Me.dgvOxidesGrt.AllowUserToDeleteRows = False
        Me.dgvOxidesGrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvOxidesGrt.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOxidesGrt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvOxidesGrt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOxidesGrt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20})
        Me.dgvOxidesGrt.ContextMenuStrip = Me.cmnuEditData
        Me.dgvOxidesGrt.Location = New System.Drawing.Point(6, 19)
        Me.dgvOxidesGrt.Name = "dgvOxidesGrt"
        Me.dgvOxidesGrt.RowHeadersVisible = False
        Me.dgvOxidesGrt.Size = New System.Drawing.Size(120, 306)
        Me.dgvOxidesGrt.TabIndex = 19
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn19.HeaderText = "Oxides"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.ContextMenuStrip = Me.cmnuEditData
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn20.HeaderText = "wt.%"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvOxidesGrt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.ColumnHeaderSelect
        '
        'tbFs
        '
        Me.tbFs.BackColor = System.Drawing.SystemColors.Control
        Me.tbFs.Controls.Add(Me.gbKlassFs)
        Me.tbFs.Controls.Add(Me.gbFormulaFs)
        Me.tbFs.Controls.Add(Me.gbCalcDataFs)
        Me.tbFs.Controls.Add(Me.GroupBox4)
        Me.tbFs.Location = New System.Drawing.Point(4, 22)
        Me.tbFs.Name = "tbFs"
        Me.tbFs.Padding = New System.Windows.Forms.Padding(3)
        Me.tbFs.Size = New System.Drawing.Size(738, 447)
        Me.tbFs.TabIndex = 4
        Me.tbFs.Text = "Полевые шпаты"
        '
        'gbKlassFs
        '
        Me.gbKlassFs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbKlassFs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbKlassFs.Controls.Add(Me.Label53)
        Me.gbKlassFs.Controls.Add(Me.Label54)
        Me.gbKlassFs.Controls.Add(Me.txtSortFs)
        Me.gbKlassFs.Controls.Add(Me.txtGroupFs)
    End Sub

End Class
