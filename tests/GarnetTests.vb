''' <summary>
''' Checks the garnet tab. Each test types oxides into dgvOxidesGrt through CalcGrt and presses
''' Calc. It then reads the X, Y and Z site grids, the end members, the refractive index and cell
''' edge in dgvParamGrt, the formula and the names. The expected numbers come from ideal or
''' hand-built formulas.
''' </summary>
Public Class GarnetTests

    ' Ideal pyrope Mg3Al2Si3O12, wt.% from its formula.
    Private ReadOnly Pyrope As Object() = {"SiO2", "44,7136", "MgO", "29,9938", "Al2O3", "25,2926"}

    Private Sub CalcGrt(ByVal f As Form1, ByVal oxides() As Object)
        Calc(f, f.tbGarnet, f.dgvOxidesGrt, f.btnCalcGrt, oxides)
    End Sub

    <Fact>
    Sub CalcGivesPyropeSitesEndMembersConstantsFormulaAndName()
        WithForm(Sub(f)
                     CalcGrt(f, Pyrope)
                     ' Pyrope Mg3Al2Si3O12 puts Mg 3 in X, Al 2 in Y and Si 3 in Z.
                     Assert.Equal(3, Cell(f.dgvPosXGrt, "Mg"), 3)
                     Assert.Equal(2, Cell(f.dgvPosYGrt, "Al"), 3)
                     Assert.Equal(3, Cell(f.dgvPosZGrt, "Si"), 3)
                     Assert.Equal(100, Cell(f.dgvMinalGrt, "Pyr."), 3)
                     Assert.Equal(1.714, Cell(f.dgvParamGrt, "RI"), 3)
                     Assert.Equal(11.459, Cell(f.dgvParamGrt, "a0"), 3)
                     ' The formula writes X in braces, Y in square brackets and Z in parentheses;
                     ' a zero Mg in Y or Al in Z may appear or be left out.
                     Assert.Matches("^{Mg3,000}3,0\[Al2,000(Mg0,000)?\]2,0\(Si3,000(Al0,000)?\)3,0O12$", f.rtbFormulaGrt.Text)
                     Assert.Equal("ГРАНАТОВ", f.txtGroupGrt.Text)
                     Assert.Equal("Пироп", f.txtSortGrt.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub SecondCalcLeavesOneFormula()
        WithForm(Sub(f)
                     CalcGrt(f, Pyrope)
                     Dim first = f.rtbFormulaGrt.Text
                     ' Pressing Calc again on the same entries must replace the formula, not
                     ' append a second one.
                     f.btnCalcGrt.PerformClick()
                     Assert.Equal(first, f.rtbFormulaGrt.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub AndraditeGetsItsOwnRefractiveIndexAndCell()
        ' Ideal andradite Ca3Fe2Si3O12.
        WithForm(Sub(f)
                     CalcGrt(f, {"SiO2", "35,4708", "CaO", "33,1053", "Fe2O3", "31,424"})
                     Assert.Equal(100, Cell(f.dgvMinalGrt, "Andr."), 2)
                     Assert.Equal(1.887, Cell(f.dgvParamGrt, "RI"), 3)
                     Assert.Equal(12.048, Cell(f.dgvParamGrt, "a0"), 3)
                 End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheTab()
        WithForm(Sub(f)
                     CalcGrt(f, Pyrope)
                     f.btnClearGrt.PerformClick()
                     AssertEmptied(f.dgvOxidesGrt, f.dgvPosXGrt, f.dgvPosYGrt, f.dgvPosZGrt, f.dgvPosFGrt, f.dgvMinalGrt, f.dgvModGrt, f.dgvParamGrt)
                     Assert.Equal("0,00", f.txtSumOxGrt.Text)
                     Assert.Equal("0,000", f.txtXsumGrt.Text)
                     Assert.Equal("0", f.txtTotalGrt.Text)
                     Assert.Equal("", f.rtbFormulaGrt.Text)
                     Assert.Equal("non", f.txtSortGrt.Text)
                     Assert.False(f.btnClearGrt.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub EnteredMn2O3CountsInBothSumsAndStaysOutOfMnO()
        ' {Ca2,8Mn2+0,2}[Al1,4Fe3+0,1Mn3+0,5](Si3)O12 with Fe2O3 given.
        WithForm(Sub(f)
                     ' The sites add up: X holds Ca 2,8 + Mn2+ 0,2 = 3 and Y holds Al 1,4 + Fe3+
                     ' 0,1 + Mn3+ 0,5 = 2, so the entered Mn2O3 stays Mn3+ instead of joining MnO.
                     CalcGrt(f, {"SiO2", "38,3286", "Al2O3", "15,1766", "Fe2O3", "1,6978", "MnO", "3,0168", "Mn2O3", "8,3925", "CaO", "33,3877"})
                     Assert.Equal(3, Cell(f.dgvPosZGrt, "Si"), 3)
                     Assert.Equal(2.8, Cell(f.dgvPosXGrt, "Ca"), 3)
                     Assert.Equal(0.2, Cell(f.dgvPosXGrt, "Mn2+"), 3)
                     Assert.Equal(0.5, Cell(f.dgvPosYGrt, "Mn3+"), 3)
                     ' No Fe2O3 and a little extra Si: with Mn2O3's oxygen counted the cations fall short, so nothing is estimated.
                     CalcGrt(f, {"SiO2", "38,7228", "Al2O3", "16,3191", "Fe2O3", "0", "MnO", "3,0276", "Mn2O3", "8,4227", "CaO", "33,5077"})
                     ' The expected values are the ideal ones scaled by 8 / 8,02: 0,5 gives ≈
                     ' 0,499 and 0,2 gives ≈ 0,1995, compared to 2 places.
                     Assert.Equal(0.5 * 8 / 8.02, Cell(f.dgvPosYGrt, "Mn3+"), 2)
                     Assert.Equal(0.2 * 8 / 8.02, Cell(f.dgvPosXGrt, "Mn2+"), 2)
                 End Sub)
    End Sub

    <Fact>
    Sub MgPairsTheSiInYWhenAllOfItFits()
        ' {Ca3,05}[Al1,8Si0,1Mg0,05](Si3)O12: less Mg than Si in Y, and room for it.
        WithForm(Sub(f)
                     CalcGrt(f, {"SiO2", "41,2925", "Al2O3", "20,3435", "MgO", "0,4468", "CaO", "37,9172"})
                     ' The 0,05 Mg goes to Y beside the Si there, leaving none in X.
                     Assert.Equal(0.05, Cell(f.dgvPosYGrt, "Mg"), 3)
                     Assert.Equal(0, Cell(f.dgvPosXGrt, "Mg"), 3)
                 End Sub)
    End Sub

End Class
