Partial Class Form1

    'Обязательная процедура для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFeldsparAndAnyMineralTabs()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbKlassFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbKlassFs.Location = New System.Drawing.Point(500, 334)
        Me.gbKlassFs.Name = "gbKlassFs"
        Me.gbKlassFs.Size = New System.Drawing.Size(238, 113)
        Me.gbKlassFs.TabIndex = 82
        Me.gbKlassFs.TabStop = False
        Me.gbKlassFs.Text = "Классификация"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 65)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(33, 13)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "Вид:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label54.Location = New System.Drawing.Point(6, 39)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Группа:"
        '
        'txtSortFs
        '
        Me.txtSortFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSortFs.Location = New System.Drawing.Point(64, 62)
        Me.txtSortFs.Name = "txtSortFs"
        Me.txtSortFs.ReadOnly = True
        Me.txtSortFs.Size = New System.Drawing.Size(168, 20)
        Me.txtSortFs.TabIndex = 3
        Me.txtSortFs.Text = "non"
        '
        'txtGroupFs
        '
        Me.txtGroupFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroupFs.Location = New System.Drawing.Point(64, 36)
        Me.txtGroupFs.Name = "txtGroupFs"
        Me.txtGroupFs.ReadOnly = True
        Me.txtGroupFs.Size = New System.Drawing.Size(168, 20)
        Me.txtGroupFs.TabIndex = 2
        Me.txtGroupFs.Text = "non"
        '
        'gbFormulaFs
        '
        Me.gbFormulaFs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFormulaFs.BackColor = System.Drawing.Color.SkyBlue
        Me.gbFormulaFs.Controls.Add(Me.rtbFormulaFs)
        Me.gbFormulaFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbFormulaFs.Location = New System.Drawing.Point(135, 334)
        Me.gbFormulaFs.Name = "gbFormulaFs"
        Me.gbFormulaFs.Size = New System.Drawing.Size(365, 113)
        Me.gbFormulaFs.TabIndex = 81
        Me.gbFormulaFs.TabStop = False
        Me.gbFormulaFs.Text = "Формула"
        '
        'rtbFormulaFs
        '
        Me.rtbFormulaFs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbFormulaFs.ContextMenuStrip = Me.cmnuFormula
        Me.rtbFormulaFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtbFormulaFs.Location = New System.Drawing.Point(6, 17)
        Me.rtbFormulaFs.Name = "rtbFormulaFs"
        Me.rtbFormulaFs.Size = New System.Drawing.Size(354, 89)
        Me.rtbFormulaFs.TabIndex = 0
        Me.rtbFormulaFs.Text = ""
        '
        'gbCalcDataFs
        '
        Me.gbCalcDataFs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalcDataFs.BackColor = System.Drawing.Color.MintCream
        Me.gbCalcDataFs.Controls.Add(Me.gbOptionFs)
        Me.gbCalcDataFs.Controls.Add(Me.txtSumMinFs)
        Me.gbCalcDataFs.Controls.Add(Me.Label64)
        Me.gbCalcDataFs.Controls.Add(Me.txtP2sumFs)
        Me.gbCalcDataFs.Controls.Add(Me.Label61)
        Me.gbCalcDataFs.Controls.Add(Me.txtP1sumFs)
        Me.gbCalcDataFs.Controls.Add(Me.Label60)
        Me.gbCalcDataFs.Controls.Add(Me.Label68)
        Me.gbCalcDataFs.Controls.Add(Me.Label69)
        Me.gbCalcDataFs.Controls.Add(Me.dgvModFs)
        Me.gbCalcDataFs.Controls.Add(Me.dgvMinalFs)
        Me.gbCalcDataFs.Controls.Add(Me.Label70)
        Me.gbCalcDataFs.Controls.Add(Me.dgvP2posFs)
        Me.gbCalcDataFs.Controls.Add(Me.Label71)
        Me.gbCalcDataFs.Controls.Add(Me.dgvP1posFs)
        Me.gbCalcDataFs.Location = New System.Drawing.Point(135, 3)
        Me.gbCalcDataFs.Name = "gbCalcDataFs"
        Me.gbCalcDataFs.Size = New System.Drawing.Size(603, 325)
        Me.gbCalcDataFs.TabIndex = 3
        Me.gbCalcDataFs.TabStop = False
        Me.gbCalcDataFs.Text = "Расчетные данные (ф.е.)"
        '
        'gbOptionFs
        '
        Me.gbOptionFs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbOptionFs.BackColor = System.Drawing.SystemColors.Info
        Me.gbOptionFs.Controls.Add(Me.Label72)
        Me.gbOptionFs.Controls.Add(Me.rbMonFs)
        Me.gbOptionFs.Controls.Add(Me.rbTricFs)
        Me.gbOptionFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbOptionFs.Location = New System.Drawing.Point(458, 276)
        Me.gbOptionFs.Name = "gbOptionFs"
        Me.gbOptionFs.Size = New System.Drawing.Size(145, 48)
        Me.gbOptionFs.TabIndex = 109
        Me.gbOptionFs.TabStop = False
        Me.gbOptionFs.Text = "Опции расчета"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label72.Location = New System.Drawing.Point(30, 16)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(61, 13)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "Сингония"
        '
        'rbMonFs
        '
        Me.rbMonFs.AutoSize = True
        Me.rbMonFs.Checked = True
        Me.rbMonFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbMonFs.Location = New System.Drawing.Point(6, 27)
        Me.rbMonFs.Name = "rbMonFs"
        Me.rbMonFs.Size = New System.Drawing.Size(66, 17)
        Me.rbMonFs.TabIndex = 0
        Me.rbMonFs.TabStop = True
        Me.rbMonFs.Text = "Монокл."
        Me.rbMonFs.UseVisualStyleBackColor = True
        '
        'rbTricFs
        '
        Me.rbTricFs.AutoSize = True
        Me.rbTricFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbTricFs.Location = New System.Drawing.Point(78, 27)
        Me.rbTricFs.Name = "rbTricFs"
        Me.rbTricFs.Size = New System.Drawing.Size(61, 17)
        Me.rbTricFs.TabIndex = 1
        Me.rbTricFs.Text = "Тригон."
        Me.rbTricFs.UseVisualStyleBackColor = True
        '
        'txtSumMinFs
        '
        Me.txtSumMinFs.Location = New System.Drawing.Point(383, 276)
        Me.txtSumMinFs.Name = "txtSumMinFs"
        Me.txtSumMinFs.ReadOnly = True
        Me.txtSumMinFs.Size = New System.Drawing.Size(52, 20)
        Me.txtSumMinFs.TabIndex = 108
        Me.txtSumMinFs.Text = "0"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label64.Location = New System.Drawing.Point(335, 279)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(34, 13)
        Me.Label64.TabIndex = 107
        Me.Label64.Text = "Total:"
        '
        'txtP2sumFs
        '
        Me.txtP2sumFs.Location = New System.Drawing.Point(79, 276)
        Me.txtP2sumFs.Name = "txtP2sumFs"
        Me.txtP2sumFs.ReadOnly = True
        Me.txtP2sumFs.Size = New System.Drawing.Size(52, 20)
        Me.txtP2sumFs.TabIndex = 106
        Me.txtP2sumFs.Text = "0"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label61.Location = New System.Drawing.Point(27, 279)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 13)
        Me.Label61.TabIndex = 105
        Me.Label61.Text = "Total:"
        '
        'txtP1sumFs
        '
        Me.txtP1sumFs.Location = New System.Drawing.Point(224, 276)
        Me.txtP1sumFs.Name = "txtP1sumFs"
        Me.txtP1sumFs.ReadOnly = True
        Me.txtP1sumFs.Size = New System.Drawing.Size(52, 20)
        Me.txtP1sumFs.TabIndex = 104
        Me.txtP1sumFs.Text = "0"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label60.Location = New System.Drawing.Point(175, 279)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 13)
        Me.Label60.TabIndex = 103
        Me.Label60.Text = "Total:"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label68.Location = New System.Drawing.Point(306, 28)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(48, 13)
        Me.Label68.TabIndex = 50
        Me.Label68.Text = "Миналы"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label69.Location = New System.Drawing.Point(452, 28)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(45, 13)
        Me.Label69.TabIndex = 49
        Me.Label69.Text = "Модули"
        '
        'dgvModFs
        '
        Me.dgvModFs.AllowUserToAddRows = False
        Me.dgvModFs.AllowUserToDeleteRows = False
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvModFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.dgvModFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvModFs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62})
        Me.dgvModFs.Location = New System.Drawing.Point(455, 44)
        Me.dgvModFs.Name = "dgvModFs"
        Me.dgvModFs.ReadOnly = True
        Me.dgvModFs.RowHeadersVisible = False
        Me.dgvModFs.Size = New System.Drawing.Size(140, 226)
        Me.dgvModFs.TabIndex = 48
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle84.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn61.HeaderText = "Mod."
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn61.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle85.Format = "N3"
        DataGridViewCellStyle85.NullValue = "0"
        Me.DataGridViewTextBoxColumn62.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn62.HeaderText = "ratio"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn62.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvMinalFs
        '
        Me.dgvMinalFs.AllowUserToAddRows = False
        Me.dgvMinalFs.AllowUserToDeleteRows = False
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMinalFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.dgvMinalFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMinalFs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64})
        Me.dgvMinalFs.Location = New System.Drawing.Point(309, 44)
        Me.dgvMinalFs.Name = "dgvMinalFs"
        Me.dgvMinalFs.ReadOnly = True
        Me.dgvMinalFs.RowHeadersVisible = False
        Me.dgvMinalFs.Size = New System.Drawing.Size(140, 226)
        Me.dgvMinalFs.TabIndex = 47
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataGridViewTextBoxColumn63.HeaderText = "Minal"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn63.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle88.Format = "N3"
        DataGridViewCellStyle88.NullValue = "0"
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle88
        Me.DataGridViewTextBoxColumn64.HeaderText = "%"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn64.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label70.Location = New System.Drawing.Point(3, 28)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(92, 13)
        Me.Label70.TabIndex = 46
        Me.Label70.Text = "P2 (Ideally 4 apfu)"
        '
        'dgvP2posFs
        '
        Me.dgvP2posFs.AllowUserToAddRows = False
        Me.dgvP2posFs.AllowUserToDeleteRows = False
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvP2posFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.dgvP2posFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvP2posFs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66})
        Me.dgvP2posFs.Location = New System.Drawing.Point(6, 44)
        Me.dgvP2posFs.Name = "dgvP2posFs"
        Me.dgvP2posFs.ReadOnly = True
        Me.dgvP2posFs.RowHeadersVisible = False
        Me.dgvP2posFs.Size = New System.Drawing.Size(140, 226)
        Me.dgvP2posFs.TabIndex = 45
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle90
        Me.DataGridViewTextBoxColumn65.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn65.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle91.Format = "N3"
        DataGridViewCellStyle91.NullValue = "0"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle91
        Me.DataGridViewTextBoxColumn66.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn66.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label71.Location = New System.Drawing.Point(152, 28)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(103, 13)
        Me.Label71.TabIndex = 44
        Me.Label71.Text = "P1 (from 0 to 1 apfu)"
        '
        'dgvP1posFs
        '
        Me.dgvP1posFs.AllowUserToAddRows = False
        Me.dgvP1posFs.AllowUserToDeleteRows = False
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvP1posFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.dgvP1posFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvP1posFs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68})
        Me.dgvP1posFs.Location = New System.Drawing.Point(152, 44)
        Me.dgvP1posFs.Name = "dgvP1posFs"
        Me.dgvP1posFs.ReadOnly = True
        Me.dgvP1posFs.RowHeadersVisible = False
        Me.dgvP1posFs.Size = New System.Drawing.Size(140, 226)
        Me.dgvP1posFs.TabIndex = 43
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle93.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.Color.Purple
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle93
        Me.DataGridViewTextBoxColumn67.HeaderText = "Elem."
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn67.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle94.Format = "N3"
        DataGridViewCellStyle94.NullValue = "0"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle94
        Me.DataGridViewTextBoxColumn68.HeaderText = "f.u."
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn68.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox4.Controls.Add(Me.btnClearFs)
        Me.GroupBox4.Controls.Add(Me.btnCalcFs)
        Me.GroupBox4.Controls.Add(Me.txtSumOxFs)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.dgvOxidesFs)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(132, 441)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Исходные данные"
        '
        'btnClearFs
        '
        Me.btnClearFs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearFs.BackColor = System.Drawing.Color.LightCoral
        Me.btnClearFs.Enabled = False
        Me.btnClearFs.Image = My.Resources.Resources.broom_4924
        Me.btnClearFs.Location = New System.Drawing.Point(98, 410)
        Me.btnClearFs.Name = "btnClearFs"
        Me.btnClearFs.Size = New System.Drawing.Size(25, 25)
        Me.btnClearFs.TabIndex = 22
        Me.tltMinCalc.SetToolTip(Me.btnClearFs, "Стереть текущий анализ")
        Me.btnClearFs.UseVisualStyleBackColor = False
        '
        'btnCalcFs
        '
        Me.btnCalcFs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalcFs.BackColor = System.Drawing.Color.PaleGreen
        Me.btnCalcFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCalcFs.Image = My.Resources.Resources.sum
        Me.btnCalcFs.Location = New System.Drawing.Point(67, 410)
        Me.btnCalcFs.Name = "btnCalcFs"
        Me.btnCalcFs.Size = New System.Drawing.Size(25, 25)
        Me.btnCalcFs.TabIndex = 21
        Me.tltMinCalc.SetToolTip(Me.btnCalcFs, "Расчитать анализ полевого шпата")
        Me.btnCalcFs.UseVisualStyleBackColor = False
        '
        'txtSumOxFs
        '
        Me.txtSumOxFs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOxFs.Location = New System.Drawing.Point(67, 359)
        Me.txtSumOxFs.Name = "txtSumOxFs"
        Me.txtSumOxFs.ReadOnly = True
        Me.txtSumOxFs.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOxFs.TabIndex = 1
        Me.txtSumOxFs.Text = "0"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 362)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Total:"
        '
        'dgvOxidesFs
        '
        Me.dgvOxidesFs.AllowUserToAddRows = False
        Me.dgvOxidesFs.AllowUserToDeleteRows = False
        Me.dgvOxidesFs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvOxidesFs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle95.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOxidesFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle95
        Me.dgvOxidesFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOxidesFs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22})
        Me.dgvOxidesFs.ContextMenuStrip = Me.cmnuEditData
        Me.dgvOxidesFs.Location = New System.Drawing.Point(6, 19)
        Me.dgvOxidesFs.Name = "dgvOxidesFs"
        Me.dgvOxidesFs.RowHeadersVisible = False
        Me.dgvOxidesFs.Size = New System.Drawing.Size(120, 337)
        Me.dgvOxidesFs.TabIndex = 19
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle96.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle96
        Me.DataGridViewTextBoxColumn21.HeaderText = "Oxides"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.ContextMenuStrip = Me.cmnuEditData
        DataGridViewCellStyle97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle97.Format = "N2"
        DataGridViewCellStyle97.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle97
        Me.DataGridViewTextBoxColumn22.HeaderText = "wt.%"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvOxidesFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.ColumnHeaderSelect
        '
        'tbAnyMin
        '
        Me.tbAnyMin.BackColor = System.Drawing.SystemColors.Control
        Me.tbAnyMin.Controls.Add(Me.gbFormulaAny)
        Me.tbAnyMin.Controls.Add(Me.gbCalcDataAny)
        Me.tbAnyMin.Controls.Add(Me.GroupBox5)
        Me.tbAnyMin.Location = New System.Drawing.Point(4, 22)
        Me.tbAnyMin.Name = "tbAnyMin"
        Me.tbAnyMin.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAnyMin.Size = New System.Drawing.Size(738, 447)
        Me.tbAnyMin.TabIndex = 5
        Me.tbAnyMin.Text = "Произвольный минерал"
        '
        'gbFormulaAny
        '
        Me.gbFormulaAny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFormulaAny.BackColor = System.Drawing.Color.SkyBlue
        Me.gbFormulaAny.Controls.Add(Me.rtbFormulaAny)
        Me.gbFormulaAny.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbFormulaAny.Location = New System.Drawing.Point(136, 334)
        Me.gbFormulaAny.Name = "gbFormulaAny"
        Me.gbFormulaAny.Size = New System.Drawing.Size(602, 113)
        Me.gbFormulaAny.TabIndex = 82
        Me.gbFormulaAny.TabStop = False
        Me.gbFormulaAny.Text = "Формула"
        '
        'rtbFormulaAny
        '
        Me.rtbFormulaAny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbFormulaAny.ContextMenuStrip = Me.cmnuFormula
        Me.rtbFormulaAny.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtbFormulaAny.Location = New System.Drawing.Point(6, 17)
        Me.rtbFormulaAny.Name = "rtbFormulaAny"
        Me.rtbFormulaAny.Size = New System.Drawing.Size(591, 89)
        Me.rtbFormulaAny.TabIndex = 0
        Me.rtbFormulaAny.Text = ""
        '
        'gbCalcDataAny
        '
        Me.gbCalcDataAny.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalcDataAny.BackColor = System.Drawing.Color.Thistle
        Me.gbCalcDataAny.Controls.Add(Me.Label79)
        Me.gbCalcDataAny.Controls.Add(Me.txtSumOx)
        Me.gbCalcDataAny.Controls.Add(Me.txtSumKf)
        Me.gbCalcDataAny.Controls.Add(Me.Label77)
        Me.gbCalcDataAny.Controls.Add(Me.gbOptionAny)
        Me.gbCalcDataAny.Controls.Add(Me.Label74)
        Me.gbCalcDataAny.Controls.Add(Me.Label73)
        Me.gbCalcDataAny.Controls.Add(Me.dgvModAny)
        Me.gbCalcDataAny.Controls.Add(Me.dgvFormUnits)
        Me.gbCalcDataAny.Location = New System.Drawing.Point(135, 3)
        Me.gbCalcDataAny.Name = "gbCalcDataAny"
        Me.gbCalcDataAny.Size = New System.Drawing.Size(603, 329)
        Me.gbCalcDataAny.TabIndex = 3
        Me.gbCalcDataAny.TabStop = False
        Me.gbCalcDataAny.Text = "Расчетные данные (ф.е.)"
        '
        'Label79
        '
        Me.Label79.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label79.Location = New System.Drawing.Point(209, 303)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(75, 13)
        Me.Label79.TabIndex = 24
        Me.Label79.Text = "Total anion:"
        '
        'txtSumOx
        '
        Me.txtSumOx.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumOx.Location = New System.Drawing.Point(293, 300)
        Me.txtSumOx.Name = "txtSumOx"
        Me.txtSumOx.ReadOnly = True
        Me.txtSumOx.Size = New System.Drawing.Size(59, 20)
        Me.txtSumOx.TabIndex = 23
        Me.txtSumOx.Text = "0"
        '
        'txtSumKf
        '
        Me.txtSumKf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumKf.Location = New System.Drawing.Point(293, 274)
        Me.txtSumKf.Name = "txtSumKf"
        Me.txtSumKf.ReadOnly = True
        Me.txtSumKf.Size = New System.Drawing.Size(59, 20)
        Me.txtSumKf.TabIndex = 22
        Me.txtSumKf.Text = "0"
        '
        'Label77
        '
        Me.Label77.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label77.Location = New System.Drawing.Point(209, 277)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(79, 13)
        Me.Label77.TabIndex = 21
        Me.Label77.Text = "Total cation:"
        '
        'gbOptionAny
        '
        Me.gbOptionAny.BackColor = System.Drawing.SystemColors.Info
        Me.gbOptionAny.Controls.Add(Me.Label89)
        Me.gbOptionAny.Controls.Add(Me.Label88)
        Me.gbOptionAny.Controls.Add(Me.Label87)
        Me.gbOptionAny.Controls.Add(Me.Label86)
        Me.gbOptionAny.Controls.Add(Me.Label85)
        Me.gbOptionAny.Controls.Add(Me.Label84)
        Me.gbOptionAny.Controls.Add(Me.Label83)
        Me.gbOptionAny.Controls.Add(Me.Label81)
        Me.gbOptionAny.Controls.Add(Me.Label80)
        Me.gbOptionAny.Controls.Add(Me.cbxCalcFe3)
        Me.gbOptionAny.Controls.Add(Me.Panel1)
        Me.gbOptionAny.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbOptionAny.Location = New System.Drawing.Point(6, 19)
        Me.gbOptionAny.Name = "gbOptionAny"
        Me.gbOptionAny.Size = New System.Drawing.Size(200, 306)
        Me.gbOptionAny.TabIndex = 19
        Me.gbOptionAny.TabStop = False
        Me.gbOptionAny.Text = "Опции расчета"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label89.Location = New System.Drawing.Point(4, 220)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(128, 12)
        Me.Label89.TabIndex = 22
        Me.Label89.Text = "Шпинель MgAl2O4 - 4/3"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label88.Location = New System.Drawing.Point(4, 260)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(186, 12)
        Me.Label88.TabIndex = 21
        Me.Label88.Text = "Ставролит Fe2+Al4[SiO4]2O2(OH)2 - 48/32"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label87.Location = New System.Drawing.Point(4, 240)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(164, 12)
        Me.Label87.TabIndex = 20
        Me.Label87.Text = "Апатит Ca10(PO4)6(OH,F,Cl)2 - 26/17"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label86.Location = New System.Drawing.Point(4, 200)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(116, 12)
        Me.Label86.TabIndex = 19
        Me.Label86.Text = "Ангидрит CaSO4 - 4/2"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label85.Location = New System.Drawing.Point(4, 180)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(113, 12)
        Me.Label85.TabIndex = 18
        Me.Label85.Text = "Кальцит CaCO3 - 3/2"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label84.Location = New System.Drawing.Point(4, 160)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(121, 12)
        Me.Label84.TabIndex = 17
        Me.Label84.Text = "Ильменит FeTiO3 - 3/2"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label83.Location = New System.Drawing.Point(3, 142)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(191, 12)
        Me.Label83.TabIndex = 16
        Me.Label83.Text = "Некоторые соотношения анионов/катионов"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Maroon
        Me.Label81.Location = New System.Drawing.Point(6, 121)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(103, 12)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "в идеальной формуле)"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Maroon
        Me.Label80.Location = New System.Drawing.Point(1, 109)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(187, 12)
        Me.Label80.TabIndex = 14
        Me.Label80.Text = "(Нужно указать число анионов и катионов"
        '
        'cbxCalcFe3
        '
        Me.cbxCalcFe3.AutoSize = True
        Me.cbxCalcFe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxCalcFe3.Location = New System.Drawing.Point(3, 89)
        Me.cbxCalcFe3.Name = "cbxCalcFe3"
        Me.cbxCalcFe3.Size = New System.Drawing.Size(191, 17)
        Me.cbxCalcFe3.TabIndex = 13
        Me.cbxCalcFe3.Text = "Рассчитать Fe3+ (по Droop-1987)"
        Me.cbxCalcFe3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Panel1.Controls.Add(Me.rbO)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.txtAnCalc)
        Me.Panel1.Controls.Add(Me.txtCatCalc)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.rbCat)
        Me.Panel1.Location = New System.Drawing.Point(0, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(194, 64)
        Me.Panel1.TabIndex = 12
        '
        'rbO
        '
        Me.rbO.AutoSize = True
        Me.rbO.Checked = True
        Me.rbO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbO.Location = New System.Drawing.Point(3, 3)
        Me.rbO.Name = "rbO"
        Me.rbO.Size = New System.Drawing.Size(84, 17)
        Me.rbO.TabIndex = 6
        Me.rbO.TabStop = True
        Me.rbO.Text = "Расчет на"
        Me.rbO.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label75.Location = New System.Drawing.Point(121, 37)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(62, 13)
        Me.Label75.TabIndex = 11
        Me.Label75.Text = "катионов"
        '
        'txtAnCalc
        '
        Me.txtAnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnCalc.Location = New System.Drawing.Point(86, 3)
        Me.txtAnCalc.Name = "txtAnCalc"
        Me.txtAnCalc.Size = New System.Drawing.Size(29, 20)
        Me.txtAnCalc.TabIndex = 7
        Me.txtAnCalc.Text = "1,0"
        '
        'txtCatCalc
        '
        Me.txtCatCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCatCalc.Location = New System.Drawing.Point(86, 34)
        Me.txtCatCalc.Name = "txtCatCalc"
        Me.txtCatCalc.Size = New System.Drawing.Size(29, 20)
        Me.txtCatCalc.TabIndex = 10
        Me.txtCatCalc.Text = "1,0"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label76.Location = New System.Drawing.Point(121, 5)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(56, 13)
        Me.Label76.TabIndex = 8
        Me.Label76.Text = "анионов"
        '
        'rbCat
        '
        Me.rbCat.AutoSize = True
        Me.rbCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbCat.Location = New System.Drawing.Point(3, 34)
        Me.rbCat.Name = "rbCat"
        Me.rbCat.Size = New System.Drawing.Size(84, 17)
        Me.rbCat.TabIndex = 9
        Me.rbCat.Text = "Расчет на"
        Me.rbCat.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(407, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(45, 13)
        Me.Label74.TabIndex = 18
        Me.Label74.Text = "Модули"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(209, 22)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(155, 13)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "Формульные коэффициенты"
        '
        'dgvModAny
        '
        Me.dgvModAny.AllowUserToAddRows = False
        Me.dgvModAny.AllowUserToDeleteRows = False
        Me.dgvModAny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvModAny.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle98
        Me.dgvModAny.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvModAny.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72})
        Me.dgvModAny.Location = New System.Drawing.Point(410, 38)
        Me.dgvModAny.Name = "dgvModAny"
        Me.dgvModAny.ReadOnly = True
        Me.dgvModAny.RowHeadersVisible = False
        Me.dgvModAny.Size = New System.Drawing.Size(140, 233)
        Me.dgvModAny.TabIndex = 16
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle99.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle99
        Me.DataGridViewTextBoxColumn71.HeaderText = "Mod."
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn71.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle100.Format = "N3"
        DataGridViewCellStyle100.NullValue = "0"
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle100
        Me.DataGridViewTextBoxColumn72.HeaderText = "ratio"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn72.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvFormUnits
        '
        Me.dgvFormUnits.AllowUserToAddRows = False
        Me.dgvFormUnits.AllowUserToDeleteRows = False
    End Sub

End Class
