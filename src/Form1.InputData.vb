' Loads, validates and clears the oxide input panels of a mineral-formula calculator: a general
' panel plus amphibole, pyroxene, mica, garnet and feldspar panels. Each Accept method copies one
' grid's oxide name/value rows into the shared modCalcOption state, calls SumOx, and shows totalc
' in that panel's sum box. The mica and garnet versions also subtract an oxygen correction from fc
' and clc. The mica version can first replace the Li value from an estimate. Each Clear method
' resets that panel's grids and text boxes to zero and disables its Clear button, which only a
' positive Accept total enables again.
Partial Public Class Form1

#Region "Расчет формулы - Oxide - общий "

    'Параметры Form фаза
    'общая
    Private Sub InitTablAny()
        ' The three name lists are "@"-separated strings split into arrays, one grid row per
        ' entry.
        Dim OxideNom() As String
        Dim ElementNom() As String
        Dim ModNom() As String

        Dim OxideName As String = nmOxMinDef
        Dim ElementName As String = "Si@Ti@Al@Cr@Fe3+@Fe2+@Zn@Ni@Mn@Mg@Ca@Ba@Sr@Na@K@P@C@S@F@Cl@OH@O"
        Dim ModName As String = "XFe@XMn@XMg@XCa"


        Dim i As Integer
        Dim k As Integer
        Dim m As Integer

        ' Split on "@" gives 22 element labels and 4 mod labels, so dgvFormUnits gets rows 0–21
        ' and dgvModAny rows 0–3; the oxide row count depends on nmOxMinDef.
        OxideNom = OxideName.Split("@")
        ElementNom = ElementName.Split("@")
        ModNom = ModName.Split("@")

        ' Rows(i) assumes row i is the one just added, so this must run once on grids with no data
        ' rows. A second call appends blank rows and rewrites the names into the first ones.
        For i = 0 To OxideNom.Count - 1

            dgvOxidesAny.Rows.Add()
            dgvOxidesAny.Rows(i).Cells(0).Value = OxideNom(i)
        Next

        For k = 0 To ElementNom.Count - 1
            dgvFormUnits.Rows.Add()

            dgvFormUnits.Rows(k).Cells(0).Value = ElementNom(k)
        Next

        For m = 0 To ModNom.Count - 1
            dgvModAny.Rows.Add()

            dgvModAny.Rows(m).Cells(0).Value = ModNom(m)
        Next
    End Sub

    'ввод Oxides
    Private Sub AcceptDataAny()
        Dim OXname As String = ""
        Dim OXval As String = ""
        Dim OXvalNUM As Single = 0
        Dim RowIndex As Integer

        ' modCalcOption is shared by every Accept method in this file, so each one calls SetOxZero
        ' before applying its own grid's rows.
        modCalcOption.SetOxZero()

        For RowIndex = 0 To dgvOxidesAny.RowCount - 1
            OXname = dgvOxidesAny.Rows(RowIndex).Cells(0).Value
            OXval = dgvOxidesAny.Rows(RowIndex).Cells(1).Value

            ' A blank cell and a cell whose Value is Nothing both compare equal to "" in VB, so
            ' either is read as 0.
            If OXval = "" Then OXval = "0"
            ' CSng parses with the current culture; text that is not a number, such as "1,2,3",
            ' raises an InvalidCastException and ends the method before SumOx.
            OXvalNUM = CSng(OXval)

            ' Column 0 holds the oxide name set by InitTablAny or the designer, and it is passed
            ' through unchanged as the key for SetOxValue.
            modCalcOption.SetOxValue(OXname, OXvalNUM)
        Next

        ' SumOx runs only after every row is applied, so totalc reflects this grid alone.
        modCalcOption.SumOx()
        ' The two calculation parameters are parsed from text boxes with CSng, so an empty or
        ' non-numeric box throws here, after the oxides are already stored.
        modAnyCalc.nmbo = CSng(txtAnCalc.Text)
        modAnyCalc.ncat = CSng(txtCatCalc.Text)
        txtSumOxAny.Text = Format(modCalcOption.totalc, "0.00")

        ' The Clear button is only ever enabled here; an all-zero input leaves it in whatever
        ' state it had.
        If modCalcOption.totalc > 0 Then
            btnClearAny.Enabled = True
        End If

    End Sub

    'чистка
    Private Sub ClearDataAny()
        Dim elIndex As Integer
        Dim sosIndex As Integer
        Dim modIndex As Integer

        For elIndex = 0 To dgvOxidesAny.RowCount - 1
            ' Cleared cells get the text "0", which the next Accept reads as 0. Typed and pasted
            ' values are text too; a number here would make Mono parse the next edit as Int32.
            dgvOxidesAny.Rows(elIndex).Cells(1).Value = "0"
        Next

        ' Result grids get a numeric 0, while the oxide grid above gets the text "0".
        For sosIndex = 0 To dgvFormUnits.RowCount - 1
            dgvFormUnits.Rows(sosIndex).Cells(1).Value = 0
        Next

        For modIndex = 0 To dgvModAny.RowCount - 1
            dgvModAny.Rows(modIndex).Cells(1).Value = 0
        Next

        ' Clear does not touch modCalcOption, so totalc keeps its last value until the next Accept
        ' resets it.
        txtSumOxAny.Text = Format(0, "0")
        txtSumKf.Text = Format(0, "0")
        txtSumOx.Text = Format(0, "0")
        txtDeltaOAny.Text = Format(0, "0")
        txtSumOxCorrAny.Text = Format(0, "0")
        rtbFormulaAny.Clear()

        ' Disabled until an Accept with totalc > 0 enables it again.
        btnClearAny.Enabled = False

    End Sub

