''' <summary>
''' Checks the feldspar tab. Each test types oxides into dgvOxidesFs through CalcFs and presses
''' Calc. It then reads the two site grids, the end-member and mole-fraction grids, the formula, and
''' the group and name boxes, which hold Russian names. Ideal compositions are used so every site
''' number comes out whole.
''' </summary>
Public Class FeldsparTests

    ' Ideal K-feldspar KAlSi3O8, wt.% from its formula.
    Private ReadOnly KFeldspar As Object() = {"SiO2", "64,7619", "Al2O3", "18,3165", "K2O", "16,9215"}

    Private Sub CalcFs(ByVal f As Form1, ByVal oxides() As Object)
        Calc(f, f.tbFs, f.dgvOxidesFs, f.btnCalcFs, oxides)
    End Sub

    <Fact>
    Sub CalcGivesAlbiteThenAnorthiteSitesEndMembersFormulaAndName()
        WithForm(Sub(f)
                     ' Ideal albite NaAlSi3O8.
                     CalcFs(f, {"SiO2", "68,7403", "Al2O3", "19,4417", "Na2O", "11,818"})
                     ' Albite gives Na 1 in the first site, Al 1 and Si 3 in the second, and 100 %
                     ' albite.
                     Assert.Equal(1, Cell(f.dgvP1posFs, "Na"), 3)
                     Assert.Equal(1, Cell(f.dgvP2posFs, "Al"), 3)
                     Assert.Equal(3, Cell(f.dgvP2posFs, "Si"), 3)
                     Assert.Equal(100, Cell(f.dgvMinalFs, "Alb."), 3)
                     Assert.Equal(1, Cell(f.dgvModFs, "XNa"), 3)
                     Assert.Equal("[Na1,000]1,0(Al1,000Si3,000)4,0O8", f.rtbFormulaFs.Text)
                     Assert.Equal("Плагиоклазы", f.txtGroupFs.Text)
                     Assert.Equal("Альбит", f.txtSortFs.Text)
                     ' Ideal anorthite CaAl2Si2O8 on the same form: the formula box holds only the new formula.
                     CalcFs(f, {"SiO2", "43,1939", "Al2O3", "36,6494", "Na2O", "0", "CaO", "20,1567"})
                     Assert.Equal(100, Cell(f.dgvMinalFs, "Anort."), 3)
                     Assert.Equal("[Ca1,000]1,0(Al2,000Si2,000)4,0O8", f.rtbFormulaFs.Text)
                     Assert.Equal("Анортит", f.txtSortFs.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub CrystalSystemOptionTurnsOrthoclaseIntoMicrocline()
        WithForm(Sub(f)
                     CalcFs(f, KFeldspar)
                     Assert.Equal("Калиевые полевые шпаты", f.txtGroupFs.Text)
                     Assert.Equal("Ортоклаз", f.txtSortFs.Text)
                     ' Checking this option and pressing Calc again on the same K-feldspar renames
                     ' orthoclase as microcline.
                     f.rbTricFs.Checked = True
                     f.btnCalcFs.PerformClick()
                     Assert.Equal("Микроклин", f.txtSortFs.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheTab()
        WithForm(Sub(f)
                     CalcFs(f, KFeldspar)
                     f.btnClearFs.PerformClick()
                     AssertEmptied(f.dgvOxidesFs, f.dgvP1posFs, f.dgvP2posFs, f.dgvMinalFs, f.dgvModFs)
                     ' Clear leaves the sums formatted as "0,00" and "0,000" and sets the name to
                     ' "non".
                     Assert.Equal("0,00", f.txtSumOxFs.Text)
                     Assert.Equal("0,000", f.txtP1sumFs.Text)
                     Assert.Equal("", f.rtbFormulaFs.Text)
                     Assert.Equal("non", f.txtSortFs.Text)
                     Assert.False(f.btnClearFs.Enabled)
                 End Sub)
    End Sub

End Class
