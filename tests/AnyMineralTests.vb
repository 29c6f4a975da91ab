''' <summary>
''' Checks the free-form mineral tab. Each test sets the basis options on a freshly shown Form1,
''' then types oxide wt.% into dgvOxidesAny through CalcAny and presses Calc. It reads the results
''' from dgvFormUnits, dgvModAny and the sum and formula boxes. txtAnCalc gives the oxygen basis and
''' txtCatCalc the cation basis, which rbCat selects. The grid keeps its entries between
''' calculations on one form, so a later run sees earlier values unless they are typed again.
''' </summary>
Public Class AnyMineralTests

    ' Forsterite Mg2SiO4, wt.% from its formula; the TiO2 cell is typed empty.
    Private ReadOnly Forsterite As Object() = {"SiO2", "42,7063", "MgO", "57,2937", "TiO2", ""}

    Private Sub CalcAny(ByVal f As Form1, ByVal oxides() As Object)
        Calc(f, f.tbAnyMin, f.dgvOxidesAny, f.btnCalcAny, oxides)
    End Sub

    <Fact>
    Sub CalcGivesForsteriteOnFourOxygensAndOnThreeCations()
        WithForm(Sub(f)
                     f.txtAnCalc.Text = "4"
                     CalcAny(f, Forsterite)
                     ' Mg2SiO4 on 4 oxygens gives Mg 2, Si 1 and a cation sum of 3; the last
                     ' argument is the number of decimal places compared.
                     Assert.Equal(2, Cell(f.dgvFormUnits, "Mg"), 3)
                     Assert.Equal(1, Cell(f.dgvFormUnits, "Si"), 3)
                     Assert.Equal("3,000", f.txtSumKf.Text)
                     Assert.Equal("4,000", f.txtSumOx.Text)
                     Assert.Equal(1, Cell(f.dgvModAny, "XMg"), 3)
                     Assert.Equal("Mg2,000Si1,000O4", f.rtbFormulaAny.Text)
                     ' Pressing Calc again reuses the values still in the grid; 3 cations and 4
                     ' oxygens fix the same formula unit, so the cation basis must give the same
                     ' result.
                     f.rbCat.Checked = True
                     f.txtCatCalc.Text = "3"
                     f.btnCalcAny.PerformClick()
                     Assert.Equal(2, Cell(f.dgvFormUnits, "Mg"), 3)
                     Assert.Equal(1, Cell(f.dgvFormUnits, "Si"), 3)
                     Assert.Equal("Mg2,000Si1,000O4", f.rtbFormulaAny.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub DroopSplitsMagnetiteGivenAsFeO()
        WithForm(Sub(f)
                     f.txtAnCalc.Text = "4"
                     f.txtCatCalc.Text = "3"
                     f.cbxCalcFe3.Checked = True
                     ' Magnetite Fe3O4 entered as FeO: 3 cations on 4 oxygens need a charge of 8,
                     ' Fe2+ alone gives 6, so 2 of the 3 Fe must be Fe3+ (1 × 2 + 2 × 3 = 8).
                     CalcAny(f, {"FeO", "93,09"})
                     Assert.Equal(1, Cell(f.dgvFormUnits, "Fe2+"), 3)
                     Assert.Equal(2, Cell(f.dgvFormUnits, "Fe3+"), 3)
                 End Sub)
    End Sub

    <Fact>
    Sub HalogenCorrectionIsShownOnTheCationBasis()
        WithForm(Sub(f)
                     f.rbCat.Checked = True
                     f.txtCatCalc.Text = "3"
                     ' The oxide sum is 42,7063 + 57,2937 + 1 = 101,00; the oxygen equivalent of 1
                     ' % F, 1 × 16,00 / (2 × 19,00) ≈ 0,42, is subtracted, leaving 100,58, and
                     ' this must also show on the cation basis.
                     CalcAny(f, {"SiO2", "42,7063", "MgO", "57,2937", "F", "1"})
                     Assert.Equal("-0,42", f.txtDeltaOAny.Text)
                     Assert.Equal("100,58", f.txtSumOxCorrAny.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub ClearEmptiesTheTab()
        WithForm(Sub(f)
                     f.txtAnCalc.Text = "4"
                     CalcAny(f, {"SiO2", "42,7063", "MgO", "57,2937", "F", "1"})
                     f.btnClearAny.PerformClick()
                     AssertEmptied(f.dgvOxidesAny, f.dgvFormUnits, f.dgvModAny)
                     For Each box In {f.txtSumOxAny, f.txtSumKf, f.txtSumOx, f.txtDeltaOAny, f.txtSumOxCorrAny}
                         Assert.Equal("0", box.Text)
                     Next
                     Assert.Equal("", f.rtbFormulaAny.Text)
                     Assert.False(f.btnClearAny.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub DroopScalesEveryCationToTheCationSum()
        ' ZnFe2O4 given as ZnO and FeO.
        WithForm(Sub(f)
                     f.txtAnCalc.Text = "4"
                     f.txtCatCalc.Text = "3"
                     f.cbxCalcFe3.Checked = True
                     ' Zn2+ brings 2 of the 8 charges the 4 oxygens need, so both Fe must be Fe3+
                     ' (2 + 2 × 3 = 8) and none stays Fe2+.
                     CalcAny(f, {"ZnO", "36,1599", "FeO", "63,8401"})
                     Assert.Equal(1, Cell(f.dgvFormUnits, "Zn"), 3)
                     Assert.Equal(2, Cell(f.dgvFormUnits, "Fe3+"), 3)
                     Assert.Equal(0, Cell(f.dgvFormUnits, "Fe2+"), 3)
                 End Sub)
    End Sub

    <Fact>
    Sub OxygenLeavesOutFClAndOH()
        WithForm(Sub(f)
                     ' Fluorapatite Ca5(PO4)3F: 12 O and 1 F on the oxides' 13,5 oxygens.
                     f.txtAnCalc.Text = "13,5"
                     CalcAny(f, {"CaO", "54,7308", "P2O5", "41,5608", "F", "3,7084"})
                     Assert.Equal(5, Cell(f.dgvFormUnits, "Ca"), 3)
                     Assert.Equal(1, Cell(f.dgvFormUnits, "F"), 3)
                     Assert.Equal(12, Cell(f.dgvFormUnits, "O"), 3)
                     ' Talc Mg3Si4O10(OH)2 on 12 oxygens with its water.
                     f.txtAnCalc.Text = "12"
                     ' CaO, P2O5 and F are typed as 0 because the grid still holds the apatite
                     ' entries; H2O+ then reads as 2 OH, kept apart from the 10 O.
                     CalcAny(f, {"CaO", "0", "P2O5", "0", "F", "0", "SiO2", "63,3691", "MgO", "31,8809", "H2O+", "4,75"})
                     Assert.Equal(2, Cell(f.dgvFormUnits, "OH"), 3)
                     Assert.Equal(10, Cell(f.dgvFormUnits, "O"), 3)
                 End Sub)
    End Sub

End Class
