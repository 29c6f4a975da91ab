' Builds the displayed structural formulas for garnet, feldspar and an arbitrary mineral by
' reading per-site values from grid column 1 and passing each to ShowElement in a fixed printed
' order. The garnet and feldspar methods clear their rich text box first, then wrap each site
' between bracket tokens; each closing token carries the site total read from a text box. Element
' values that are zero or negative are skipped, so only present cations appear. The grids must
' already hold computed values and have at least the row counts indexed here: X 6, Y 12, Z 3, F 4,
' the feldspar grids 8 and 4, and formula units 22.
Partial Public Class Form1

    ''' <summary>
    ''' Writes the garnet formula as four groups in sequence: X cations in braces, Y in square
    ''' brackets, Z in parentheses, then either an anion group in parentheses or a bare oxygen term.
    ''' Each opening symbol is sent with value 0 and a third argument of 0. Each closing symbol is
    ''' sent with the site sum and frmSum, so sums are formatted apart from element amounts.
    ''' </summary>
    Private Sub ShowFormulaGrt()
        ' Clearing first makes each call replace the previous garnet formula rather than append to
        ' it.
        rtbFormulaGrt.Clear()

        ShowElement(rtbFormulaGrt, "{", 0.0, 0, "-")
        Dim XSum As Single
        Dim Xgrt As Single
        ' Rows are read out of index order, so the printed order is Fe2+, Mn, Ca, Mg, Y, Na. If
        ' row 4 = 1.8, row 1 = 1.2 and the rest are 0, only Fe and Mg appear. A cell holding
        ' Nothing converts to 0 and is skipped.
        Xgrt = CType(dgvPosXGrt.Rows(4).Cells(1).Value, Single)
        If Xgrt > 0 Then ShowElement(rtbFormulaGrt, "Fe", Xgrt, frmEl, "2+")
        Xgrt = CType(dgvPosXGrt.Rows(3).Cells(1).Value, Single)
        If Xgrt > 0 Then ShowElement(rtbFormulaGrt, "Mn", Xgrt, frmEl, "-")
        Xgrt = CType(dgvPosXGrt.Rows(2).Cells(1).Value, Single)
        If Xgrt > 0 Then ShowElement(rtbFormulaGrt, "Ca", Xgrt, frmEl, "-")
        Xgrt = CType(dgvPosXGrt.Rows(1).Cells(1).Value, Single)
        If Xgrt > 0 Then ShowElement(rtbFormulaGrt, "Mg", Xgrt, frmEl, "-")
        Xgrt = CType(dgvPosXGrt.Rows(5).Cells(1).Value, Single)
        If Xgrt > 0 Then ShowElement(rtbFormulaGrt, "Y", Xgrt, frmEl, "-")
        Xgrt = CType(dgvPosXGrt.Rows(0).Cells(1).Value, Single)
        If Xgrt > 0 Then ShowElement(rtbFormulaGrt, "Na", Xgrt, frmEl, "-")
        ' CSng throws if the text box holds non-numeric text, so the site sums must be filled
        ' before this runs.
        XSum = CSng(txtXsumGrt.Text)
        ShowElement(rtbFormulaGrt, "}", XSum, frmSum, "-")
        ShowElement(rtbFormulaGrt, "[", 0.0, 0, "-")
        Dim YSum As Single
        Dim Ygrt As Single
        ' Mg and Fe2+ sit in rows 0 and 7 but are printed last in the Y group, after Sn.
        Ygrt = CType(dgvPosYGrt.Rows(1).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Al", Ygrt, frmEl, "-")
        ' Fe and Mn get "3+" here, which tells them apart from the "2+" iron of the X group and of
        ' Y row 7.
        Ygrt = CType(dgvPosYGrt.Rows(8).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Fe", Ygrt, frmEl, "3+")
        Ygrt = CType(dgvPosYGrt.Rows(9).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Mn", Ygrt, frmEl, "3+")
        Ygrt = CType(dgvPosYGrt.Rows(5).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "V", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(6).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Cr", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(3).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Sc", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(4).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Ti", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(10).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Zr", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(2).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Si", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(11).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Sn", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(0).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Mg", Ygrt, frmEl, "-")
        Ygrt = CType(dgvPosYGrt.Rows(7).Cells(1).Value, Single)
        If Ygrt > 0 Then ShowElement(rtbFormulaGrt, "Fe", Ygrt, frmEl, "2+")
        YSum = CSng(txtYsumGrt.Text)
        ShowElement(rtbFormulaGrt, "]", YSum, frmSum, "-")
        ShowElement(rtbFormulaGrt, "(", 0.0, 0, "-")
        Dim ZSum As Single
        Dim Zgrt As Single
        Zgrt = CType(dgvPosZGrt.Rows(0).Cells(1).Value, Single)
        If Zgrt > 0 Then ShowElement(rtbFormulaGrt, "Si", Zgrt, frmEl, "-")
        Zgrt = CType(dgvPosZGrt.Rows(1).Cells(1).Value, Single)
        If Zgrt > 0 Then ShowElement(rtbFormulaGrt, "Al", Zgrt, frmEl, "-")
        Zgrt = CType(dgvPosZGrt.Rows(2).Cells(1).Value, Single)
        If Zgrt > 0 Then ShowElement(rtbFormulaGrt, "Fe", Zgrt, frmEl, "3+")
        ZSum = CSng(txtZsumGrt.Text)
        ShowElement(rtbFormulaGrt, ")", ZSum, frmSum, "-")
        ' The anion group is printed only when fwgr, clwgr and ohwgr add up to a positive value.
        ' Otherwise only the oxygen row is shown.
        If fwgr + clwgr + ohwgr > 0 Then
            ShowElement(rtbFormulaGrt, "(", 0.0, 0, "-")
            Dim FSum As Single
            Dim Fgrt As Single
            Fgrt = CType(dgvPosFGrt.Rows(0).Cells(1).Value, Single)
            If Fgrt > 0 Then ShowElement(rtbFormulaGrt, "F", Fgrt, frmEl, "-")
            Fgrt = CType(dgvPosFGrt.Rows(1).Cells(1).Value, Single)
            If Fgrt > 0 Then ShowElement(rtbFormulaGrt, "Cl", Fgrt, frmEl, "-")
            Fgrt = CType(dgvPosFGrt.Rows(2).Cells(1).Value, Single)
            If Fgrt > 0 Then ShowElement(rtbFormulaGrt, "OH", Fgrt, frmEl, "-")
            Fgrt = CType(dgvPosFGrt.Rows(3).Cells(1).Value, Single)
            If Fgrt > 0 Then ShowElement(rtbFormulaGrt, "O", Fgrt, frmEl, "-")
            FSum = CSng(txtFsumGrt.Text)
            ShowElement(rtbFormulaGrt, ")", FSum, frmSum, "-")
        Else
            ' Without F, Cl or OH, oxygen from row 3 is shown without the > 0 test and with 0 as
            ' the third argument instead of frmEl.
            Dim Fgrt As Single
            Fgrt = CType(dgvPosFGrt.Rows(3).Cells(1).Value, Single)
            ShowElement(rtbFormulaGrt, "O", Fgrt, 0, "-")
        End If

    End Sub

    ''' <summary>
    ''' Writes the feldspar formula as first-site cations in square brackets, second-site cations in
    ''' parentheses, then a fixed oxygen term. Grid rows are read in index order, so the printed
    ''' order matches the grid.
    ''' </summary>
    Private Sub ShowFormulaFs()
        rtbFormulaFs.Clear()

        ShowElement(rtbFormulaFs, "[", 0.0, 0, "-")
        Dim P1Sum As Single
        Dim P1 As Single
        P1 = CType(dgvP1posFs.Rows(0).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Na", P1, frmEl, "-")
        P1 = CType(dgvP1posFs.Rows(1).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "K", P1, frmEl, "-")
        P1 = CType(dgvP1posFs.Rows(2).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Ca", P1, frmEl, "-")
        P1 = CType(dgvP1posFs.Rows(3).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Ba", P1, frmEl, "-")
        P1 = CType(dgvP1posFs.Rows(4).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Sr", P1, frmEl, "-")
        P1 = CType(dgvP1posFs.Rows(5).Cells(1).Value, Single)
        ' In feldspar, Fe in the first site carries "2+" while Fe in the second site is printed as
        ' "3+".
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Fe", P1, frmEl, "2+")
        P1 = CType(dgvP1posFs.Rows(6).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Mn", P1, frmEl, "-")
        P1 = CType(dgvP1posFs.Rows(7).Cells(1).Value, Single)
        If P1 > 0 Then ShowElement(rtbFormulaFs, "Mg", P1, frmEl, "-")
        P1Sum = CSng(txtP1sumFs.Text)
        ShowElement(rtbFormulaFs, "]", P1Sum, frmSum, "-")
        ShowElement(rtbFormulaFs, "(", 0.0, 0, "-")
        Dim P2Sum As Single
        Dim P2 As Single
        P2 = CType(dgvP2posFs.Rows(0).Cells(1).Value, Single)
        If P2 > 0 Then ShowElement(rtbFormulaFs, "Al", P2, frmEl, "-")
        P2 = CType(dgvP2posFs.Rows(1).Cells(1).Value, Single)
        If P2 > 0 Then ShowElement(rtbFormulaFs, "Ti", P2, frmEl, "-")
        P2 = CType(dgvP2posFs.Rows(2).Cells(1).Value, Single)
        If P2 > 0 Then ShowElement(rtbFormulaFs, "Fe", P2, frmEl, "3+")
        P2 = CType(dgvP2posFs.Rows(3).Cells(1).Value, Single)
        If P2 > 0 Then ShowElement(rtbFormulaFs, "Si", P2, frmEl, "-")
        ' As in the garnet method, site totals come from text boxes through CSng and are printed
        ' with the closing symbol.
        P2Sum = CSng(txtP2sumFs.Text)
        ShowElement(rtbFormulaFs, ")", P2Sum, frmSum, "-")
        ' The oxygen count is the constant 8 rather than a grid value, so it appears even when
        ' every cation cell is zero.
        ShowElement(rtbFormulaFs, "O", 8, 0, "-")

    End Sub

    ''' <summary>
    ''' Writes a bracket-free formula for any mineral from one grid of formula units, rows 0 to 21.
    ''' The printed order is Na, K, Ca, Ba, Sr, Mg, Mn, Zn, Ni, Fe2+, Fe3+, Cr, Ti, Al, Si, P, C, S,
    ''' O, F, Cl, OH. Each element is shown only when its value is positive.
    ''' </summary>
    Private Sub ShowFormulaAny()

        Dim AnyEl As Single
        ' Grid order runs largely opposite to printed order: Na and K come from rows 13 and 14,
        ' while Si in row 0 is printed near the end.
        AnyEl = CType(dgvFormUnits.Rows(13).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Na", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(14).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "K", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(10).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Ca", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(11).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Ba", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(12).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Sr", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(9).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Mg", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(8).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Mn", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(6).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Zn", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(7).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Ni", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(5).Cells(1).Value, Single)
        ' Rows 5 and 4 both map to Fe and are told apart only by the "2+" and "3+" argument.
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Fe", AnyEl, frmEl, "2+")
        AnyEl = CType(dgvFormUnits.Rows(4).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Fe", AnyEl, frmEl, "3+")
        AnyEl = CType(dgvFormUnits.Rows(3).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Cr", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(1).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Ti", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(2).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Al", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(0).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Si", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(15).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "P", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(16).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "C", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(17).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "S", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(21).Cells(1).Value, Single)
        ' Oxygen from row 21 is printed before the anions in rows 18 to 20. It uses 0 instead of
        ' frmEl, as the garnet oxygen-only term does.
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "O", AnyEl, 0, "-")
        AnyEl = CType(dgvFormUnits.Rows(18).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "F", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(19).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "Cl", AnyEl, frmEl, "-")
        AnyEl = CType(dgvFormUnits.Rows(20).Cells(1).Value, Single)
        If AnyEl > 0 Then ShowElement(rtbFormulaAny, "OH", AnyEl, frmEl, "-")

    End Sub

End Class
