<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DesignerGenerated attribute marks this part as maintained by the Windows Forms designer.
    ''' The designer rewrites these declarations whenever the form is edited in it, so hand changes
    ''' here can be lost.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend lets any code in the same assembly reach this grid, and WithEvents lets methods bind
    ''' to its events with Handles. The field is Nothing until a DataGridView is assigned to it, and
    ''' assigning a different grid moves those Handles bindings to the new instance.
    ''' </summary>
    Friend WithEvents dgvP2posFs As System.Windows.Forms.DataGridView
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents dgvP1posFs As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' TextBox.Text is always a String, so any number shown here has to be formatted on the way in
    ''' and parsed on the way out. Parsing follows the current culture's decimal separator unless
    ''' another culture is given.
    ''' </summary>
    Friend WithEvents txtSumMinFs As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtP2sumFs As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtP1sumFs As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DataGridViewTextBoxColumn can sit in only one grid's Columns collection at a time, and
    ''' adding the same column object to a second DataGridView throws InvalidOperationException, so
    ''' each grid needs its own column instances even where the headers match.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmOxName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmOxValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The numbering and declaration order of these column fields do not set the order of columns
    ''' in a grid, which comes from the order they were added to Columns and from each column's
    ''' DisplayIndex.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A GroupBox passes Enabled and Visible down to whatever controls it holds, so disabling or
    ''' hiding the box disables or hides all of them together without touching each one.
    ''' </summary>
    Friend WithEvents gbOptionFs As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons with AutoCheck on that share one parent container uncheck each other, so the
    ''' container holding rbMonFs and rbTricFs decides what they are exclusive with. Setting Checked
    ''' from code raises CheckedChanged on both the newly checked and the newly cleared button.
    ''' </summary>
    Friend WithEvents rbMonFs As System.Windows.Forms.RadioButton
    Friend WithEvents rbTricFs As System.Windows.Forms.RadioButton
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' When AllowUserToAddRows is True, a DataGridView keeps a blank new-row placeholder at the
    ''' end, so a grid showing 3 filled rows reports a Rows.Count of 4. Loops over such a grid have
    ''' to skip rows whose IsNewRow is True, or they read cells whose Value is Nothing.
    ''' </summary>
    Friend WithEvents dgvModAny As System.Windows.Forms.DataGridView
    Friend WithEvents dgvFormUnits As System.Windows.Forms.DataGridView
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents gbOptionAny As System.Windows.Forms.GroupBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtCatCalc As System.Windows.Forms.TextBox
    Friend WithEvents rbCat As System.Windows.Forms.RadioButton
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents rbO As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A Panel moves, hides and disposes its child controls along with itself, so setting
    ''' Panel1.Visible to False hides everything placed on it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbFormulaAny As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A RichTextBox keeps formatting in its Rtf property and plain characters in Text. Assigning
    ''' Text replaces the whole content and drops earlier formatting, while formatting part of the
    ''' text goes through SelectionStart, SelectionLength and the Selection properties.
    ''' </summary>
    Friend WithEvents rtbFormulaAny As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSumKf As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtAnCalc As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaOAny As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, including when code sets it, so a handler
    ''' bound to cbxCalcFe3 also runs on changes made from code, not only on clicks.
    ''' </summary>
    Friend WithEvents cbxCalcFe3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents txtSumOx As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents txtSumOxCorrAny As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtFsumGrt As System.Windows.Forms.TextBox
    Friend WithEvents dgvPosFGrt As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtTotalGrt As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaOGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox such as gbSingAmf blocks input to every control
    ''' inside it. Once the box is enabled again, each child goes back to its own Enabled setting.
    ''' </summary>
    Friend WithEvents gbSingAmf As System.Windows.Forms.GroupBox
    Friend WithEvents gbCalcMethod As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' optMethod1 and optMethod2 follow the same AutoCheck rule: checking one, by click or from
    ''' code, clears the other only when both sit in the same container.
    ''' </summary>
    Friend WithEvents optMethod1 As System.Windows.Forms.RadioButton
    Friend WithEvents optMethod2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A TabPage is drawn only while its TabControl has it selected, yet its controls exist and
    ''' keep their values while another tab is shown, so code can read or set them whichever tab is
    ''' active.
    ''' </summary>
    Friend WithEvents tbOption As System.Windows.Forms.TabPage
    Friend WithEvents gbKfFormat As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum and Maximum. Setting it outside that
    ''' range from code throws ArgumentOutOfRangeException instead of clamping. Converting it to
    ''' Integer rounds any fractional part.
    ''' </summary>
    Friend WithEvents nudSumPoz As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Converting Value to Integer with CInt rounds halves to the nearest even number, so 2.5
    ''' becomes 2 and 3.5 becomes 4 rather than always rounding up.
    ''' </summary>
    Friend WithEvents nudElement As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    ''' <summary>
    ''' A class-level Dim makes these fields Private to the form. Each holds one value for the whole
    ''' form, so whatever is kept here is shared by every tab page rather than kept per tab. SelRow
    ''' and SelCol start at 0, which is also a valid first row and column index, so 0 alone cannot
    ''' mean that nothing is selected.
    ''' </summary>
    Dim SelRow As Integer
    ''' <summary>
    ''' In DataGridView cell events, RowIndex and ColumnIndex are -1 for header cells, so indices
    ''' copied here from such an event can be -1. Indexing Rows or Cells with -1 or any index past
    ''' the end throws ArgumentOutOfRangeException.
    ''' </summary>
    Dim SelCol As Integer
    ''' <summary>
    ''' frmEl and frmSum hold whole numbers only; a Decimal or Double assigned to them is rounded on
    ''' conversion, and they read 0 until first assigned.
    ''' </summary>
    Dim frmEl As Integer
    Dim frmSum As Integer
    ''' <summary>
    ''' CurDgv and CurRtb are plain references, not WithEvents, so no Handles clause can bind to
    ''' their events. They start as Nothing, and any code that reads them before they are assigned
    ''' gets Nothing.
    ''' </summary>
    Dim CurDgv As DataGridView
    ''' <summary>
    ''' CurDgv and CurRtb hold references, so anything done through them acts on the same control
    ''' object the form displays. Pointing one at another control changes which control later code
    ''' works on, without copying any content.
    ''' </summary>
    Dim CurRtb As RichTextBox
End Class