#End Region

#Region "Расчет формулы - Amph"

    'ввод Oxides
    Private Sub AcceptDataAmf()
        Dim OXname As String = ""
        Dim OXval As String = ""
        Dim OXvalNUM As Single = 0
        Dim RowIndex As Integer

        ' Same flow as AcceptDataAny, without reading any calculation parameters from text boxes.
        modCalcOption.SetOxZero()

        For RowIndex = 0 To dgvOxidesAmf.RowCount - 1
            OXname = dgvOxidesAmf.Rows(RowIndex).Cells(0).Value
            OXval = dgvOxidesAmf.Rows(RowIndex).Cells(1).Value

            If OXval = "" Then OXval = "0"
            OXvalNUM = CSng(OXval)

            modCalcOption.SetOxValue(OXname, OXvalNUM)
        Next

        modCalcOption.SumOx()
        txtSumOxAmf.Text = Format(modCalcOption.totalc, "0.00")

        ' For example, all cells blank gives totalc 0 under the blank-as-zero rule, and the button
        ' stays as it was.
        If modCalcOption.totalc > 0 Then
            btnClearAmf.Enabled = True
        End If

    End Sub

    'чистка
    Private Sub ClearDataAmf()
        Dim elIndex As Integer
        Dim aIndex As Integer
        Dim bIndex As Integer
        Dim cIndex As Integer
        Dim tIndex As Integer
        Dim wIndex As Integer
        Dim totIndex As Integer
        Dim modIndex As Integer

        ' Oxide inputs become the text "0", for the reason given in ClearDataAny; the six result
        ' grids below get numeric 0.
        For elIndex = 0 To dgvOxidesAmf.RowCount - 1
            dgvOxidesAmf.Rows(elIndex).Cells(1).Value = "0"
        Next

        For aIndex = 0 To dgvAposAmf.RowCount - 1
            dgvAposAmf.Rows(aIndex).Cells(1).Value = 0
        Next

        For bIndex = 0 To dgvBposAmf.RowCount - 1
            dgvBposAmf.Rows(bIndex).Cells(1).Value = 0
        Next

        For cIndex = 0 To dgvCposAmf.RowCount - 1
            dgvCposAmf.Rows(cIndex).Cells(1).Value = 0
        Next

        For tIndex = 0 To dgvTposAmf.RowCount - 1
            dgvTposAmf.Rows(tIndex).Cells(1).Value = 0
        Next

        For wIndex = 0 To dgvWposAmf.RowCount - 1
            dgvWposAmf.Rows(wIndex).Cells(1).Value = 0
        Next

        For totIndex = 0 To dgvTotalAmf.RowCount - 1
            dgvTotalAmf.Rows(totIndex).Cells(1).Value = 0
        Next

        For modIndex = 0 To dgvModAmf.RowCount - 1
            dgvModAmf.Rows(modIndex).Cells(1).Value = 0
        Next

        txtSumOxAmf.Text = Format(0, "0.00")
        txtTsumAmf.Text = Format(0, "0.000")
        txtCsumAmf.Text = Format(0, "0.000")
        txtBsumAmf.Text = Format(0, "0.000")
        txtAsumAmf.Text = Format(0, "0.000")
        txtWsum.Text = Format(0, "0.000")
        txtSumPos.Text = Format(0, "0.000")
        ' Classification fields reset to the placeholders "-" and "non" rather than zero.
        lblTypAmf.Text = "-"
        txtGroupAmf.Text = "non"
        txtSortAmf.Text = "non"
        rtbFormulaAmf.Clear()

        btnClearAmf.Enabled = False

    End Sub

