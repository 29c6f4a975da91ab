Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tbcMinCalc = New System.Windows.Forms.TabControl()
        Me.tbHbl = New System.Windows.Forms.TabPage()
        Me.gbKlassAmf = New System.Windows.Forms.GroupBox()
        Me.lblTypAmf = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSortAmf = New System.Windows.Forms.TextBox()
        Me.txtGroupAmf = New System.Windows.Forms.TextBox()
        Me.gbFormulaAmf = New System.Windows.Forms.GroupBox()
        Me.rtbFormulaAmf = New System.Windows.Forms.RichTextBox()
        Me.cmnuFormula = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmCopyToBuff = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbCalcDataAmf = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dgvModAmf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gbOptionAmf = New System.Windows.Forms.GroupBox()
        Me.gbCalcMethod = New System.Windows.Forms.GroupBox()
        Me.optMethod2 = New System.Windows.Forms.RadioButton()
        Me.optMethod1 = New System.Windows.Forms.RadioButton()
        Me.gbSingAmf = New System.Windows.Forms.GroupBox()
        Me.optSing1Amf = New System.Windows.Forms.RadioButton()
        Me.optSing2Amf = New System.Windows.Forms.RadioButton()
        Me.txtSumPos = New System.Windows.Forms.TextBox()
        Me.txtWsum = New System.Windows.Forms.TextBox()
        Me.txtTsumAmf = New System.Windows.Forms.TextBox()
        Me.txtCsumAmf = New System.Windows.Forms.TextBox()
        Me.txtBsumAmf = New System.Windows.Forms.TextBox()
        Me.txtAsumAmf = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgvTotalAmf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWposAmf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTposAmf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCposAmf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBposAmf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvAposAmf = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbInpAmf = New System.Windows.Forms.GroupBox()
        Me.btnClearAmf = New System.Windows.Forms.Button()
        Me.btnCalcAmf = New System.Windows.Forms.Button()
        Me.txtSumOxAmf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgvOxidesAmf = New System.Windows.Forms.DataGridView()
        Me.clmOxName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmOxValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmnuEditData = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmCopyData = New System.Windows.Forms.ToolStripMenuItem()
        Me.itmPasteData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbPxn = New System.Windows.Forms.TabPage()
        Me.gbFormulaPxn = New System.Windows.Forms.GroupBox()
        Me.rtbFormulaPxn = New System.Windows.Forms.RichTextBox()
        Me.gbKlassPxn = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtSortPxn = New System.Windows.Forms.TextBox()
        Me.txtGroupPxn = New System.Windows.Forms.TextBox()
        Me.gbCalcDataPxn = New System.Windows.Forms.GroupBox()
        Me.txtSumminPxn = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dgvIndPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dgvModPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dgvMinalPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTsumPxn = New System.Windows.Forms.TextBox()
        Me.txtM2sumPxn = New System.Windows.Forms.TextBox()
        Me.txtM1sumPxn = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dgvTposPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvM2posPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvM1posPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClearPxn = New System.Windows.Forms.Button()
        Me.btnCalcPxn = New System.Windows.Forms.Button()
        Me.txtSumOxPxn = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvOxidesPxn = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbMica = New System.Windows.Forms.TabPage()
        Me.gbKlassMic = New System.Windows.Forms.GroupBox()
        Me.lblTypeMic = New System.Windows.Forms.Label()
        Me.lblSingMic = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtSortMic = New System.Windows.Forms.TextBox()
        Me.txtGroupMic = New System.Windows.Forms.TextBox()
        Me.gbFormulaMic = New System.Windows.Forms.GroupBox()
        Me.rtbFormulaMic = New System.Windows.Forms.RichTextBox()
        Me.gbCalcDataMic = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cbxCalcFe = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbDioc = New System.Windows.Forms.RadioButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cbxCalcLi = New System.Windows.Forms.CheckBox()
        Me.rbTrioc = New System.Windows.Forms.RadioButton()
        Me.txtSumMinalMic = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dgvModMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dgvMinalMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtAsumMic = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.dgvAposMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTsumMic = New System.Windows.Forms.TextBox()
        Me.txtMsumMic = New System.Windows.Forms.TextBox()
        Me.txtIsumMic = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.dgvTposMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvMposMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvIposMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtTotalMic = New System.Windows.Forms.TextBox()
        Me.txtSumOMic = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.btnClearMic = New System.Windows.Forms.Button()
        Me.btnCalcMic = New System.Windows.Forms.Button()
        Me.txtSumOxMic = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvOxidesMic = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbGarnet = New System.Windows.Forms.TabPage()
        Me.gbKlassGrt = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtSortGrt = New System.Windows.Forms.TextBox()
        Me.txtGroupGrt = New System.Windows.Forms.TextBox()
        Me.gbFormulaGrt = New System.Windows.Forms.GroupBox()
        Me.rtbFormulaGrt = New System.Windows.Forms.RichTextBox()
        Me.gbCalcDataGrt = New System.Windows.Forms.GroupBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtFsumGrt = New System.Windows.Forms.TextBox()
        Me.dgvPosFGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSumMinGrt = New System.Windows.Forms.TextBox()
        Me.txtZsumGrt = New System.Windows.Forms.TextBox()
        Me.txtYsumGrt = New System.Windows.Forms.TextBox()
        Me.txtXsumGrt = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.dgvParamGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvModGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.dgvPosXGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.dgvPosZGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvPosYGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.dgvMinalGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtTotalGrt = New System.Windows.Forms.TextBox()
        Me.txtDeltaOGrt = New System.Windows.Forms.TextBox()
        Me.btnClearGrt = New System.Windows.Forms.Button()
        Me.btnCalcGrt = New System.Windows.Forms.Button()
        Me.txtSumOxGrt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgvOxidesGrt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbFs = New System.Windows.Forms.TabPage()
        Me.gbKlassFs = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtSortFs = New System.Windows.Forms.TextBox()
        Me.txtGroupFs = New System.Windows.Forms.TextBox()
        Me.gbFormulaFs = New System.Windows.Forms.GroupBox()
        Me.rtbFormulaFs = New System.Windows.Forms.RichTextBox()
        Me.gbCalcDataFs = New System.Windows.Forms.GroupBox()
        Me.gbOptionFs = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.rbMonFs = New System.Windows.Forms.RadioButton()
        Me.rbTricFs = New System.Windows.Forms.RadioButton()
        Me.txtSumMinFs = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtP2sumFs = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtP1sumFs = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.dgvModFs = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvMinalFs = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.dgvP2posFs = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.dgvP1posFs = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnClearFs = New System.Windows.Forms.Button()
        Me.btnCalcFs = New System.Windows.Forms.Button()
        Me.txtSumOxFs = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgvOxidesFs = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbAnyMin = New System.Windows.Forms.TabPage()
        Me.gbFormulaAny = New System.Windows.Forms.GroupBox()
        Me.rtbFormulaAny = New System.Windows.Forms.RichTextBox()
        Me.gbCalcDataAny = New System.Windows.Forms.GroupBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtSumOx = New System.Windows.Forms.TextBox()
        Me.txtSumKf = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.gbOptionAny = New System.Windows.Forms.GroupBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cbxCalcFe3 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbO = New System.Windows.Forms.RadioButton()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtAnCalc = New System.Windows.Forms.TextBox()
        Me.txtCatCalc = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.rbCat = New System.Windows.Forms.RadioButton()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.dgvModAny = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFormUnits = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtSumOxCorrAny = New System.Windows.Forms.TextBox()
        Me.txtDeltaOAny = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.btnClearAny = New System.Windows.Forms.Button()
        Me.btnCalcAny = New System.Windows.Forms.Button()
        Me.txtSumOxAny = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dgvOxidesAny = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tltMinCalc = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbOption = New System.Windows.Forms.TabPage()
        Me.gbKfFormat = New System.Windows.Forms.GroupBox()
        Me.nudElement = New System.Windows.Forms.NumericUpDown()
        Me.nudSumPoz = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.tbcMinCalc.SuspendLayout()
        Me.tbHbl.SuspendLayout()
        Me.gbKlassAmf.SuspendLayout()
        Me.gbFormulaAmf.SuspendLayout()
        Me.cmnuFormula.SuspendLayout()
        Me.gbCalcDataAmf.SuspendLayout()
        CType(Me.dgvModAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOptionAmf.SuspendLayout()
        Me.gbCalcMethod.SuspendLayout()
        Me.gbSingAmf.SuspendLayout()
        CType(Me.dgvTotalAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvWposAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTposAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCposAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBposAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAposAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInpAmf.SuspendLayout()
        CType(Me.dgvOxidesAmf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuEditData.SuspendLayout()
        Me.tbPxn.SuspendLayout()
        Me.gbFormulaPxn.SuspendLayout()
        Me.gbKlassPxn.SuspendLayout()
        Me.gbCalcDataPxn.SuspendLayout()
        CType(Me.dgvIndPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvModPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMinalPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTposPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvM2posPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvM1posPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvOxidesPxn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMica.SuspendLayout()
        Me.gbKlassMic.SuspendLayout()
        Me.gbFormulaMic.SuspendLayout()
        Me.gbCalcDataMic.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvModMic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMinalMic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAposMic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTposMic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMposMic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvIposMic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvOxidesMic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbGarnet.SuspendLayout()
        Me.gbKlassGrt.SuspendLayout()
        Me.gbFormulaGrt.SuspendLayout()
        Me.gbCalcDataGrt.SuspendLayout()
        CType(Me.dgvPosFGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvParamGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvModGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPosXGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPosZGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPosYGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMinalGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvOxidesGrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFs.SuspendLayout()
        Me.gbKlassFs.SuspendLayout()
        Me.gbFormulaFs.SuspendLayout()
        Me.gbCalcDataFs.SuspendLayout()
        Me.gbOptionFs.SuspendLayout()
        CType(Me.dgvModFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMinalFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvP2posFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvP1posFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgvOxidesFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbAnyMin.SuspendLayout()
        Me.gbFormulaAny.SuspendLayout()
        Me.gbCalcDataAny.SuspendLayout()
        Me.gbOptionAny.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvModAny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFormUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgvOxidesAny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbOption.SuspendLayout()
        Me.gbKfFormat.SuspendLayout()
        CType(Me.nudElement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSumPoz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcMinCalc
        '
        Me.tbcMinCalc.Controls.Add(Me.tbHbl)
        Me.tbcMinCalc.Controls.Add(Me.tbPxn)
        Me.tbcMinCalc.Controls.Add(Me.tbMica)
        Me.tbcMinCalc.Controls.Add(Me.tbGarnet)
        Me.tbcMinCalc.Controls.Add(Me.tbFs)
        Me.tbcMinCalc.Controls.Add(Me.tbAnyMin)
        Me.tbcMinCalc.Controls.Add(Me.tbOption)
        Me.tbcMinCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcMinCalc.Location = New System.Drawing.Point(0, 0)
        Me.tbcMinCalc.Name = "tbcMinCalc"
        Me.tbcMinCalc.SelectedIndex = 0
        Me.tbcMinCalc.Size = New System.Drawing.Size(746, 473)
        Me.tbcMinCalc.TabIndex = 0
        '
        'tbHbl
        '
        Me.tbHbl.AllowDrop = True
        Me.tbHbl.BackColor = System.Drawing.SystemColors.Control
        Me.tbHbl.Controls.Add(Me.gbKlassAmf)
        Me.tbHbl.Controls.Add(Me.gbFormulaAmf)
        Me.tbHbl.Controls.Add(Me.gbCalcDataAmf)
        Me.tbHbl.Controls.Add(Me.gbInpAmf)
        Me.tbHbl.Location = New System.Drawing.Point(4, 22)
        Me.tbHbl.Name = "tbHbl"
        Me.tbHbl.Padding = New System.Windows.Forms.Padding(3)
        Me.tbHbl.Size = New System.Drawing.Size(738, 447)
        Me.tbHbl.TabIndex = 0
        Me.tbHbl.Text = "Амфиболы"
        '
        'gbKlassAmf
        '
        Me.gbKlassAmf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbKlassAmf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbKlassAmf.Controls.Add(Me.lblTypAmf)
        Me.gbKlassAmf.Controls.Add(Me.Label7)
        Me.gbKlassAmf.Controls.Add(Me.Label6)
        Me.gbKlassAmf.Controls.Add(Me.txtSortAmf)
        Me.gbKlassAmf.Controls.Add(Me.txtGroupAmf)
        Me.gbKlassAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbKlassAmf.Location = New System.Drawing.Point(500, 338)
        Me.gbKlassAmf.Name = "gbKlassAmf"
        Me.gbKlassAmf.Size = New System.Drawing.Size(238, 106)
        Me.gbKlassAmf.TabIndex = 77
        Me.gbKlassAmf.TabStop = False
        Me.gbKlassAmf.Text = "Классификация"
        '
        'lblTypAmf
        '
        Me.lblTypAmf.AutoSize = True
        Me.lblTypAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTypAmf.Location = New System.Drawing.Point(61, 20)
        Me.lblTypAmf.Name = "lblTypAmf"
        Me.lblTypAmf.Size = New System.Drawing.Size(11, 13)
        Me.lblTypAmf.TabIndex = 6
        Me.lblTypAmf.Text = "-"
        Me.lblTypAmf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Вид:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Группа:"
        '
        'txtSortAmf
        '
        Me.txtSortAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSortAmf.Location = New System.Drawing.Point(64, 75)
        Me.txtSortAmf.Name = "txtSortAmf"
        Me.txtSortAmf.ReadOnly = True
        Me.txtSortAmf.Size = New System.Drawing.Size(168, 20)
        Me.txtSortAmf.TabIndex = 3
        Me.txtSortAmf.Text = "non"
        '
        'txtGroupAmf
        '
        Me.txtGroupAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroupAmf.Location = New System.Drawing.Point(64, 49)
        Me.txtGroupAmf.Name = "txtGroupAmf"
        Me.txtGroupAmf.ReadOnly = True
        Me.txtGroupAmf.Size = New System.Drawing.Size(168, 20)
        Me.txtGroupAmf.TabIndex = 2
        Me.txtGroupAmf.Text = "non"
        '
        'gbFormulaAmf
        '
        Me.gbFormulaAmf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFormulaAmf.BackColor = System.Drawing.Color.SkyBlue
        Me.gbFormulaAmf.Controls.Add(Me.rtbFormulaAmf)
        Me.gbFormulaAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbFormulaAmf.Location = New System.Drawing.Point(139, 338)
        Me.gbFormulaAmf.Name = "gbFormulaAmf"
        Me.gbFormulaAmf.Size = New System.Drawing.Size(357, 113)
        Me.gbFormulaAmf.TabIndex = 76
        Me.gbFormulaAmf.TabStop = False
        Me.gbFormulaAmf.Text = "Формула"
        '
        'rtbFormulaAmf
        '
        Me.rtbFormulaAmf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbFormulaAmf.ContextMenuStrip = Me.cmnuFormula
        Me.rtbFormulaAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rtbFormulaAmf.Location = New System.Drawing.Point(6, 17)
        Me.rtbFormulaAmf.Name = "rtbFormulaAmf"
        Me.rtbFormulaAmf.Size = New System.Drawing.Size(346, 89)
        Me.rtbFormulaAmf.TabIndex = 0
        Me.rtbFormulaAmf.Text = ""
        '
        'cmnuFormula
        '
        Me.cmnuFormula.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmCopyToBuff})
        Me.cmnuFormula.Name = "cmnuFormula"
        Me.cmnuFormula.Size = New System.Drawing.Size(248, 26)
        '
        'itmCopyToBuff
        '
        Me.itmCopyToBuff.Image = CType(resources.GetObject("itmCopyToBuff.Image"), System.Drawing.Image)
        Me.itmCopyToBuff.Name = "itmCopyToBuff"
        Me.itmCopyToBuff.Size = New System.Drawing.Size(247, 22)
        Me.itmCopyToBuff.Text = "Скопировать формулу в буфер"
        '
        'gbCalcDataAmf
        '
        Me.gbCalcDataAmf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalcDataAmf.BackColor = System.Drawing.Color.LightSkyBlue
        Me.gbCalcDataAmf.Controls.Add(Me.Label21)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvModAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.Label20)
        Me.gbCalcDataAmf.Controls.Add(Me.gbOptionAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.txtSumPos)
        Me.gbCalcDataAmf.Controls.Add(Me.txtWsum)
        Me.gbCalcDataAmf.Controls.Add(Me.txtTsumAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.txtCsumAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.txtBsumAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.txtAsumAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.Label19)
        Me.gbCalcDataAmf.Controls.Add(Me.Label18)
        Me.gbCalcDataAmf.Controls.Add(Me.Label17)
        Me.gbCalcDataAmf.Controls.Add(Me.Label16)
        Me.gbCalcDataAmf.Controls.Add(Me.Label15)
        Me.gbCalcDataAmf.Controls.Add(Me.Label14)
        Me.gbCalcDataAmf.Controls.Add(Me.Label13)
        Me.gbCalcDataAmf.Controls.Add(Me.Label12)
        Me.gbCalcDataAmf.Controls.Add(Me.Label11)
        Me.gbCalcDataAmf.Controls.Add(Me.Label10)
        Me.gbCalcDataAmf.Controls.Add(Me.Label9)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvTotalAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvWposAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvTposAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvCposAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvBposAmf)
        Me.gbCalcDataAmf.Controls.Add(Me.dgvAposAmf)
        Me.gbCalcDataAmf.Location = New System.Drawing.Point(139, 3)
        Me.gbCalcDataAmf.Name = "gbCalcDataAmf"
        Me.gbCalcDataAmf.Size = New System.Drawing.Size(599, 335)
        Me.gbCalcDataAmf.TabIndex = 46
        Me.gbCalcDataAmf.TabStop = False
        Me.gbCalcDataAmf.Text = "Расчетные данные (ф.е.)"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(441, 173)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "Модули"
        '
        'dgvModAmf
        '
        Me.dgvModAmf.AllowUserToAddRows = False
        Me.dgvModAmf.AllowUserToDeleteRows = False
        Me.dgvModAmf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvModAmf.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvModAmf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvModAmf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.dgvModAmf.Location = New System.Drawing.Point(444, 189)
        Me.dgvModAmf.Name = "dgvModAmf"
        Me.dgvModAmf.ReadOnly = True
        Me.dgvModAmf.RowHeadersVisible = False
        Me.dgvModAmf.Size = New System.Drawing.Size(140, 110)
        Me.dgvModAmf.TabIndex = 16
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn13.HeaderText = "Mod."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Format = "N3"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn14.HeaderText = "%"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(298, 306)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Sum T,C,B,A:"
        '
        'gbOptionAmf
        '
        Me.gbOptionAmf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbOptionAmf.BackColor = System.Drawing.SystemColors.Info
        Me.gbOptionAmf.Controls.Add(Me.gbCalcMethod)
        Me.gbOptionAmf.Controls.Add(Me.gbSingAmf)
        Me.gbOptionAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbOptionAmf.Location = New System.Drawing.Point(0, 189)
        Me.gbOptionAmf.Name = "gbOptionAmf"
        Me.gbOptionAmf.Size = New System.Drawing.Size(145, 140)
        Me.gbOptionAmf.TabIndex = 47
        Me.gbOptionAmf.TabStop = False
        Me.gbOptionAmf.Text = "Опции расчета"
        '
        'gbCalcMethod
        '
        Me.gbCalcMethod.BackColor = System.Drawing.Color.PapayaWhip
        Me.gbCalcMethod.Controls.Add(Me.optMethod2)
        Me.gbCalcMethod.Controls.Add(Me.optMethod1)
        Me.gbCalcMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbCalcMethod.Location = New System.Drawing.Point(2, 68)
        Me.gbCalcMethod.Name = "gbCalcMethod"
        Me.gbCalcMethod.Size = New System.Drawing.Size(142, 72)
        Me.gbCalcMethod.TabIndex = 4
        Me.gbCalcMethod.TabStop = False
        Me.gbCalcMethod.Text = "Классификация по:"
        '
        'optMethod2
        '
        Me.optMethod2.AutoSize = True
        Me.optMethod2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optMethod2.Location = New System.Drawing.Point(5, 37)
        Me.optMethod2.Name = "optMethod2"
        Me.optMethod2.Size = New System.Drawing.Size(101, 17)
        Me.optMethod2.TabIndex = 1
        Me.optMethod2.Text = "Leak et al. 1998"
        Me.optMethod2.UseVisualStyleBackColor = True
        '
        'optMethod1
        '
        Me.optMethod1.AutoSize = True
        Me.optMethod1.Checked = True
        Me.optMethod1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optMethod1.Location = New System.Drawing.Point(5, 17)
        Me.optMethod1.Name = "optMethod1"
        Me.optMethod1.Size = New System.Drawing.Size(129, 17)
        Me.optMethod1.TabIndex = 0
        Me.optMethod1.TabStop = True
        Me.optMethod1.Text = "Hawthorne et al. 2012"
        Me.optMethod1.UseVisualStyleBackColor = True
        '
        'gbSingAmf
        '
        Me.gbSingAmf.BackColor = System.Drawing.Color.Moccasin
        Me.gbSingAmf.Controls.Add(Me.optSing1Amf)
        Me.gbSingAmf.Controls.Add(Me.optSing2Amf)
        Me.gbSingAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbSingAmf.Location = New System.Drawing.Point(2, 19)
        Me.gbSingAmf.Name = "gbSingAmf"
        Me.gbSingAmf.Size = New System.Drawing.Size(142, 43)
        Me.gbSingAmf.TabIndex = 3
        Me.gbSingAmf.TabStop = False
        Me.gbSingAmf.Text = "Сингония"
        '
        'optSing1Amf
        '
        Me.optSing1Amf.AutoSize = True
        Me.optSing1Amf.Checked = True
        Me.optSing1Amf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optSing1Amf.Location = New System.Drawing.Point(6, 19)
        Me.optSing1Amf.Name = "optSing1Amf"
        Me.optSing1Amf.Size = New System.Drawing.Size(66, 17)
        Me.optSing1Amf.TabIndex = 0
        Me.optSing1Amf.TabStop = True
        Me.optSing1Amf.Text = "Монокл."
        Me.optSing1Amf.UseVisualStyleBackColor = True
        '
        'optSing2Amf
        '
        Me.optSing2Amf.AutoSize = True
        Me.optSing2Amf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optSing2Amf.Location = New System.Drawing.Point(78, 20)
        Me.optSing2Amf.Name = "optSing2Amf"
        Me.optSing2Amf.Size = New System.Drawing.Size(54, 17)
        Me.optSing2Amf.TabIndex = 1
        Me.optSing2Amf.Text = "Ромб."
        Me.optSing2Amf.UseVisualStyleBackColor = True
        '
        'txtSumPos
        '
        Me.txtSumPos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSumPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumPos.Location = New System.Drawing.Point(384, 304)
        Me.txtSumPos.Name = "txtSumPos"
        Me.txtSumPos.ReadOnly = True
        Me.txtSumPos.Size = New System.Drawing.Size(47, 19)
        Me.txtSumPos.TabIndex = 37
        Me.txtSumPos.Text = "0"
        '
        'txtWsum
        '
        Me.txtWsum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtWsum.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtWsum.Location = New System.Drawing.Point(212, 304)
        Me.txtWsum.Name = "txtWsum"
        Me.txtWsum.ReadOnly = True
        Me.txtWsum.Size = New System.Drawing.Size(47, 19)
        Me.txtWsum.TabIndex = 36
        Me.txtWsum.Text = "0"
        '
        'txtTsumAmf
        '
        Me.txtTsumAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTsumAmf.Location = New System.Drawing.Point(65, 145)
        Me.txtTsumAmf.Name = "txtTsumAmf"
        Me.txtTsumAmf.ReadOnly = True
        Me.txtTsumAmf.Size = New System.Drawing.Size(47, 19)
        Me.txtTsumAmf.TabIndex = 35
        Me.txtTsumAmf.Text = "0"
        '
        'txtCsumAmf
        '
        Me.txtCsumAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCsumAmf.Location = New System.Drawing.Point(209, 145)
        Me.txtCsumAmf.Name = "txtCsumAmf"
        Me.txtCsumAmf.ReadOnly = True
        Me.txtCsumAmf.Size = New System.Drawing.Size(47, 19)
        Me.txtCsumAmf.TabIndex = 34
        Me.txtCsumAmf.Text = "0"
        '
        'txtBsumAmf
        '
        Me.txtBsumAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtBsumAmf.Location = New System.Drawing.Point(357, 145)
        Me.txtBsumAmf.Name = "txtBsumAmf"
        Me.txtBsumAmf.ReadOnly = True
        Me.txtBsumAmf.Size = New System.Drawing.Size(47, 19)
        Me.txtBsumAmf.TabIndex = 33
        Me.txtBsumAmf.Text = "0"
        '
        'txtAsumAmf
        '
        Me.txtAsumAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAsumAmf.Location = New System.Drawing.Point(505, 145)
        Me.txtAsumAmf.Name = "txtAsumAmf"
        Me.txtAsumAmf.ReadOnly = True
        Me.txtAsumAmf.Size = New System.Drawing.Size(47, 19)
        Me.txtAsumAmf.TabIndex = 32
        Me.txtAsumAmf.Text = "0"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(151, 306)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 13)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "Total W:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(2, 147)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "Total T:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(150, 147)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Total C:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(296, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Total B:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(445, 147)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Total A:"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(295, 173)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Totals and sums"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(148, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "W (ideally 2 apfu)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "T (ideally 8 apfu)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(149, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "C (ideally 5 apfu)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(295, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "B (ideally 2 apfu)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(444, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "A (from 0 to 1 apfu)"
        '
        'dgvTotalAmf
        '
        Me.dgvTotalAmf.AllowUserToAddRows = False
        Me.dgvTotalAmf.AllowUserToDeleteRows = False
        Me.dgvTotalAmf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotalAmf.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTotalAmf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTotalAmf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.dgvTotalAmf.Location = New System.Drawing.Point(298, 189)
        Me.dgvTotalAmf.Name = "dgvTotalAmf"
        Me.dgvTotalAmf.ReadOnly = True
        Me.InitializeAmphiboleAndPyroxeneTabs()
        Me.InitializePyroxeneAndMicaTabs()
        Me.InitializeMicaAndGarnetTabs()
        Me.InitializeFeldsparAndAnyMineralTabs()
        Me.InitializeAnyMineralAndOptionsTabs()
    End Sub

End Class
