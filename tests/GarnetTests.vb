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
                     Assert.Equal(3, Cell(f.dgvPosXGrt, "Mg"), 3)
                     Assert.Equal(2, Cell(f.dgvPosYGrt, "Al"), 3)
                     Assert.Equal(3, Cell(f.dgvPosZGrt, "Si"), 3)
                     Assert.Equal(100, Cell(f.dgvMinalGrt, "Pyr."), 3)
                     Assert.Equal(1.714, Cell(f.dgvParamGrt, "RI"), 3)
                     Assert.Equal(11.459, Cell(f.dgvParamGrt, "a0"), 3)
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

End Class