#End Region

#Region "Расчет формулы - Pxn"

    'ввод Oxides
    Private Sub AcceptDataPxn()
        Dim OXname As String = ""
        Dim OXval As String = ""
        Dim OXvalNUM As Single = 0
        Dim RowIndex As Integer

        ' Same shared-state reset as the other panels, so Pxn values never mix with a previously
        ' accepted panel.
        modCalcOption.SetOxZero()

        For RowIndex = 0 To dgvOxidesPxn.RowCount - 1
            OXname = dgvOxidesPxn.Rows(RowIndex).Cells(0).Value
            OXval = dgvOxidesPxn.Rows(RowIndex).Cells(1).Value

            If OXval = "" Then OXval = "0"
            OXvalNUM = CSng(OXval)

            modCalcOption.SetOxValue(OXname, OXvalNUM)
        Next

        modCalcOption.SumOx()
        txtSumOxPxn.Text = Format(modCalcOption.totalc, "0.00")

        ' Enabling depends on totalc, so a sum of exactly 0 leaves the Clear button disabled after
        ' a previous Clear.
        If modCalcOption.totalc > 0 Then
            btnClearPxn.Enabled = True
        End If

    End Sub

    'чистка
    Private Sub ClearDataPxn()
        Dim elIndex As Integer
        Dim tIndex As Integer
        Dim m1Index As Integer
        Dim m2Index As Integer
        Dim minIndex As Integer
        Dim modIndex As Integer
        Dim indIndex As Integer

        ' Reset order does not matter here; each grid and box is independent and only column 1 is
        ' written.
        For elIndex = 0 To dgvOxidesPxn.RowCount - 1
            dgvOxidesPxn.Rows(elIndex).Cells(1).Value = "0"
        Next

        For tIndex = 0 To dgvTposPxn.RowCount - 1
            dgvTposPxn.Rows(tIndex).Cells(1).Value = 0
        Next

        For m1Index = 0 To dgvM1posPxn.RowCount - 1
            dgvM1posPxn.Rows(m1Index).Cells(1).Value = 0
        Next

        For m2Index = 0 To dgvM2posPxn.RowCount - 1
            dgvM2posPxn.Rows(m2Index).Cells(1).Value = 0
        Next

        For minIndex = 0 To dgvMinalPxn.RowCount - 1
            dgvMinalPxn.Rows(minIndex).Cells(1).Value = 0
        Next

        For modIndex = 0 To dgvModPxn.RowCount - 1
            dgvModPxn.Rows(modIndex).Cells(1).Value = 0
        Next

        For indIndex = 0 To dgvIndPxn.RowCount - 1
            dgvIndPxn.Rows(indIndex).Cells(1).Value = 0
        Next

        ' Sum boxes use "0.00" for the oxide total and "0.000" for the site sums, matching their
        ' display formats.
        txtSumOxPxn.Text = Format(0, "0.00")
        txtTsumPxn.Text = Format(0, "0.000")
        txtM1sumPxn.Text = Format(0, "0.000")
        txtM2sumPxn.Text = Format(0, "0.000")
        txtSumminPxn.Text = Format(0, "0.000")
        txtGroupPxn.Text = "non"
        txtSortPxn.Text = "non"
        rtbFormulaPxn.Clear()

        btnClearPxn.Enabled = False

    End Sub

