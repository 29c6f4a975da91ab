''' <summary>
''' Drives the shared edit menu and the formula copy item on a shown form. Cells are chosen with
''' ClickCell and menu items are pressed with PerformClick. Results are read back from the system
''' clipboard or from the target grid. Copied cells arrive one per line, and pasting fills a column
''' downward from the clicked cell.
''' </summary>
Public Class ClipboardTests

    <Fact>
    Sub CopiedCellsReachTheClipboardAndPasteIntoAnotherGrid()
        WithForm(Sub(f)
                     ' Mono opens no column's menu, so each oxide grid carries it.
                     For Each grid In {f.dgvOxidesAmf, f.dgvOxidesPxn, f.dgvOxidesMic, f.dgvOxidesGrt, f.dgvOxidesFs, f.dgvOxidesAny}
                         Assert.Same(f.cmnuEditData, grid.ContextMenuStrip)
                     Next
                     Calc(f, f.tbHbl, f.dgvOxidesAmf, f.btnCalcAmf, "SiO2", "59,17", "TiO2", "1,5")
                     ' Rows 0 and 1 of the value column, the SiO2 and TiO2 cells just filled, are
                     ' both selected, so the copy holds two cells.
                     ClickCell(f.dgvOxidesAmf, 0, 1)
                     f.dgvOxidesAmf.Rows(1).Cells(1).Selected = True
                     f.itmCopyData.PerformClick()
                     ' CR characters and the trailing line break are stripped, so the check holds
                     ' whichever line ending the copy writes.
                     Assert.Equal("59,17" & vbLf & "1,5", Clipboard.GetText().Replace(vbCr, "").TrimEnd())
                     f.tbcMinCalc.SelectedTab = f.tbGarnet
                     ' Pasting at the garnet grid's first value cell puts the two lines into that
                     ' row and the next, SiO2 and TiO2.
                     ClickCell(f.dgvOxidesGrt, 0, 1)
                     f.itmPasteData.PerformClick()
                     Assert.Equal("59,17", Row(f.dgvOxidesGrt, "SiO2").Cells(1).Value)
                     Assert.Equal("1,5", Row(f.dgvOxidesGrt, "TiO2").Cells(1).Value)
                 End Sub)
    End Sub

    <Fact>
    Sub PasteWritesAColumnFromTheClickedCellDownEvenWhileItIsEditedAfterClear()
        WithForm(Sub(f)
                     Calc(f, f.tbPxn, f.dgvOxidesPxn, f.btnCalcPxn, "SiO2", "50")
                     f.btnClearPxn.PerformClick()
                     ' The paste follows a Calc and a Clear. The first line uses a decimal point
                     ' yet is expected back as "12,5". Clicked at row 1, the lines fill TiO2 and
                     ' Al2O3.
                     Clipboard.SetText("12.5" & vbCrLf & "3,1" & vbCrLf)
                     ClickCell(f.dgvOxidesPxn, 1, 1)
                     ' Under Mono the right click that opens the menu starts editing the cell.
                     f.dgvOxidesPxn.BeginEdit(True)
                     f.itmPasteData.PerformClick()
                     ' Leaving the cell ends any edit still open.
                     f.dgvOxidesPxn.EndEdit()
                     Assert.Equal("12,5", Row(f.dgvOxidesPxn, "TiO2").Cells(1).Value)
                     Assert.Equal("3,1", Row(f.dgvOxidesPxn, "Al2O3").Cells(1).Value)
                 End Sub)
    End Sub

    <Fact>
    Sub CopyPutsTheFormulaOnTheClipboardAsRtfAndText()
        WithForm(Sub(f)
                     Calc(f, f.tbHbl, f.dgvOxidesAmf, f.btnCalcAmf, AmphiboleTests.Tremolite)
                     ' A mouse entry on the formula box precedes the copy, as when the user points
                     ' at it; both plain text and RTF are then expected.
                     Raise(f.rtbFormulaAmf, "OnMouseEnter", EventArgs.Empty)
                     f.itmCopyToBuff.PerformClick()
                     Assert.Equal(f.rtbFormulaAmf.Text, Clipboard.GetText())
                     Assert.StartsWith("{\rtf", Clipboard.GetText(TextDataFormat.Rtf))
                 End Sub)
    End Sub

    <Fact>
    Sub DecimalsOptionSetsTheFormulaIndices()
        WithForm(Sub(f)
                     f.nudElement.Value = 1
                     ' nudElement sets the decimals of each element's index and nudSumPoz those of
                     ' each site sum: Mg5,0 has 1 place and 5,000 has 3.
                     f.nudSumPoz.Value = 3
                     Calc(f, f.tbHbl, f.dgvOxidesAmf, f.btnCalcAmf, AmphiboleTests.Tremolite)
                     Assert.Contains("(Mg5,0)5,000(Si8,0)8,000O22", f.rtbFormulaAmf.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub PasteLeavesTheGridWithNoTextOnTheClipboardOrAStartRowBelowIt()
        WithForm(Sub(f)
                     f.tbcMinCalc.SelectedTab = f.tbPxn
                     ClickCell(f.dgvOxidesPxn, 0, 1)
                     ' Neither an empty clipboard nor one holding only an image may write into the
                     ' grid.
                     Clipboard.Clear()
                     f.itmPasteData.PerformClick()
                     Clipboard.SetImage(New Drawing.Bitmap(2, 2))
                     f.itmPasteData.PerformClick()
                     ' A low row clicked in the amphibole grid, then the shorter pyroxene grid under the mouse.
                     Clipboard.SetText("1,5")
                     ClickCell(f.dgvOxidesAmf, 25, 1)
                     ' Row 25 exists in the amphibole grid but not in the shorter pyroxene grid
                     ' now under the mouse, so this paste must write nothing there.
                     Raise(f.dgvOxidesPxn, "OnCellMouseMove", New DataGridViewCellMouseEventArgs(1, 0, 0, 0, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)))
                     f.itmPasteData.PerformClick()
                     ' Null, not 0, is expected, because these cells were never filled or cleared.
                     Assert.All(f.dgvOxidesPxn.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.Null(r.Cells(1).Value))
                 End Sub)
    End Sub

End Class
