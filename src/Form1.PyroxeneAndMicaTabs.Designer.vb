Partial Class Form1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializePyroxeneAndMicaTabs()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvM1posPxn
        '
        Me.dgvM1posPxn.AllowUserToAddRows = False
        Me.dgvM1posPxn.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvM1posPxn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvM1posPxn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvM1posPxn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        Me.dgvM1posPxn.Location = New System.Drawing.Point(221, 35)
        Me.dgvM1posPxn.Name = "dgvM1posPxn"
        Me.dgvM1posPxn.ReadOnly = True
        Me.dgvM1posPxn.RowHeadersVisible = False
        Me.dgvM1posPxn.Size = New System.Drawing.Size(140, 100)
        Me.dgvM1posPxn.TabIndex = 67
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn35.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Format = "N3"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn36.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox1.Controls.Add(Me.btnClearPxn)
        Me.GroupBox1.Controls.Add(Me.btnCalcPxn)
        Me.GroupBox1.Controls.Add(Me.txtSumOxPxn)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dgvOxidesPxn)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 441)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Исходные данные"
        '
        'btnClearPxn
        '
        Me.btnClearPxn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearPxn.BackColor = System.Drawing.Color.LightCoral
        Me.btnClearPxn.Enabled = False
        Me.btnClearPxn.Image = My.Resources.Resources.broom_4924
        Me.btnClearPxn.Location = New System.Drawing.Point(98, 410)
        Me.btnClearPxn.Name = "btnClearPxn"
        Me.btnClearPxn.Size = New System.Drawing.Size(25, 25)
        Me.btnClearPxn.TabIndex = 22
        Me.tltMinCalc.SetToolTip(Me.btnClearPxn, "Стереть текущий анализ")
        Me.btnClearPxn.UseVisualStyleBackColor = False
        '
        'btnCalcPxn
        '
        Me.btnCalcPxn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalcPxn.BackColor = System.Drawing.Color.PaleGreen
        Me.btnCalcPxn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCalcPxn.Image = My.Resources.Resources.sum
        Me.btnCalcPxn.Location = New System.Drawing.Point(67, 410)
        Me.btnCalcPxn.Name = "btnCalcPxn"
        Me.btnCalcPxn.Size = New System.Drawing.Size(25, 25)
        Me.btnCalcPxn.TabIndex = 21
        Me.tltMinCalc.SetToolTip(Me.btnCalcPxn, "Расчитать анализ пироксена")
        Me.btnCalcPxn.UseVisualStyleBackColor = False
        '
        'txtSumOxPxn
        '
        Me.txtSumOxPxn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOxPxn.Location = New System.Drawing.Point(67, 359)
        Me.txtSumOxPxn.Name = "txtSumOxPxn"
        Me.txtSumOxPxn.ReadOnly = True
        Me.txtSumOxPxn.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOxPxn.TabIndex = 1
        Me.txtSumOxPxn.Text = "0"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 362)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Total:"
        '
        'dgvOxidesPxn
        '
        Me.dgvOxidesPxn.AllowUserToAddRows = False
        Me.dgvOxidesPxn.AllowUserToDeleteRows = False
        Me.dgvOxidesPxn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvOxidesPxn.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOxidesPxn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvOxidesPxn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOxidesPxn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dgvOxidesPxn.ContextMenuStrip = Me.cmnuEditData
        Me.dgvOxidesPxn.Location = New System.Drawing.Point(6, 19)
        Me.dgvOxidesPxn.Name = "dgvOxidesPxn"
        Me.dgvOxidesPxn.RowHeadersVisible = False
        Me.dgvOxidesPxn.Size = New System.Drawing.Size(120, 337)
        Me.dgvOxidesPxn.TabIndex = 19
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn1.HeaderText = "Oxides"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.ContextMenuStrip = Me.cmnuEditData
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn2.HeaderText = "wt.%"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvOxidesPxn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.ColumnHeaderSelect
        '
        'tbMica
        '
        Me.tbMica.BackColor = System.Drawing.SystemColors.Control
        Me.tbMica.Controls.Add(Me.gbKlassMic)
        Me.tbMica.Controls.Add(Me.gbFormulaMic)
        Me.tbMica.Controls.Add(Me.gbCalcDataMic)
        Me.tbMica.Controls.Add(Me.GroupBox2)
        Me.tbMica.Location = New System.Drawing.Point(4, 22)
        Me.tbMica.Name = "tbMica"
        Me.tbMica.Padding = New System.Windows.Forms.Padding(3)
        Me.tbMica.Size = New System.Drawing.Size(738, 447)
        Me.tbMica.TabIndex = 2
        Me.tbMica.Text = "Слюды"
        '
        'gbKlassMic
        '
        Me.gbKlassMic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbKlassMic.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbKlassMic.Controls.Add(Me.lblTypeMic)
        Me.gbKlassMic.Controls.Add(Me.lblSingMic)
        Me.gbKlassMic.Controls.Add(Me.Label37)
        Me.gbKlassMic.Controls.Add(Me.Label38)
        Me.gbKlassMic.Controls.Add(Me.txtSortMic)
        Me.gbKlassMic.Controls.Add(Me.txtGroupMic)
        Me.gbKlassMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbKlassMic.Location = New System.Drawing.Point(498, 334)
        Me.gbKlassMic.Name = "gbKlassMic"
        Me.gbKlassMic.Size = New System.Drawing.Size(238, 113)
        Me.gbKlassMic.TabIndex = 81
        Me.gbKlassMic.TabStop = False
        Me.gbKlassMic.Text = "Классификация"
        '
        'lblTypeMic
        '
        Me.lblTypeMic.AutoSize = True
        Me.lblTypeMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTypeMic.Location = New System.Drawing.Point(6, 36)
        Me.lblTypeMic.Name = "lblTypeMic"
        Me.lblTypeMic.Size = New System.Drawing.Size(10, 13)
        Me.lblTypeMic.TabIndex = 9
        Me.lblTypeMic.Text = "-"
        '
        'lblSingMic
        '
        Me.lblSingMic.AutoSize = True
        Me.lblSingMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSingMic.Location = New System.Drawing.Point(6, 23)
        Me.lblSingMic.Name = "lblSingMic"
        Me.lblSingMic.Size = New System.Drawing.Size(10, 13)
        Me.lblSingMic.TabIndex = 8
        Me.lblSingMic.Text = "-"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 91)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(33, 13)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Вид:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.Location = New System.Drawing.Point(6, 65)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 13)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "Группа:"
        '
        'txtSortMic
        '
        Me.txtSortMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSortMic.Location = New System.Drawing.Point(64, 88)
        Me.txtSortMic.Name = "txtSortMic"
        Me.txtSortMic.ReadOnly = True
        Me.txtSortMic.Size = New System.Drawing.Size(168, 20)
        Me.txtSortMic.TabIndex = 3
        Me.txtSortMic.Text = "non"
        '
        'txtGroupMic
        '
        Me.txtGroupMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroupMic.Location = New System.Drawing.Point(64, 62)
        Me.txtGroupMic.Name = "txtGroupMic"
        Me.txtGroupMic.ReadOnly = True
        Me.txtGroupMic.Size = New System.Drawing.Size(168, 20)
        Me.txtGroupMic.TabIndex = 2
        Me.txtGroupMic.Text = "non"
        '
        'gbFormulaMic
        '
        Me.gbFormulaMic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFormulaMic.BackColor = System.Drawing.Color.SkyBlue
        Me.gbFormulaMic.Controls.Add(Me.rtbFormulaMic)
        Me.gbFormulaMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbFormulaMic.Location = New System.Drawing.Point(135, 334)
        Me.gbFormulaMic.Name = "gbFormulaMic"
        Me.gbFormulaMic.Size = New System.Drawing.Size(357, 113)
        Me.gbFormulaMic.TabIndex = 80
        Me.gbFormulaMic.TabStop = False
        Me.gbFormulaMic.Text = "Формула"
        '
        'rtbFormulaMic
        '
        Me.rtbFormulaMic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbFormulaMic.ContextMenuStrip = Me.cmnuFormula
        Me.rtbFormulaMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtbFormulaMic.Location = New System.Drawing.Point(6, 17)
        Me.rtbFormulaMic.Name = "rtbFormulaMic"
        Me.rtbFormulaMic.Size = New System.Drawing.Size(346, 89)
        Me.rtbFormulaMic.TabIndex = 0
        Me.rtbFormulaMic.Text = ""
        '
        'gbCalcDataMic
        '
        Me.gbCalcDataMic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalcDataMic.BackColor = System.Drawing.Color.Moccasin
        Me.gbCalcDataMic.Controls.Add(Me.GroupBox6)
        Me.gbCalcDataMic.Controls.Add(Me.txtSumMinalMic)
        Me.gbCalcDataMic.Controls.Add(Me.Label47)
        Me.gbCalcDataMic.Controls.Add(Me.dgvModMic)
        Me.gbCalcDataMic.Controls.Add(Me.Label48)
        Me.gbCalcDataMic.Controls.Add(Me.Label49)
        Me.gbCalcDataMic.Controls.Add(Me.dgvMinalMic)
        Me.gbCalcDataMic.Controls.Add(Me.txtAsumMic)
        Me.gbCalcDataMic.Controls.Add(Me.Label45)
        Me.gbCalcDataMic.Controls.Add(Me.Label46)
        Me.gbCalcDataMic.Controls.Add(Me.dgvAposMic)
        Me.gbCalcDataMic.Controls.Add(Me.txtTsumMic)
        Me.gbCalcDataMic.Controls.Add(Me.txtMsumMic)
        Me.gbCalcDataMic.Controls.Add(Me.txtIsumMic)
        Me.gbCalcDataMic.Controls.Add(Me.Label39)
        Me.gbCalcDataMic.Controls.Add(Me.Label40)
        Me.gbCalcDataMic.Controls.Add(Me.Label41)
        Me.gbCalcDataMic.Controls.Add(Me.Label42)
        Me.gbCalcDataMic.Controls.Add(Me.Label43)
        Me.gbCalcDataMic.Controls.Add(Me.Label44)
        Me.gbCalcDataMic.Controls.Add(Me.dgvTposMic)
        Me.gbCalcDataMic.Controls.Add(Me.dgvMposMic)
        Me.gbCalcDataMic.Controls.Add(Me.dgvIposMic)
        Me.gbCalcDataMic.Location = New System.Drawing.Point(135, 3)
        Me.gbCalcDataMic.Name = "gbCalcDataMic"
        Me.gbCalcDataMic.Size = New System.Drawing.Size(603, 325)
        Me.gbCalcDataMic.TabIndex = 2
        Me.gbCalcDataMic.TabStop = False
        Me.gbCalcDataMic.Text = "Расчетные данные (ф.е.)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox6.Controls.Add(Me.cbxCalcFe)
        Me.GroupBox6.Controls.Add(Me.Panel2)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(1, 186)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(145, 110)
        Me.GroupBox6.TabIndex = 69
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Опции расчета"
        '
        'cbxCalcFe
        '
        Me.cbxCalcFe.AutoSize = True
        Me.cbxCalcFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxCalcFe.Location = New System.Drawing.Point(5, 19)
        Me.cbxCalcFe.Name = "cbxCalcFe"
        Me.cbxCalcFe.Size = New System.Drawing.Size(126, 17)
        Me.cbxCalcFe.TabIndex = 32
        Me.cbxCalcFe.Text = "Рассчитать Fe3+"
        Me.cbxCalcFe.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Wheat
        Me.Panel2.Controls.Add(Me.rbDioc)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.cbxCalcLi)
        Me.Panel2.Controls.Add(Me.rbTrioc)
        Me.Panel2.Location = New System.Drawing.Point(2, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(140, 64)
        Me.Panel2.TabIndex = 8
        '
        'rbDioc
        '
        Me.rbDioc.AutoSize = True
        Me.rbDioc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbDioc.Location = New System.Drawing.Point(77, 40)
        Me.rbDioc.Name = "rbDioc"
        Me.rbDioc.Size = New System.Drawing.Size(52, 17)
        Me.rbDioc.TabIndex = 1
        Me.rbDioc.Text = "Dioct."
        Me.rbDioc.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label50.Location = New System.Drawing.Point(41, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(61, 13)
        Me.Label50.TabIndex = 34
        Me.Label50.Text = "Сингония"
        '
        'cbxCalcLi
        '
        Me.cbxCalcLi.AutoSize = True
        Me.cbxCalcLi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxCalcLi.Location = New System.Drawing.Point(3, 4)
        Me.cbxCalcLi.Name = "cbxCalcLi"
        Me.cbxCalcLi.Size = New System.Drawing.Size(124, 17)
        Me.cbxCalcLi.TabIndex = 33
        Me.cbxCalcLi.Text = "Рассчитать Li2O"
        Me.cbxCalcLi.UseVisualStyleBackColor = True
        '
        'rbTrioc
        '
        Me.rbTrioc.AutoSize = True
        Me.rbTrioc.Checked = True
        Me.rbTrioc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbTrioc.Location = New System.Drawing.Point(25, 40)
        Me.rbTrioc.Name = "rbTrioc"
        Me.rbTrioc.Size = New System.Drawing.Size(52, 17)
        Me.rbTrioc.TabIndex = 0
        Me.rbTrioc.TabStop = True
        Me.rbTrioc.Text = "Trioct."
        Me.rbTrioc.UseVisualStyleBackColor = True
        '
        'txtSumMinalMic
        '
        Me.txtSumMinalMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumMinalMic.Location = New System.Drawing.Point(210, 296)
        Me.txtSumMinalMic.Name = "txtSumMinalMic"
        Me.txtSumMinalMic.ReadOnly = True
        Me.txtSumMinalMic.Size = New System.Drawing.Size(47, 19)
        Me.txtSumMinalMic.TabIndex = 68
        Me.txtSumMinalMic.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label47.Location = New System.Drawing.Point(441, 170)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(45, 13)
        Me.Label47.TabIndex = 67
        Me.Label47.Text = "Модули"
        '
        'dgvModMic
        '
        Me.dgvModMic.AllowUserToAddRows = False
        Me.dgvModMic.AllowUserToDeleteRows = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvModMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvModMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvModMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46})
        Me.dgvModMic.Location = New System.Drawing.Point(444, 186)
        Me.dgvModMic.Name = "dgvModMic"
        Me.dgvModMic.ReadOnly = True
        Me.dgvModMic.RowHeadersVisible = False
        Me.dgvModMic.Size = New System.Drawing.Size(140, 110)
        Me.dgvModMic.TabIndex = 66
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn45.HeaderText = "Mod."
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle21.Format = "N3"
        DataGridViewCellStyle21.NullValue = "0"
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn46.HeaderText = "ratio"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label48.Location = New System.Drawing.Point(149, 172)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(48, 13)
        Me.Label48.TabIndex = 65
        Me.Label48.Text = "Миналы"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label49.Location = New System.Drawing.Point(149, 299)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(34, 13)
        Me.Label49.TabIndex = 64
        Me.Label49.Text = "Total:"
        '
        'dgvMinalMic
        '
        Me.dgvMinalMic.AllowUserToAddRows = False
        Me.dgvMinalMic.AllowUserToDeleteRows = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMinalMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvMinalMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMinalMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48})
        Me.dgvMinalMic.Location = New System.Drawing.Point(152, 186)
        Me.dgvMinalMic.Name = "dgvMinalMic"
        Me.dgvMinalMic.ReadOnly = True
        Me.dgvMinalMic.RowHeadersVisible = False
        Me.dgvMinalMic.Size = New System.Drawing.Size(140, 110)
        Me.dgvMinalMic.TabIndex = 63
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn47.HeaderText = "Minal"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle24.Format = "N3"
        DataGridViewCellStyle24.NullValue = "0"
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn48.HeaderText = "%"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtAsumMic
        '
        Me.txtAsumMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAsumMic.Location = New System.Drawing.Point(509, 143)
        Me.txtAsumMic.Name = "txtAsumMic"
        Me.txtAsumMic.ReadOnly = True
        Me.txtAsumMic.Size = New System.Drawing.Size(47, 19)
        Me.txtAsumMic.TabIndex = 62
        Me.txtAsumMic.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(441, 146)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 13)
        Me.Label45.TabIndex = 61
        Me.Label45.Text = "Total A:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(441, 15)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 13)
        Me.Label46.TabIndex = 60
        Me.Label46.Text = "A (ideally 2 apfu)"
        '
        'dgvAposMic
        '
        Me.dgvAposMic.AllowUserToAddRows = False
        Me.dgvAposMic.AllowUserToDeleteRows = False
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAposMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvAposMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAposMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44})
        Me.dgvAposMic.Location = New System.Drawing.Point(444, 30)
        Me.dgvAposMic.Name = "dgvAposMic"
        Me.dgvAposMic.ReadOnly = True
        Me.dgvAposMic.RowHeadersVisible = False
        Me.dgvAposMic.Size = New System.Drawing.Size(140, 113)
        Me.dgvAposMic.TabIndex = 59
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn43.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle27.Format = "N3"
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn44.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtTsumMic
        '
        Me.txtTsumMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTsumMic.Location = New System.Drawing.Point(56, 143)
        Me.txtTsumMic.Name = "txtTsumMic"
        Me.txtTsumMic.ReadOnly = True
        Me.txtTsumMic.Size = New System.Drawing.Size(47, 19)
        Me.txtTsumMic.TabIndex = 58
        Me.txtTsumMic.Text = "0"
        '
        'txtMsumMic
        '
        Me.txtMsumMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMsumMic.Location = New System.Drawing.Point(210, 143)
        Me.txtMsumMic.Name = "txtMsumMic"
        Me.txtMsumMic.ReadOnly = True
        Me.txtMsumMic.Size = New System.Drawing.Size(47, 19)
        Me.txtMsumMic.TabIndex = 57
        Me.txtMsumMic.Text = "0"
        '
        'txtIsumMic
        '
        Me.txtIsumMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtIsumMic.Location = New System.Drawing.Point(358, 143)
        Me.txtIsumMic.Name = "txtIsumMic"
        Me.txtIsumMic.ReadOnly = True
        Me.txtIsumMic.Size = New System.Drawing.Size(47, 19)
        Me.txtIsumMic.TabIndex = 56
        Me.txtIsumMic.Text = "0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 146)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 13)
        Me.Label39.TabIndex = 55
        Me.Label39.Text = "Total T:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(149, 146)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 13)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "Total M:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(301, 146)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 13)
        Me.Label41.TabIndex = 53
        Me.Label41.Text = "Total I:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 13)
        Me.Label42.TabIndex = 52
        Me.Label42.Text = "T (ideally 4 apfu)"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(149, 15)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(99, 13)
        Me.Label43.TabIndex = 51
        Me.Label43.Text = "M (from 2 to 3 apfu)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(298, 15)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(93, 13)
        Me.Label44.TabIndex = 50
        Me.Label44.Text = "I (from 0 to 1 apfu)"
        '
        'dgvTposMic
        '
        Me.dgvTposMic.AllowUserToAddRows = False
        Me.dgvTposMic.AllowUserToDeleteRows = False
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTposMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvTposMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTposMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38})
        Me.dgvTposMic.Location = New System.Drawing.Point(6, 30)
        Me.dgvTposMic.Name = "dgvTposMic"
        Me.dgvTposMic.ReadOnly = True
        Me.dgvTposMic.RowHeadersVisible = False
        Me.dgvTposMic.Size = New System.Drawing.Size(140, 113)
        Me.dgvTposMic.TabIndex = 49
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn37.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Format = "N3"
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn38.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvMposMic
        '
        Me.dgvMposMic.AllowUserToAddRows = False
        Me.dgvMposMic.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMposMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvMposMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMposMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40})
        Me.dgvMposMic.Location = New System.Drawing.Point(152, 30)
        Me.dgvMposMic.Name = "dgvMposMic"
        Me.dgvMposMic.ReadOnly = True
        Me.dgvMposMic.RowHeadersVisible = False
        Me.dgvMposMic.Size = New System.Drawing.Size(140, 113)
        Me.dgvMposMic.TabIndex = 48
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn39.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Format = "N3"
        DataGridViewCellStyle1.NullValue = "0"
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn40.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvIposMic
        '
        Me.dgvIposMic.AllowUserToAddRows = False
        Me.dgvIposMic.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIposMic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvIposMic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIposMic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42})
        Me.dgvIposMic.Location = New System.Drawing.Point(298, 30)
        Me.dgvIposMic.Name = "dgvIposMic"
        Me.dgvIposMic.ReadOnly = True
        Me.dgvIposMic.RowHeadersVisible = False
        Me.dgvIposMic.Size = New System.Drawing.Size(140, 113)
        Me.dgvIposMic.TabIndex = 47
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn41.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Format = "N3"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn42.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox2.Controls.Add(Me.txtTotalMic)
        Me.GroupBox2.Controls.Add(Me.txtSumOMic)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.btnClearMic)
        Me.GroupBox2.Controls.Add(Me.btnCalcMic)
        Me.GroupBox2.Controls.Add(Me.txtSumOxMic)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.dgvOxidesMic)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 441)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Исходные данные"
        '
        'txtTotalMic
        '
        Me.txtTotalMic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalMic.Location = New System.Drawing.Point(67, 374)
        Me.txtTotalMic.Name = "txtTotalMic"
        Me.txtTotalMic.ReadOnly = True
        Me.txtTotalMic.Size = New System.Drawing.Size(59, 20)
        Me.txtTotalMic.TabIndex = 34
        Me.txtTotalMic.Text = "0"
        '
        'txtSumOMic
        '
        Me.txtSumOMic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOMic.Location = New System.Drawing.Point(67, 351)
        Me.txtSumOMic.Name = "txtSumOMic"
        Me.txtSumOMic.ReadOnly = True
        Me.txtSumOMic.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOMic.TabIndex = 33
        Me.txtSumOMic.Text = "0"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label33.Location = New System.Drawing.Point(6, 377)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 13)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "Total:"
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label36.Location = New System.Drawing.Point(6, 354)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 13)
        Me.Label36.TabIndex = 31
        Me.Label36.Text = "O=F,Cl"
        '
        'btnClearMic
        '
        Me.btnClearMic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearMic.BackColor = System.Drawing.Color.LightCoral
        Me.btnClearMic.Enabled = False
        Me.btnClearMic.Image = My.Resources.Resources.broom_4924
        Me.btnClearMic.Location = New System.Drawing.Point(98, 410)
        Me.btnClearMic.Name = "btnClearMic"
        Me.btnClearMic.Size = New System.Drawing.Size(25, 25)
        Me.btnClearMic.TabIndex = 22
        Me.tltMinCalc.SetToolTip(Me.btnClearMic, "Стереть текущий анализ")
        Me.btnClearMic.UseVisualStyleBackColor = False
        '
        'btnCalcMic
        '
        Me.btnCalcMic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalcMic.BackColor = System.Drawing.Color.PaleGreen
        Me.btnCalcMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCalcMic.Image = My.Resources.Resources.sum
    End Sub
End Class
