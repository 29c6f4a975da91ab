''' <summary>
''' Checks the pyroxene tab. Each test types oxides into dgvOxidesPxn through CalcPxn and presses
''' Calc. It then reads the T, M1 and M2 site grids, the end members, the mole fractions, the
''' formula and the names. Where a test calculates twice, oxides from the first run are typed again
''' as 0 so they do not carry over.
''' </summary>
Public Class PyroxeneTests

    ' Diopside CaMgSi2O6, wt.% from its formula with CaO a hair short of 50 % Woll, the wollastonite bound.
    Private ReadOnly Diopside As Object() = {"SiO2", "55,4922", "MgO", "18,612", "CaO", "25,89"}

    Private Sub CalcPxn(ByVal f As Form1, ByVal oxides() As Object)
        Calc(f, f.tbPxn, f.dgvOxidesPxn, f.btnCalcPxn, oxides)
    End Sub

    <Fact>
    Sub CalcGivesDiopsideSitesEndMembersFormulaAndName()
        WithForm(Sub(f)
                     CalcPxn(f, Diopside)
                     ' Diopside puts Si 2 in T, Mg 1 in M1 and Ca 1 in M2, split evenly between
                     ' wollastonite and enstatite.
                     Assert.Equal(2, Cell(f.dgvTposPxn, "Si"), 3)
                     Assert.Equal(1, Cell(f.dgvM1posPxn, "Mg"), 3)
                     Assert.Equal(1, Cell(f.dgvM2posPxn, "Ca"), 3)
                     ' Fewer places are compared, because CaO is typed just short of the ideal.
                     Assert.Equal(50, Cell(f.dgvMinalPxn, "Woll"), 1)
                     Assert.Equal(50, Cell(f.dgvMinalPxn, "Enst"), 1)
                     Assert.Equal(0.5, Cell(f.dgvModPxn, "X(Mg)"), 2)
                     Assert.Equal(0.5, Cell(f.dgvModPxn, "X(Ca)"), 2)
                     Assert.Equal("100,00", f.txtSumminPxn.Text)
                     ' Braces hold M2, square brackets M1 and parentheses T; a zero Mg in M2 may
                     ' appear or be left out.
                     Assert.Matches("^{Ca1,000(Mg0,000)?}1,0\[Mg1,000\]1,0\(Si2,000\)2,0O6$", f.rtbFormulaPxn.Text)
                     Assert.Equal("Ca-Mg-Fe пироксены", f.txtGroupPxn.Text)
                     Assert.Equal("Диопсид", f.txtSortPxn.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub ScReachesM1()
        WithForm(Sub(f)
                     CalcPxn(f, {"SiO2", "55,4922", "MgO", "18,612", "CaO", "25,8958", "Sc2O3", "1"})
                     ' Sc is compared relative to Si, so the check holds whatever factor the
                     ' formula is scaled by.
                     Assert.Equal(0.0157, Cell(f.dgvM1posPxn, "Sc") / Cell(f.dgvTposPxn, "Si"), 4)
                     Assert.Contains("Sc", f.rtbFormulaPxn.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub TheFourMoleFractionsAddUpToOne()
        WithForm(Sub(f)
                     CalcPxn(f, {"SiO2", "50,5", "TiO2", "0,8", "Al2O3", "3,5", "Fe2O3", "1,5", "FeO", "8,2", "MnO", "0,3", "MgO", "14,5",
                                 "CaO", "20,1", "Na2O", "0,5"})
                     ' For a mixed analysis with both Fe2O3 and FeO given, X(Fe), X(Mn), X(Mg) and
                     ' X(Ca) must sum to 1 to 5 places.
                     Assert.Equal(1, {"X(Fe)", "X(Mn)", "X(Mg)", "X(Ca)"}.Sum(Function(x) Cell(f.dgvModPxn, x)), 5)
                 End Sub)
    End Sub

    <Fact>
    Sub NaPyroxeneWithAlButNoFe3EndMembersAddUpTo100()
        ' Omphacite Na0.5Ca0.5Mg0.5Al0.5Si2O6 with a little extra SiO2, so no Fe3+ is estimated.
        WithForm(Sub(f)
                     CalcPxn(f, {"SiO2", "58", "Al2O3", "12,1763", "MgO", "9,6263", "CaO", "13,3936", "Na2O", "7,4015"})
                     Assert.Equal("Омфацит", f.txtSortPxn.Text)
                     ' No Fe3+ means no aegirine, yet jadeite, aegirine and CMF together must
                     ' still reach 100.
                     Assert.Equal(0, Cell(f.dgvMinalPxn, "Aeg"))
                     Assert.Equal(100, {"Jad", "Aeg", "CMF"}.Sum(Function(x) Cell(f.dgvMinalPxn, x)), 3)
                 End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheTab()
        WithForm(Sub(f)
                     CalcPxn(f, Diopside)
                     f.btnClearPxn.PerformClick()
                     AssertEmptied(f.dgvOxidesPxn, f.dgvTposPxn, f.dgvM1posPxn, f.dgvM2posPxn, f.dgvMinalPxn, f.dgvModPxn, f.dgvIndPxn)
                     Assert.Equal("0,00", f.txtSumOxPxn.Text)
                     Assert.Equal("0,000", f.txtM1sumPxn.Text)
                     Assert.Equal("", f.rtbFormulaPxn.Text)
                     Assert.Equal("non", f.txtSortPxn.Text)
                     Assert.False(f.btnClearPxn.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub NoFe3IsEstimatedBeyondTheIron()
        WithForm(Sub(f)
                     ' Spodumene LiAlSi2O6: Li's charge balances it.
                     CalcPxn(f, {"SiO2", "64,5755", "Al2O3", "27,3957", "Li2O", "8,0288"})
                     ' Li's charge balances spodumene, so no Fe3+ is made up and Al 1 sits in M1
                     ' as Al(VI).
                     Assert.Equal(0, Cell(f.dgvM1posPxn, "Fe3+"), 3)
                     Assert.Equal(1, Cell(f.dgvM1posPxn, "Al(VI)"), 3)
                     ' Ca(Mg1,04)Si1,98O6 lacks charge but has no iron to give it.
                     CalcPxn(f, {"SiO2", "54,8333", "Al2O3", "0", "Li2O", "0", "MgO", "19,3199", "CaO", "25,8468"})
                     Assert.Equal(0, Cell(f.dgvTposPxn, "Fe3+") + Cell(f.dgvM1posPxn, "Fe3+"), 3)
                 End Sub)
    End Sub

End Class
