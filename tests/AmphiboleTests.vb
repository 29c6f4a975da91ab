''' <summary>
''' Runs Form1's amphibole calculation end to end and checks what it puts on screen. Each test gets
''' a form through WithForm and passes oxide names and weight percentages as alternating pairs
''' through CalcAmf. It then reads back site grid cells, sum boxes, the formula box and the type,
''' group and name fields. Several tests change an option or the input and calculate again on the
''' same form, so later checks depend on the state the earlier steps left. Numbers are entered and
''' expected with a comma as the decimal separator.
''' </summary>
Public Class AmphiboleTests

    ' Ideal tremolite Ca2Mg5Si8O22(OH)2, wt.% from its formula; the TiO2 cell is typed empty.
    Friend Shared ReadOnly Tremolite As Object() = {"SiO2", "59,1696", "MgO", "24,8068", "CaO", "13,8059", "TiO2", ""}
    ' Ideal cummingtonite / anthophyllite Mg7Si8O22(OH)2.
    Private ReadOnly MgAmphibole As Object() = {"SiO2", "61,5602", "MgO", "36,1326"}

    ''' <summary>
    ''' Fixes the amphibole tab, oxide grid and Calc button, so each test passes only the oxide
    ''' pairs.
    ''' </summary>
    Private Sub CalcAmf(ByVal f As Form1, ByVal oxides() As Object)
        Calc(f, f.tbHbl, f.dgvOxidesAmf, f.btnCalcAmf, oxides)
    End Sub

    <Fact>
    Sub CalcGivesTremoliteSitesFormulaAndName()
        WithForm(Sub(f)
                     CalcAmf(f, Tremolite)
                     ' The third argument rounds both sides to three decimals before comparing, so
                     ' a value such as 7.9996 passes as 8.
                     Assert.Equal(8, Cell(f.dgvTposAmf, "Si"), 3)
                     Assert.Equal(5, Cell(f.dgvCposAmf, "Mg"), 3)
                     Assert.Equal(2, Cell(f.dgvBposAmf, "Ca"), 3)
                     Assert.Equal(2, Cell(f.dgvWposAmf, "OH"), 3)
                     ' 59.1696 + 24.8068 + 13.8059 = 97.7823, shown as 97,78; the empty TiO2 cell
                     ' adds nothing.
                     Assert.Equal("97,78", f.txtSumOxAmf.Text)
                     Assert.Equal("8,000", f.txtTsumAmf.Text)
                     Assert.Equal("5,000", f.txtCsumAmf.Text)
                     Assert.Equal(100, Cell(f.dgvModAmf, "XMg"), 2)
                     Assert.Contains("Ca2,000]2,0(Mg5,000)5,0(Si8,000)8,0O22(OH2,000", f.rtbFormulaAmf.Text)
                     Assert.Equal("OH,F,Cl амфиболы", f.lblTypAmf.Text)
                     Assert.Equal("Ca амфиболы", f.txtGroupAmf.Text)
                     Assert.Equal("тремолит", f.txtSortAmf.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub CrZrAndCoReachTheCSiteAndTheTotal()
        WithForm(Sub(f)
                     CalcAmf(f, {"SiO2", "44,5", "TiO2", "1,5", "Al2O3", "10,5", "FeO", "14", "MnO", "0,3", "MgO", "12,5", "CaO", "11,5",
                                 "Na2O", "1,5", "K2O", "0,8", "Cr2O3", "0,5", "ZrO2", "0,3", "CoO", "0,2"})
                     ' The twelve entered oxides add up to 98.1, shown with two decimals as 98,10.
                     Assert.Equal("98,10", f.txtSumOxAmf.Text)
                     Dim si = Cell(f.dgvTposAmf, "Si")
                     ' Dividing by Si makes the check independent of how the formula is
                     ' normalized. For example, Cr is 2×0.5/151.99 mol against 44.5/60.08 mol of
                     ' Si, about 0.008884.
                     Assert.Equal(0.008884, Cell(f.dgvCposAmf, "Cr") / si, 5)
                     Assert.Equal(0.003287, Cell(f.dgvCposAmf, "Zr") / si, 5)
                     Assert.Equal(0.003604, Cell(f.dgvCposAmf, "Co") / si, 5)
                     Assert.Matches("\(Ti[\d,]+Zr[\d,]+Al.*Cr[\d,]+.*Co[\d,]+", f.rtbFormulaAmf.Text)
                     ' With Cr the largest trivalent C-site ion the name takes the хром- prefix.
                     CalcAmf(f, {"SiO2", "41,8784", "MgO", "18,728", "CaO", "13,0285", "Cr2O3", "8,828", "Al2O3", "11,8444", "Na2O", "3,5999",
                                 "TiO2", "0", "FeO", "0", "MnO", "0", "K2O", "0", "ZrO2", "0", "CoO", "0"})
                     Assert.StartsWith("хром-", f.txtSortAmf.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub LeakMethodGivesItsOwnName()
        WithForm(Sub(f)
                     ' The second method is chosen before calculating, and its expected name
                     ' starts with a capital letter, unlike the default method's.
                     f.optMethod2.Checked = True
                     CalcAmf(f, Tremolite)
                     Assert.Equal("Ca амфиболы", f.txtGroupAmf.Text)
                     Assert.Equal("Тремолит", f.txtSortAmf.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub CrystalSystemOptionChangesMgFeAmphiboleName()
        WithForm(Sub(f)
                     CalcAmf(f, MgAmphibole)
                     Assert.Equal("Mg-Fe-Mn амфиболы", f.txtGroupAmf.Text)
                     Assert.Equal("куммингтонит", f.txtSortAmf.Text)
                     f.optSing2Amf.Checked = True
                     ' The oxides are still in the grid, so clicking Calc again recalculates the
                     ' same input with only the option changed.
                     f.btnCalcAmf.PerformClick()
                     Assert.Equal("антофиллит", f.txtSortAmf.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheTab()
        WithForm(Sub(f)
                     CalcAmf(f, Tremolite)
                     Assert.True(f.btnClearAmf.Enabled)
                     f.btnClearAmf.PerformClick()
                     AssertEmptied(f.dgvOxidesAmf, f.dgvTposAmf, f.dgvCposAmf, f.dgvBposAmf, f.dgvAposAmf, f.dgvWposAmf, f.dgvTotalAmf, f.dgvModAmf)
                     Assert.Equal("0,00", f.txtSumOxAmf.Text)
                     Assert.Equal("0,000", f.txtTsumAmf.Text)
                     Assert.Equal("", f.rtbFormulaAmf.Text)
                     Assert.Equal("non", f.txtSortAmf.Text)
                     Assert.Equal("-", f.lblTypAmf.Text)
                     Assert.False(f.btnClearAmf.Enabled)
                     ' A decimal typed into a cleared cell is read by the next Calc.
                     f.dgvOxidesAmf.CurrentCell = Row(f.dgvOxidesAmf, "TiO2").Cells(1)
                     ' The value goes in through the grid's editing control, as typing would,
                     ' rather than being set on the cell directly.
                     f.dgvOxidesAmf.BeginEdit(True)
                     f.dgvOxidesAmf.EditingControl.Text = "45,2"
                     f.dgvOxidesAmf.EndEdit()
                     f.btnCalcAmf.PerformClick()
                     ' Only TiO2 was entered after clearing, so the sum is 45,20 with nothing left
                     ' over from the earlier input.
                     Assert.Equal("45,20", f.txtSumOxAmf.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub IronIsSplitOnceAndNoneIsLost()
        WithForm(Sub(f)
                     ' Ca2(Mg3Fe2+Fe3+Al)(Si7Al)O22(OH)2 with both iron oxides entered: FeO stays Fe2+.
                     CalcAmf(f, {"SiO2", "49,1155", "Al2O3", "5,9534", "Fe2O3", "9,324", "FeO", "8,39", "MgO", "14,1199", "CaO", "13,0972"})
                     Assert.Equal(1, Cell(f.dgvTotalAmf, "Fe2+(tot)"), 3)
                     Assert.Equal(1, Cell(f.dgvTotalAmf, "Fe3+(tot)"), 3)
                     ' The same iron as FeO alone: the estimated Fe3+ carries three charges, not five.
                     CalcAmf(f, {"SiO2", "49,5785", "Al2O3", "6,0095", "Fe2O3", "0", "FeO", "16,9383", "MgO", "14,2531", "CaO", "13,2206"})
                     Assert.Equal(48, Cell(f.dgvTotalAmf, "SumZ"), 3)
                     ' With H2O the first pass estimates Fe3+ too: it leaves the iron once, and the second pass adds to it.
                     CalcAmf(f, {"SiO2", "48,5475", "Al2O3", "5,8846", "FeO", "16,5861", "MgO", "13,9567", "CaO", "12,9457", "H2O+", "2,0795"})
                     Assert.Equal(7.0745, Cell(f.dgvTposAmf, "Si"), 3)
                     Assert.Equal(0.5213, Cell(f.dgvTotalAmf, "Fe3+(tot)"), 3)
                     Assert.Equal(1.5, Cell(f.dgvTotalAmf, "Fe2+(tot)"), 3)
                 End Sub)
    End Sub

    <Fact>
    Sub LiCaAmphiboleNameFollowsTheASite()
        WithForm(Sub(f)
                     ' B Li Ca, C Mg4 Al, T Si8: the A site is empty.
                     CalcAmf(f, {"SiO2", "62,9245", "Al2O3", "6,6738", "MgO", "21,1048", "CaO", "7,341", "Li2O", "1,9559"})
                     Assert.Equal("Li-Ca амфиболы", f.txtGroupAmf.Text)
                     Assert.Equal("rootname22", f.txtSortAmf.Text)
                     ' T Si7 Al and Na in A.
                     CalcAmf(f, {"SiO2", "53,5254", "Al2O3", "12,9759", "MgO", "20,517", "CaO", "7,1366", "Li2O", "1,9014", "Na2O", "3,9438"})
                     Assert.Equal("rootname25", f.txtSortAmf.Text)
                 End Sub)
    End Sub

End Class