#End Region

#Region "Расчет формулы - Mica"

    'ввод Oxides
    Private Sub AcceptDataMic()
        Dim OXname As String = ""
        Dim OXval As String = ""
        Dim OXvalNUM As Single = 0
        Dim RowIndex As Integer
        ' OxSum holds the oxide total before the oxygen correction, and Osum holds it after the
        ' correction.
        Dim OxSum As Single = 0.0#
        Dim Osum As Single = 0.0#

        modCalcOption.SetOxZero()

        For RowIndex = 0 To dgvOxidesMic.RowCount - 1
            OXname = dgvOxidesMic.Rows(RowIndex).Cells(0).Value
            OXval = dgvOxidesMic.Rows(RowIndex).Cells(1).Value

            If OXval = "" Then OXval = "0"
            OXvalNUM = CSng(OXval)

            modCalcOption.SetOxValue(OXname, OXvalNUM)
        Next

        'пересчет li
        If Me.cbxCalcLi.Checked = True Then
            ' Li is estimated only when cbxCalcLi is checked, and the chosen radio button picks
            ' the formula. With neither button checked, lic keeps the value read from the grid.
            If rbTrioc.Checked = True Then
                ' trioctra
                modCalcOption.lic = (0.287 * modCalcOption.sic) - 9.552
                ' Trioctahedral case: sic 40 gives 0.287*40 - 9.552 = 1.928, while sic 30 gives
                ' -0.942, which is clamped to 0.
                If modCalcOption.lic <= 0 Then modCalcOption.lic = 0
            ElseIf rbDioc.Checked = True Then
                'dioctra
                modCalcOption.lic = (0.31134 * modCalcOption.fc) - (0.075895)
                ' Dioctahedral case from fc: fc 1 gives 0.31134 - 0.075895 = 0.235445, while fc 0
                ' gives a negative value that is clamped to 0.
                If modCalcOption.lic <= 0 Then modCalcOption.lic = 0
            End If

            ' The estimate overwrites any Li typed in and is written back to row 20 as text, so
            ' the grid needs at least 21 rows and the next Accept reads the same rounded value.
            dgvOxidesMic.Rows(20).Cells(1).Value = Format(modCalcOption.lic, "0.000")
        End If

        ' lic is set before SumOx is called, so the estimated value is in place when the sum is
        ' taken.
        modCalcOption.SumOx()
        OxSum = modCalcOption.totalc
        txtSumOxMic.Text = Format(OxSum, "0.00")

        ' The correction is negative: fc 1.0 and clc 0.5 give -(0.42105 + 0.1127) = -0.53375. It
        ' is stored in modMicCalc.totOmc rather than in a local like the garnet deltaO.
        modMicCalc.totOmc = -((modCalcOption.fc * 0.42105) + (modCalcOption.clc * 0.2254))

        ' Osum is the corrected total, e.g. totalc 100 with the correction above gives 99.46625,
        ' shown as "99.47".
        Osum = modCalcOption.totalc + modMicCalc.totOmc
        txtSumOMic.Text = Format(modMicCalc.totOmc, "0.00")

        txtTotalMic.Text = Format(Osum, "0.00")

        ' Tested on the uncorrected oxide total, so a sample with only F can still enable Clear.
        If OxSum > 0 Then
            btnClearMic.Enabled = True
        End If

    End Sub

    'чистка
    Private Sub ClearDataMic()
        Dim elIndex As Integer
        Dim tIndex As Integer
        Dim mIndex As Integer
        Dim iIndex As Integer
        Dim aIndex As Integer
        Dim minIndex As Integer
        Dim modIndex As Integer

        ' Only column 1 is reset; oxide names in column 0 stay, so AcceptDataMic can still key
        ' values by name afterwards.
        For elIndex = 0 To dgvOxidesMic.RowCount - 1
            dgvOxidesMic.Rows(elIndex).Cells(1).Value = "0"
        Next

        For tIndex = 0 To dgvTposMic.RowCount - 1
            dgvTposMic.Rows(tIndex).Cells(1).Value = 0
        Next

        For mIndex = 0 To dgvMposMic.RowCount - 1
            dgvMposMic.Rows(mIndex).Cells(1).Value = 0
        Next

        For iIndex = 0 To dgvIposMic.RowCount - 1
            dgvIposMic.Rows(iIndex).Cells(1).Value = 0
        Next

        For aIndex = 0 To dgvAposMic.RowCount - 1
            dgvAposMic.Rows(aIndex).Cells(1).Value = 0
        Next

        For minIndex = 0 To dgvMinalMic.RowCount - 1
            dgvMinalMic.Rows(minIndex).Cells(1).Value = 0
        Next

        For modIndex = 0 To dgvModMic.RowCount - 1
            dgvModMic.Rows(modIndex).Cells(1).Value = 0
        Next

        txtSumOxMic.Text = Format(0, "0.00")
        txtTsumMic.Text = Format(0, "0.000")
        txtMsumMic.Text = Format(0, "0.000")
        txtIsumMic.Text = Format(0, "0.000")
        txtAsumMic.Text = Format(0, "0.000")
        txtSumMinalMic.Text = Format(0, "0.000")
        ' The O-correction and total boxes reset with format "0", unlike the "0.00" used when
        ' Accept fills them.
        txtSumOMic.Text = Format(0, "0")
        txtTotalMic.Text = Format(0, "0")
        lblSingMic.Text = "-"
        lblTypeMic.Text = "-"
        txtGroupMic.Text = "non"
        txtSortMic.Text = "non"
        rtbFormulaMic.Clear()

        btnClearMic.Enabled = False

    End Sub

