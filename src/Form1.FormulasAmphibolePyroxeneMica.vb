' Rebuilds three mineral formula strings, for an amphibole, a pyroxene and a mica, in their rich
' text boxes from site occupancies already held in data grid views and sum text boxes. Each method
' clears its box, then works through the crystallographic sites in a fixed order: it writes an
' opening bracket, one entry per species whose column 1 value is above zero, and a closing bracket
' labelled with that site's total from a text box. Every piece of text goes through ShowElement,
' so the output is appended strictly in call order. A fixed oxygen count is written after the
' tetrahedral group. The grids must already hold their rows and the sum boxes must hold numbers
' when these methods run.
Partial Public Class Form1

    ''' <summary>
    ''' Output order is the amphibole site order A, B, C, T, O22, W, with braces, square brackets
    ''' and parentheses marking the groups. For example, if only dgvAposAmf row 0 holds 0.5, the A
    ''' group becomes "{", a Ca entry for 0.5, then "}" carrying txtAsumAmf's value.
    ''' </summary>
    Private Sub ShowFormulaAmf()
        ' Clearing first is what lets repeated calls rebuild the formula. Without it, every later
        ' ShowElement call would append after the previous formula.
        rtbFormulaAmf.Clear()

        ' Opening brackets pass 0 as both the number and the format, while species entries pass
        ' frmEl and closing brackets pass frmSum. The bracket glyphs are therefore routed through
        ' the same ShowElement path as element symbols.
        ShowElement(rtbFormulaAmf, "{", 0, 0, "-")
        ' The cell Value is an Object converted implicitly to Single. An empty cell holding
        ' Nothing becomes 0 and is skipped by the test below. The grid must have at least five
        ' rows, or the index throws.
        Dim numberAO As Single = dgvAposAmf.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Ca", numberAO, frmEl, "-")
        numberAO = dgvAposAmf.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Li", numberAO, frmEl, "-")
        numberAO = dgvAposAmf.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Na", numberAO, frmEl, "-")
        numberAO = dgvAposAmf.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Pb", numberAO, frmEl, "-")
        numberAO = dgvAposAmf.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "K", numberAO, frmEl, "-")
        ' The site total comes from text rather than a grid. Converting an empty or non-numeric
        ' string to Single throws InvalidCastException, so this box must hold a number parsable in
        ' the current culture.
        numberAO = txtAsumAmf.Text
        ' The closing bracket is written whatever the total is, even 0. Only the individual
        ' species are filtered by the "> 0" tests.
        ShowElement(rtbFormulaAmf, "}", numberAO, frmSum, "-")

        ShowElement(rtbFormulaAmf, "[", 0, 0, "-")
        ' Li, Ca and Na appear in both the A and B groups. Each group reads its own grid, so the
        ' same element can be printed twice with different amounts.
        numberAO = dgvBposAmf.Rows(0).Cells(1).Value
        ' The last argument is "-" for plain entries, or a label such as "2+", "3+", "VI" or "IV".
        ' Those labels keep the two Mn, Fe and Al entries apart when the same element is read from
        ' different rows or grids.
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Mn", numberAO, frmEl, "2+")
        numberAO = dgvBposAmf.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Fe", numberAO, frmEl, "2+")
        numberAO = dgvBposAmf.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Mg", numberAO, frmEl, "-")
        numberAO = dgvBposAmf.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Li", numberAO, frmEl, "-")
        numberAO = dgvBposAmf.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Ca", numberAO, frmEl, "-")
        numberAO = dgvBposAmf.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Sr", numberAO, frmEl, "-")
        numberAO = dgvBposAmf.Rows(6).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Na", numberAO, frmEl, "-")
        numberAO = txtBsumAmf.Text
        ShowElement(rtbFormulaAmf, "]", numberAO, frmSum, "-")

        ShowElement(rtbFormulaAmf, "(", 0, 0, "-")
        ' The C group reads fifteen rows, 0 to 14, so dgvCposAmf must have at least that many. Mn
        ' and Fe occur twice here, rows 6 and 7 with "3+" and rows 11 and 12 with "2+".
        numberAO = dgvCposAmf.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Ti", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Zr", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Al", numberAO, frmEl, "VI")
        numberAO = dgvCposAmf.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Sc", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "V", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Cr", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(6).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Mn", numberAO, frmEl, "3+")
        numberAO = dgvCposAmf.Rows(7).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Fe", numberAO, frmEl, "3+")
        numberAO = dgvCposAmf.Rows(8).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Co", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(9).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Ni", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(10).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Zn", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(11).Cells(1).Value
        ' Row 11 repeats the Mn symbol already written from row 6, now labelled "2+". Swapping the
        ' labels would mislabel the oxidation state in the output without any error.
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Mn", numberAO, frmEl, "2+")
        numberAO = dgvCposAmf.Rows(12).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Fe", numberAO, frmEl, "2+")
        numberAO = dgvCposAmf.Rows(13).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Mg", numberAO, frmEl, "-")
        numberAO = dgvCposAmf.Rows(14).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Li", numberAO, frmEl, "-")
        numberAO = txtCsumAmf.Text
        ShowElement(rtbFormulaAmf, ")", numberAO, frmSum, "-")

        ' The tetrahedral group reuses plain parentheses like the C group. Only the grid and the
        ' total box distinguish it.
        ShowElement(rtbFormulaAmf, "(", 0, 0, "-")
        numberAO = dgvTposAmf.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Si", numberAO, frmEl, "-")
        numberAO = dgvTposAmf.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "P", numberAO, frmEl, "-")
        numberAO = dgvTposAmf.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Be", numberAO, frmEl, "-")
        numberAO = dgvTposAmf.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Al", numberAO, frmEl, "IV")
        numberAO = dgvTposAmf.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Ti", numberAO, frmEl, "-")
        numberAO = dgvTposAmf.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Fe", numberAO, frmEl, "3+")
        numberAO = txtTsumAmf.Text
        ShowElement(rtbFormulaAmf, ")", numberAO, frmSum, "-")
        ' The oxygen count is a constant 22, not read from the form. It is passed with format 0,
        ' the same value the bracket calls use, rather than frmEl.
        numberAO = 22
        ShowElement(rtbFormulaAmf, "O", numberAO, 0, "-")

        ' The W group comes after O22, so anions such as OH, F, Cl and O are printed after the
        ' oxygen term.
        ShowElement(rtbFormulaAmf, "(", 0, 0, "-")
        numberAO = dgvWposAmf.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "OH", numberAO, frmEl, "-")
        numberAO = dgvWposAmf.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "F", numberAO, frmEl, "-")
        numberAO = dgvWposAmf.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "Cl", numberAO, frmEl, "-")
        numberAO = dgvWposAmf.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaAmf, "O", numberAO, frmEl, "-")
        ' The W total is read from txtWsum, a name without the Amf suffix used by the other
        ' amphibole total boxes.
        numberAO = txtWsum.Text
        ShowElement(rtbFormulaAmf, ")", numberAO, frmSum, "-")
    End Sub
    ''' <summary>
    ''' The pyroxene formula has groups M2 in braces, M1 in square brackets, and T in parentheses,
    ''' followed by O6. It has no anion group.
    ''' </summary>
    Private Sub ShowFormulaPxn()
        rtbFormulaPxn.Clear()

        ShowElement(rtbFormulaPxn, "{", 0, 0, "-")
        ' Rows are read from the highest index down to 0 in every pyroxene group. The printed
        ' order is therefore the reverse of the grid order; here Na from row 5 comes first and Mg
        ' from row 0 comes last.
        Dim numberAO As Single = dgvM2posPxn.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Na", numberAO, frmEl, "-")
        numberAO = dgvM2posPxn.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Ca", numberAO, frmEl, "-")
        numberAO = dgvM2posPxn.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Li", numberAO, frmEl, "-")
        numberAO = dgvM2posPxn.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Mn", numberAO, frmEl, "-")
        numberAO = dgvM2posPxn.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Fe", numberAO, frmEl, "2+")
        numberAO = dgvM2posPxn.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Mg", numberAO, frmEl, "-")
        ' The same Text-to-Single conversion rule as in the amphibole totals applies to
        ' txtM2sumPxn, txtM1sumPxn and txtTsumPxn.
        numberAO = txtM2sumPxn.Text
        ShowElement(rtbFormulaPxn, "}", numberAO, frmSum, "-")

        ShowElement(rtbFormulaPxn, "[", 0, 0, "-")
        ' The loop starts at row 9, so dgvM1posPxn needs ten rows. Mn here, like Mn in M2, carries
        ' "-" rather than a charge label, while Fe from rows 8 and 1 carries "2+" and "3+".
        numberAO = dgvM1posPxn.Rows(9).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Mn", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(8).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Fe", numberAO, frmEl, "2+")
        numberAO = dgvM1posPxn.Rows(7).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Mg", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(6).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Ni", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Zn", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Sc", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Cr", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Ti", numberAO, frmEl, "-")
        numberAO = dgvM1posPxn.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Fe", numberAO, frmEl, "3+")
        numberAO = dgvM1posPxn.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Al", numberAO, frmEl, "VI")
        numberAO = txtM1sumPxn.Text
        ShowElement(rtbFormulaPxn, "]", numberAO, frmSum, "-")

        ShowElement(rtbFormulaPxn, "(", 0, 0, "-")
        ' T is also read in reverse, row 2 down to 0, so Si from row 0 is printed last, after Fe3+
        ' and AlIV.
        numberAO = dgvTposPxn.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Fe", numberAO, frmEl, "3+")
        numberAO = dgvTposPxn.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Al", numberAO, frmEl, "IV")
        numberAO = dgvTposPxn.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaPxn, "Si", numberAO, frmEl, "-")
        numberAO = txtTsumPxn.Text
        ShowElement(rtbFormulaPxn, ")", numberAO, frmSum, "-")
        ' The fixed count of 6 oxygens is written after the T group, with format 0 as in the
        ' amphibole method.
        numberAO = 6
        ShowElement(rtbFormulaPxn, "O", numberAO, 0, "-")
    End Sub
    Private Sub ShowFormulaMic()
        rtbFormulaMic.Clear()

        ShowElement(rtbFormulaMic, "{", 0, 0, "-")
        ' Unlike the pyroxene method, the I, M and T grids are read in ascending row order. The
        ' printed order therefore matches the grid order.
        Dim numberAO As Single = dgvIposMic.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Na", numberAO, frmEl, "-")
        numberAO = dgvIposMic.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "K", numberAO, frmEl, "-")
        numberAO = dgvIposMic.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Rb", numberAO, frmEl, "-")
        numberAO = dgvIposMic.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Cs", numberAO, frmEl, "-")
        numberAO = dgvIposMic.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Ca", numberAO, frmEl, "-")
        numberAO = dgvIposMic.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Ba", numberAO, frmEl, "-")
        numberAO = dgvIposMic.Rows(6).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Sr", numberAO, frmEl, "-")
        ' The same numeric-text precondition holds for txtIsumMic, txtMsumMic, txtTsumMic and
        ' txtAsumMic.
        numberAO = txtIsumMic.Text
        ShowElement(rtbFormulaMic, "}", numberAO, frmSum, "-")

        ShowElement(rtbFormulaMic, "[", 0, 0, "-")
        numberAO = dgvMposMic.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Li", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Fe", numberAO, frmEl, "2+")
        numberAO = dgvMposMic.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Mn", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Mg", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(4).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Zn", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(5).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Ni", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(6).Cells(1).Value
        ' Row 6 is printed with the "VI" label, and row 1 of dgvTposMic with "IV". The two Al
        ' entries differ only by that label. Fe is likewise split between row 1 here ("2+") and
        ' rows 10 and 3 ("3+").
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Al", numberAO, frmEl, "VI")
        numberAO = dgvMposMic.Rows(7).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Ti", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(8).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Cr", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(9).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "V", numberAO, frmEl, "-")
        numberAO = dgvMposMic.Rows(10).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Fe", numberAO, frmEl, "3+")
        numberAO = txtMsumMic.Text
        ShowElement(rtbFormulaMic, "]", numberAO, frmSum, "-")

        ShowElement(rtbFormulaMic, "(", 0, 0, "-")
        numberAO = dgvTposMic.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Si", numberAO, frmEl, "-")
        numberAO = dgvTposMic.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Al", numberAO, frmEl, "IV")
        numberAO = dgvTposMic.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "B", numberAO, frmEl, "-")
        numberAO = dgvTposMic.Rows(3).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Fe", numberAO, frmEl, "3+")
        numberAO = txtTsumMic.Text
        ShowElement(rtbFormulaMic, ")", numberAO, frmSum, "-")
        ' The constant 10 is the oxygen count written between the T group and the anion group.
        numberAO = 10
        ShowElement(rtbFormulaMic, "O", numberAO, 0, "-")

        ' The anion group is read out of row order: rows 1, 2, then 0. So F and Cl are printed
        ' before OH, even though OH sits in row 0.
        ShowElement(rtbFormulaMic, "(", 0, 0, "-")
        numberAO = dgvAposMic.Rows(1).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "F", numberAO, frmEl, "-")
        numberAO = dgvAposMic.Rows(2).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "Cl", numberAO, frmEl, "-")
        numberAO = dgvAposMic.Rows(0).Cells(1).Value
        If numberAO > 0 Then ShowElement(rtbFormulaMic, "OH", numberAO, frmEl, "-")
        ' The anion total comes from txtAsumMic. Despite the shared "A" naming, this is separate
        ' from the amphibole's txtAsumAmf.
        numberAO = txtAsumMic.Text
        ShowElement(rtbFormulaMic, ")", numberAO, frmSum, "-")
    End Sub

End Class
