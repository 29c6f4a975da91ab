Public Class MicaTests

    ' Phlogopite KMg3AlSi3O10(OH)2, wt.% from its formula with MgO a hair over, off the Mg - Li = 3 bound.
    Private ReadOnly Phlogopite As Object() = {"SiO2", "43,1992", "MgO", "29", "Al2O3", "12,218", "K2O", "11,2874"}

    Private Sub CalcMic(ByVal f As Form1, ByVal oxides() As Object)
        Calc(f, f.tbMica, f.dgvOxidesMic, f.btnCalcMic, oxides)
    End Sub

    <Fact>
    Sub CalcGivesPhlogopiteSitesEndMembersFormulaAndName()
        WithForm(Sub(f)
                     CalcMic(f, Phlogopite)
                     ' The comparison is to 2 places only, because MgO is typed slightly above the
                     ' ideal.
                     Assert.Equal(3, Cell(f.dgvTposMic, "Si"), 2)
                     Assert.Equal(1, Cell(f.dgvTposMic, "Al(IV)"), 2)
                     Assert.Equal(3, Cell(f.dgvMposMic, "Mg"), 2)
                     Assert.Equal(1, Cell(f.dgvIposMic, "K"), 2)
                     ' OH reads 2 although no water is typed.
                     Assert.Equal(2, Cell(f.dgvAposMic, "OH"), 3)
                     Assert.Equal(100, Cell(f.dgvMinalMic, "Phl"), 2)
                     Assert.Equal(0, Cell(f.dgvMinalMic, "Ann"), 2)
                     ' 43,1992 + 29 + 12,218 + 11,2874 = 95,7046, shown as "95,70".
                     Assert.Equal("95,70", f.txtSumOxMic.Text)
                     ' Each \d lets the last digit vary with the extra MgO.
                     Assert.Matches("^{K1,00\d}1,0\[Mg3,00\d\]3,0\(Si2,99\dAlIV1,00\d\)4,0O10\(OH2,000\)2,0$", f.rtbFormulaMic.Text)
                     Assert.Equal("Триоктаэдрические", f.lblSingMic.Text)
                     Assert.Equal("Истинные слюды", f.lblTypeMic.Text)
                     Assert.Equal("Флогопит-аннитовая серия", f.txtGroupMic.Text)
                     Assert.Equal("флогопит", f.txtSortMic.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub LiIsEstimatedFromSiO2ForTriocAndFromFForDioc()
        WithForm(Sub(f)
                     f.cbxCalcLi.Checked = True
                     CalcMic(f, {"SiO2", "40", "Al2O3", "20", "FeO", "15", "K2O", "10", "F", "2"})
                     ' The estimated Li2O is written back into the oxide grid. Checking rbDioc and
                     ' recalculating gives a different estimate from the same entries.
                     Assert.Equal("1,928", Row(f.dgvOxidesMic, "Li2O").Cells(1).Value)
                     Assert.True(Cell(f.dgvMposMic, "Li") > 0)
                     f.rbDioc.Checked = True
                     f.btnCalcMic.PerformClick()
                     Assert.Equal("0,547", Row(f.dgvOxidesMic, "Li2O").Cells(1).Value)
                 End Sub)
    End Sub

    <Fact>
    Sub Fe3OptionLeavesChargeBalancedBiotiteFerrous()
        WithForm(Sub(f)
                     f.cbxCalcFe.Checked = True
                     CalcMic(f, {"SiO2", "36", "TiO2", "3", "Al2O3", "15", "FeO", "21,4", "MnO", "0,3", "MgO", "9", "Na2O", "0,2", "K2O", "9,5"})
                     ' With only FeO and the Fe3+ option on, no Fe3+ is placed in M or T.
                     Assert.Equal(0, Cell(f.dgvMposMic, "Fe3+"), 3)
                     Assert.Equal(0, Cell(f.dgvTposMic, "Fe3+"), 3)
                     Assert.Equal("аннит", f.txtSortMic.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub CsIsCounted()
        WithForm(Sub(f)
                     CalcMic(f, {"SiO2", "50", "Al2O3", "22", "Li2O", "5", "K2O", "9", "F", "6", "Cs2O", "3"})
                     ' Cs is compared relative to Si, so the check holds whatever factor the
                     ' formula is scaled by.
                     Assert.Equal(0.02559, Cell(f.dgvIposMic, "Cs") / Cell(f.dgvTposMic, "Si"), 4)
                 End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheTab()
        WithForm(Sub(f)
                     CalcMic(f, {"SiO2", "43,1992", "MgO", "28,9779", "Al2O3", "12,218", "K2O", "11,2874", "F", "2"})
                     ' 2 wt.% F gives an oxygen correction of 2 × 16,00 / (2 × 19,00) ≈ 0,84.
                     Assert.Equal("-0,84", f.txtSumOMic.Text)
                     f.btnClearMic.PerformClick()
                     AssertEmptied(f.dgvOxidesMic, f.dgvTposMic, f.dgvMposMic, f.dgvIposMic, f.dgvAposMic, f.dgvMinalMic, f.dgvModMic)
                     Assert.Equal("0,00", f.txtSumOxMic.Text)
                     Assert.Equal("0", f.txtSumOMic.Text)
                     Assert.Equal("0", f.txtTotalMic.Text)
                     Assert.Equal("", f.rtbFormulaMic.Text)
                     Assert.Equal("non", f.txtSortMic.Text)
                     Assert.Equal("-", f.lblSingMic.Text)
                     Assert.False(f.btnClearMic.Enabled)
                 End Sub)
    End Sub

End Class