#End Region

#Region "Расчет формулы - Grt"

    'ввод Oxides
    Private Sub AcceptDataGrt()
        Dim OXname As String = ""
        Dim OXval As String = ""
        Dim OXvalNUM As Single = 0
        Dim RowIndex As Integer
        Dim Osum As Single
        Dim deltaO As Single

        ' Garnet follows the mica path without the Li estimate, keeping its oxygen correction in
        ' the local deltaO.
        modCalcOption.SetOxZero()

        For RowIndex = 0 To dgvOxidesGrt.RowCount - 1
            OXname = dgvOxidesGrt.Rows(RowIndex).Cells(0).Value
            OXval = dgvOxidesGrt.Rows(RowIndex).Cells(1).Value

            If OXval = "" Then OXval = "0"
            OXvalNUM = CSng(OXval)

            modCalcOption.SetOxValue(OXname, OXvalNUM)
        Next

        modCalcOption.SumOx()
        txtSumOxGrt.Text = Format(modCalcOption.totalc, "0.00")

        ' The same F and Cl factors as the mica panel: fc 2 and clc 0 give deltaO = -0.8421.
        deltaO = -((modCalcOption.fc * 0.42105) + (modCalcOption.clc * 0.2254))

        ' totalc 99.5 with deltaO -0.8421 gives Osum 98.6579, shown as "98.66".
        Osum = modCalcOption.totalc + deltaO
        txtDeltaOGrt.Text = Format(deltaO, "0.00")

        txtTotalGrt.Text = Format(Osum, "0.00")

        ' As in the other panels, the button depends on the uncorrected totalc, not on Osum.
        If modCalcOption.totalc > 0 Then
            btnClearGrt.Enabled = True
        End If

    End Sub

    'чистка
    Private Sub ClearDataGrt()
        Dim elIndex As Integer
        Dim xIndex As Integer
        Dim yIndex As Integer
        Dim zIndex As Integer
        Dim fIndex As Integer
        Dim minIndex As Integer
        Dim modIndex As Integer
        Dim paIndex As Integer

        ' Oxide cells take the text "0"; the seven position, minal, mod and parameter grids take
        ' numeric 0.
        For elIndex = 0 To dgvOxidesGrt.RowCount - 1
            dgvOxidesGrt.Rows(elIndex).Cells(1).Value = "0"
        Next

        For xIndex = 0 To dgvPosXGrt.RowCount - 1
            dgvPosXGrt.Rows(xIndex).Cells(1).Value = 0
        Next

        For yIndex = 0 To dgvPosYGrt.RowCount - 1
            dgvPosYGrt.Rows(yIndex).Cells(1).Value = 0
        Next

        For zIndex = 0 To dgvPosZGrt.RowCount - 1
            dgvPosZGrt.Rows(zIndex).Cells(1).Value = 0
        Next

        For fIndex = 0 To dgvPosFGrt.RowCount - 1
            dgvPosFGrt.Rows(fIndex).Cells(1).Value = 0
        Next

        For minIndex = 0 To dgvMinalGrt.RowCount - 1
            dgvMinalGrt.Rows(minIndex).Cells(1).Value = 0
        Next

        For modIndex = 0 To dgvModGrt.RowCount - 1
            dgvModGrt.Rows(modIndex).Cells(1).Value = 0
        Next

        For paIndex = 0 To dgvParamGrt.RowCount - 1
            dgvParamGrt.Rows(paIndex).Cells(1).Value = 0
        Next

        txtSumOxGrt.Text = Format(0, "0.00")
        txtXsumGrt.Text = Format(0, "0.000")
        txtYsumGrt.Text = Format(0, "0.000")
        txtZsumGrt.Text = Format(0, "0.000")
        ' The F-site sum resets with format "0", while the other site sums use "0.000".
        txtFsumGrt.Text = Format(0, "0")
        txtSumMinGrt.Text = Format(0, "0.000")
        txtGroupGrt.Text = "non"
        txtSortGrt.Text = "non"
        txtDeltaOGrt.Text = Format(0, "0")
        txtTotalGrt.Text = Format(0, "0")
        rtbFormulaGrt.Clear()

        btnClearGrt.Enabled = False

    End Sub

#End Region

#Region "Расчет формулы - Fsp"

    'ввод Oxides
    Private Sub AcceptDataFs()
        Dim OXname As String = ""
        Dim OXval As String = ""
        Dim OXvalNUM As Single = 0
        Dim RowIndex As Integer

        ' The feldspar path is the plain one: reset, load the rows, sum, show the total, with no
        ' correction or parameters.
        modCalcOption.SetOxZero()

        For RowIndex = 0 To dgvOxidesFs.RowCount - 1
            OXname = dgvOxidesFs.Rows(RowIndex).Cells(0).Value
            OXval = dgvOxidesFs.Rows(RowIndex).Cells(1).Value

            If OXval = "" Then OXval = "0"
            OXvalNUM = CSng(OXval)

            modCalcOption.SetOxValue(OXname, OXvalNUM)
        Next

        ' The totalc shown here is the only value this method exposes; later calculation steps
        ' must read it from modCalcOption.
        modCalcOption.SumOx()
        txtSumOxFs.Text = Format(modCalcOption.totalc, "0.00")

        If modCalcOption.totalc > 0 Then
            btnClearFs.Enabled = True
        End If

    End Sub

    'чистка
    Private Sub ClearDataFs()
        Dim elIndex As Integer
        Dim p1Index As Integer
        Dim p2Index As Integer
        Dim minIndex As Integer
        Dim modIndex As Integer

        ' Clears the oxide inputs and the two position, minal and mod result grids of the feldspar
        ' panel.
        For elIndex = 0 To dgvOxidesFs.RowCount - 1
            dgvOxidesFs.Rows(elIndex).Cells(1).Value = "0"
        Next

        For p1Index = 0 To dgvP1posFs.RowCount - 1
            dgvP1posFs.Rows(p1Index).Cells(1).Value = 0
        Next

        For p2Index = 0 To dgvP2posFs.RowCount - 1
            dgvP2posFs.Rows(p2Index).Cells(1).Value = 0
        Next

        For minIndex = 0 To dgvMinalFs.RowCount - 1
            dgvMinalFs.Rows(minIndex).Cells(1).Value = 0
        Next

        For modIndex = 0 To dgvModFs.RowCount - 1
            dgvModFs.Rows(modIndex).Cells(1).Value = 0
        Next

        txtSumOxFs.Text = Format(0, "0.00")
        txtP1sumFs.Text = Format(0, "0.000")
        txtP2sumFs.Text = Format(0, "0.000")
        txtSumMinFs.Text = Format(0, "0.000")
        txtGroupFs.Text = "non"
        txtSortFs.Text = "non"
        rtbFormulaFs.Clear()

        ' Left disabled until AcceptDataFs sees a positive total.
        btnClearFs.Enabled = False

    End Sub

#End Region

End Class
