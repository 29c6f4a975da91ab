' Sets up and drives the form's oxide grids and result grids, including clipboard copy and paste.
' The CellMouseMove and CellClick handlers keep three shared fields up to date: CurDgv is the
' oxide grid the pointer or a click last touched, and SelRow/SelCol are the cell last clicked. The
' copy and paste menu items work on those fields, so a paste goes into whichever cell was clicked
' last. Pasting takes single-column numeric text and writes it down one column, one row per line.
' The InitTabl routines split '@'-separated label lists and put one label per row in column 0 of
' each grid, so they need grids that are still empty.
Partial Public Class Form1

    Private Sub itmCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmCopyData.Click

        ' The check is needed because GetClipboardContent returns Nothing when no cell is
        ' selected, and the GetText call on it would then throw. CurDgv is the grid the pointer
        ' last moved over, not always the one the user clicked.
        If CurDgv.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' SetDataObject throws ExternalException when another process holds the clipboard; the
            ' user is asked to retry instead of the handler failing.
            ' Only the text is put there: under Mono the grid's other formats (Csv, HTML) make a later
            ' paste from another program throw SerializationException.
            Try
                ' The text form of the grid's clipboard content separates cells with tabs and rows
                ' with line breaks, so a block of cells pastes into spreadsheets as rows and
                ' columns.
                Clipboard.SetDataObject(CurDgv.GetClipboardContent().GetText())
            Catch ec As System.Runtime.InteropServices.ExternalException
                strMsg = "The Clipboard could not be accessed. Please try again."
                MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub itmCopyToBuff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmCopyToBuff.Click

        ' CurRtb holds the result text; when it is empty the clipboard keeps its previous
        ' contents.
        If CurRtb.Text = "" Then
            Exit Sub
        Else
            ' Stored as RTF so the formatting of the result text survives pasting into other
            ' editors, and as plain text for those that take no RTF. Without conversion, so that no
            ' System.String format trips Mono as above.
            Dim data As New DataObject()
            data.SetData(DataFormats.Rtf, False, CurRtb.Rtf)
            data.SetData(DataFormats.Text, False, CurRtb.Text)
            ' Passing True asks for the data to stay on the clipboard after the application exits.
            Clipboard.SetDataObject(data, True)
        End If

    End Sub

    ''' <summary>
    ''' Writes clipboard lines down the column of the last clicked cell, one line per row. It stops
    ''' at the first line that has a tab or is not numeric, and also at the grid's last row; rows
    ''' written before the stop keep their new values.
    ''' </summary>
    Private Sub itmPasteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmPasteData.Click

        Dim DataStr As String
        Dim iUbound, iRow, iCol As Integer
        Dim strarr() As String
        Dim k As Integer
        Dim parstr As String
        Dim arstr As Array
        Dim k2 As Integer

        Dim ido As IDataObject = Clipboard.GetDataObject
        ' An empty clipboard, or one with no text such as an image, gives nothing to paste.
        If ido Is Nothing Then Exit Sub
        ' GetData returns Nothing when the clipboard has no text form, which the next line
        ' handles.
        DataStr = ido.GetData(DataFormats.Text)
        If DataStr Is Nothing Then Exit Sub

        ' Splitting on CR and LF separately makes an empty entry for every CRLF pair. For example
        ' "1.5\r\n2\r\n" becomes {"1.5", "", "2", "", ""}.
        strarr = DataStr.Split(New Char() {vbNullChar, vbLf, vbCr})

        ' SelRow and SelCol come from the last CellClick on any oxide grid. CurDgv can be changed
        ' afterwards just by moving the mouse, so the two need not refer to the same grid.
        iRow = SelRow
        iCol = SelCol

        ' Column 0 holds the oxide labels, so a paste starting there is ignored, and so is one
        ' whose row, clicked in a longer grid, lies below this one.
        If iCol = 0 OrElse iRow > CurDgv.RowCount - 1 Then
            Exit Sub
        End If

        ' A cell still being edited would write its editor's text back over the pasted value.
        CurDgv.EndEdit()
        iUbound = strarr.GetUpperBound(0)
        For k = 0 To iUbound
            ' Empty entries from line breaks are skipped without moving to the next row. In the
            ' example above, "1.5" goes to SelRow and "2" to SelRow+1.
            If strarr(k).TrimEnd(vbLf) <> "" Then
                arstr = Split(strarr(k), vbTab)
                k2 = arstr.GetUpperBound(0)
                ' A tab means the copied block had more than one column; the message says so and
                ' the paste ends at this line.
                If k2 > 0 Then
                    strMsg = "Попытка вставить больше 1 столбца!"
                    MsgBox(strMsg, MsgBoxStyle.Critical) ' Отображаем первое Msgbox
                    Exit Sub
                End If

                ' Decimal points become commas, both for the numeric check and in the stored
                ' value, so "1.5" is written to the cell as the text "1,5".
                parstr = Replace(strarr(k), ".", ",")
                ' Non-digit data ends the paste with a message; rows already written are not
                ' undone.
                If Not IsNumeric(parstr) Then
                    strMsg = "Попытка вставить нецифровые данные!"
                    MsgBox(strMsg, MsgBoxStyle.Critical) ' Отображаем первое Msgbox
                    Exit Sub
                End If
                CurDgv.Rows(iRow).Cells(iCol).Value = parstr
                iRow = iRow + 1
                ' Lines left over when the grid runs out of rows are dropped without any message.
                If iRow > CurDgv.RowCount - 1 Then Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Moving over a grid's cells makes it the target of the copy and paste items, and shows the
    ''' paste item. SelRow and SelCol do not change here, so only a click moves the paste start.
    ''' </summary>
    Private Sub dgvOxidesAmf_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvOxidesAmf.CellMouseMove
        Me.CurDgv = dgvOxidesAmf
        itmPasteData.Visible = True
    End Sub

    Private Sub dgvOxidesPxn_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvOxidesPxn.CellMouseMove
        CurDgv = dgvOxidesPxn
        itmPasteData.Visible = True
    End Sub

    Private Sub dgvOxidesMic_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvOxidesMic.CellMouseMove
        CurDgv = dgvOxidesMic
        itmPasteData.Visible = True
    End Sub

    Private Sub dgvOxidesGrt_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvOxidesGrt.CellMouseMove
        CurDgv = dgvOxidesGrt
        itmPasteData.Visible = True
    End Sub

    Private Sub dgvOxidesFs_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvOxidesFs.CellMouseMove
        CurDgv = dgvOxidesFs
        itmPasteData.Visible = True
    End Sub

    Private Sub dgvOxidesAny_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvOxidesAny.CellMouseMove
        CurDgv = dgvOxidesAny
        itmPasteData.Visible = True
    End Sub

    ''' <summary>
    ''' Records the clicked cell as the paste start and makes this grid current. The five handlers
    ''' below do the same for the other oxide grids.
    ''' </summary>
    Private Sub dgvOxidesAmf_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOxidesAmf.CellClick

        SelRow = dgvOxidesAmf.CurrentCell.RowIndex
        SelCol = dgvOxidesAmf.CurrentCell.ColumnIndex
        CurDgv = dgvOxidesAmf
        itmPasteData.Visible = True

    End Sub

    Private Sub dgvOxidesPxn_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOxidesPxn.CellClick

        SelRow = dgvOxidesPxn.CurrentCell.RowIndex
        SelCol = dgvOxidesPxn.CurrentCell.ColumnIndex
        CurDgv = dgvOxidesPxn
        itmPasteData.Visible = True

    End Sub

    Private Sub dgvOxidesMic_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOxidesMic.CellClick

        SelRow = dgvOxidesMic.CurrentCell.RowIndex
        SelCol = dgvOxidesMic.CurrentCell.ColumnIndex
        CurDgv = dgvOxidesMic
        itmPasteData.Visible = True

    End Sub

    Private Sub dgvOxidesGrt_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOxidesGrt.CellClick

        SelRow = dgvOxidesGrt.CurrentCell.RowIndex
        SelCol = dgvOxidesGrt.CurrentCell.ColumnIndex
        CurDgv = dgvOxidesGrt
        itmPasteData.Visible = True

    End Sub

    Private Sub dgvOxidesFs_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOxidesFs.CellClick

        SelRow = dgvOxidesFs.CurrentCell.RowIndex
        SelCol = dgvOxidesFs.CurrentCell.ColumnIndex
        CurDgv = dgvOxidesFs
        itmPasteData.Visible = True

    End Sub

    Private Sub dgvOxidesAny_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOxidesAny.CellClick

        SelRow = dgvOxidesAny.CurrentCell.RowIndex
        SelCol = dgvOxidesAny.CurrentCell.ColumnIndex
        CurDgv = dgvOxidesAny
        itmPasteData.Visible = True

    End Sub

    ''' <summary>
    ''' Fills the amphibole grids: oxide labels from nmOxAmf, then the A, B, C, T and W site grids,
    ''' the totals grid and the model grid, each from its own '@'-separated list.
    ''' </summary>
    Private Sub InitTablAmf()

        Dim oxidearr(), aposarr(), bposarr(), cposarr(), tposarr(), wposarr(), modelarr(), totalarr() As String
        Dim neoxstr, posaStr, posbStr, poscStr, tposStr, wposStr, modstr As String
        Dim totalstr As String
        Dim iRow, iA, iB, iC, iT, iW, iM As Integer

        SngAmf = 0   'Флаг для оценки загрузки предыдущего поля SngAmf - Индикатор предыдущей загрузки

        neoxstr = nmOxAmf
        tposStr = "Si@P@Be@Al(IV)@Ti@Fe3+"
        poscStr = "Ti@Zr@Al(VI)@Sc@V@Cr@Mn3+@Fe3+@Co@Ni@Zn@Mn2+@Fe2+@Mg@Li"
        ' Mn2+, Fe2+, Mg and Li appear in both the B and C lists, so the same label can be in two
        ' grids. A row is identified by its grid and index, not by its label.
        posbStr = "Mn2+@Fe2+@Mg@Li@Ca@Sr@Na"
        posaStr = "Ca@Li@Na@Pb@K"
        wposStr = "OH@F@Cl@O"
        totalstr = "Ti(tot)@Al(tot)@Fe3+(tot)@Fe2+(tot)@Mn(tot)@Mg(tot)@Ca(tot)@Li(tot)@Na(tot)@SumZ"
        modstr = "f@XFe@XMg"

        ' Split gives one entry per label. For example tposStr has six labels, so dgvTposAmf gets
        ' six rows, Si through Fe3+.
        oxidearr = neoxstr.Split("@"c)
        aposarr = posaStr.Split("@"c)
        bposarr = posbStr.Split("@"c)
        cposarr = poscStr.Split("@"c)
        tposarr = tposStr.Split("@"c)
        wposarr = wposStr.Split("@"c)
        totalarr = totalstr.Split("@"c)
        modelarr = modstr.Split("@"c)

        ' Rows(iRow) refers to the row Add just created only if the grid started empty. A second
        ' call would write the labels into the existing top rows and leave the new rows blank.
        For iRow = 0 To oxidearr.Count - 1
            dgvOxidesAmf.Rows.Add()
            dgvOxidesAmf.Rows(iRow).Cells(0).Value = oxidearr(iRow)
        Next

        For iA = 0 To aposarr.Count - 1
            dgvAposAmf.Rows.Add()
            dgvAposAmf.Rows(iA).Cells(0).Value = aposarr(iA)
        Next

        For iB = 0 To bposarr.Count - 1
            dgvBposAmf.Rows.Add()
            dgvBposAmf.Rows(iB).Cells(0).Value = bposarr(iB)
        Next

        For iC = 0 To cposarr.Count - 1
            dgvCposAmf.Rows.Add()
            dgvCposAmf.Rows(iC).Cells(0).Value = cposarr(iC)
        Next

        For iT = 0 To tposarr.Count - 1
            dgvTposAmf.Rows.Add()
            dgvTposAmf.Rows(iT).Cells(0).Value = tposarr(iT)
        Next

        For iW = 0 To wposarr.Count - 1
            dgvWposAmf.Rows.Add()
            dgvWposAmf.Rows(iW).Cells(0).Value = wposarr(iW)
        Next

        For iT = 0 To totalarr.Count - 1
            dgvTotalAmf.Rows.Add()
            dgvTotalAmf.Rows(iT).Cells(0).Value = totalarr(iT)
        Next

        For iM = 0 To modelarr.Count - 1
            dgvModAmf.Rows.Add()
            dgvModAmf.Rows(iM).Cells(0).Value = modelarr(iM)
        Next

    End Sub

    ''' <summary>
    ''' Fills the pyroxene grids. posaStr goes to the T grid, posbStr to M1 and poscStr to M2, then
    ''' end members, moduli and the J/Q/Al(tot) indicator grid.
    ''' </summary>
    Private Sub InitTablPxn()

        Dim oxidearr(), aposarr(), bposarr(), cposarr(), modelarr(), minalarr(), indicarr() As String
        Dim neoxstr, posaStr, posbStr, poscStr, modstr, minalstr, indicstr As String
        Dim iRow, iA, iB, iC, iY, ii, ix As Integer

        ' The number of oxide labels sets the row count of dgvOxidesPxn, and pasting into that
        ' grid stops at its last row.
        neoxstr = nmOxPxnStandart
        posaStr = "Si@Al(IV)@Fe3+"
        posbStr = "Al(VI)@Fe3+@Ti@Cr@Sc@Zn@Ni@Mg@Fe2+@Mn"
        ' Mg, Fe2+ and Mn are listed both here and in the M1 list.
        poscStr = "Mg@Fe2+@Mn@Li@Ca@Na"
        minalstr = "Enst@Fslt@Woll@Jad@Aeg@CMF"
        ' Four labels here give four rows in dgvModPxn.
        modstr = "X(Fe)@X(Mn)@X(Mg)@X(Ca)"
        indicstr = "J@Q@Al(tot)"

        oxidearr = neoxstr.Split("@"c)
        aposarr = posaStr.Split("@"c)
        bposarr = posbStr.Split("@"c)
        cposarr = poscStr.Split("@"c)
        modelarr = modstr.Split("@"c)
        minalarr = minalstr.Split("@"c)
        indicarr = indicstr.Split("@"c)

        For iRow = 0 To oxidearr.Count - 1
            dgvOxidesPxn.Rows.Add()
            dgvOxidesPxn.Rows(iRow).Cells(0).Value = oxidearr(iRow)
        Next

        For iA = 0 To aposarr.Count - 1
            dgvTposPxn.Rows.Add()
            dgvTposPxn.Rows(iA).Cells(0).Value = aposarr(iA)
        Next

        For iB = 0 To bposarr.Count - 1
            dgvM1posPxn.Rows.Add()
            dgvM1posPxn.Rows(iB).Cells(0).Value = bposarr(iB)
        Next

        For iC = 0 To cposarr.Count - 1
            dgvM2posPxn.Rows.Add()
            dgvM2posPxn.Rows(iC).Cells(0).Value = cposarr(iC)
        Next

        For iY = 0 To minalarr.Count - 1
            dgvMinalPxn.Rows.Add()
            dgvMinalPxn.Rows(iY).Cells(0).Value = minalarr(iY)
        Next

        For ii = 0 To modelarr.Count - 1
            dgvModPxn.Rows.Add()
            dgvModPxn.Rows(ii).Cells(0).Value = modelarr(ii)
        Next

        For ix = 0 To indicarr.Count - 1
            dgvIndPxn.Rows.Add()
            dgvIndPxn.Rows(ix).Cells(0).Value = indicarr(ix)
        Next

    End Sub

    ''' <summary>
    ''' Fills the mica tables: the I grid from posaStr, M from posbStr, T from poscStr, then the
    ''' OH/F/Cl grid, end members and moduli.
    ''' </summary>
    Private Sub InitTablMic()

        Dim oxidearr(), aposarr(), bposarr(), cposarr(), minalarr(), anionarr(), modelarr() As String
        Dim neoxstr, posaStr, posbStr, poscStr, minalstr, anionStr, modstr As String
        Dim iRow, iA, iB, iC, iT, iM, ii As Integer

        ' The oxide labels come from nmOxMicaStandart; like the other oxide grids, only column 0
        ' is filled and the value columns are left for input or paste.
        neoxstr = nmOxMicaStandart
        posaStr = "Na@K@Rb@Cs@Ca@Ba@Sr"
        posbStr = "Li@Fe2+@Mn@Mg@Zn@Ni@Al(VI)@Ti@Cr@V@Fe3+"
        poscStr = "Si@Al(IV)@B@Fe3+"
        anionStr = "OH@F@Cl"
        minalstr = "Phl@Ann@Sid@Eas"
        ' Eight labels, so dgvModMic gets eight rows, from Al(tot) to feal.
        modstr = "Al(tot)@I.E.@Mg x Li@X(Mg)@X(Fe)@X(Al)@mgli@feal"

        oxidearr = neoxstr.Split("@"c)
        aposarr = posaStr.Split("@"c)
        bposarr = posbStr.Split("@"c)
        cposarr = poscStr.Split("@"c)
        minalarr = minalstr.Split("@"c)
        anionarr = anionStr.Split("@"c)
        modelarr = modstr.Split("@"c)

        For iRow = 0 To oxidearr.Count - 1
            dgvOxidesMic.Rows.Add()
            dgvOxidesMic.Rows(iRow).Cells(0).Value = oxidearr(iRow)
        Next

        For iA = 0 To aposarr.Count - 1
            dgvIposMic.Rows.Add()
            dgvIposMic.Rows(iA).Cells(0).Value = aposarr(iA)
        Next

        For iB = 0 To bposarr.Count - 1
            dgvMposMic.Rows.Add()
            dgvMposMic.Rows(iB).Cells(0).Value = bposarr(iB)
        Next

        For iC = 0 To cposarr.Count - 1
            dgvTposMic.Rows.Add()
            dgvTposMic.Rows(iC).Cells(0).Value = cposarr(iC)
        Next

        ' The anion labels OH, F and Cl go into dgvAposMic.
        For iT = 0 To anionarr.Count - 1
            dgvAposMic.Rows.Add()
            dgvAposMic.Rows(iT).Cells(0).Value = anionarr(iT)
        Next

        For iM = 0 To minalarr.Count - 1
            dgvMinalMic.Rows.Add()
            dgvMinalMic.Rows(iM).Cells(0).Value = minalarr(iM)
        Next

        For ii = 0 To modelarr.Count - 1
            dgvModMic.Rows.Add()
            dgvModMic.Rows(ii).Cells(0).Value = modelarr(ii)
        Next

    End Sub

    ''' <summary>
    ''' Fills the garnet grids: X sites from posaStr, Y from posbStr, Z from poscStr and the anion
    ''' grid from posfStr. It also fills end members, moduli, and a two-row parameter grid from
    ''' modpstr.
    ''' </summary>
    Private Sub InitTablGrt()

        Dim oxidearr(), aposarr(), bposarr(), cposarr(), posfarr(), modelarr(), minalarr() As String
        Dim modeparr() As String
        Dim neoxstr, posaStr, posbStr, poscStr, posfStr, modstr, minalstr, modpstr As String
        Dim iRow, iA, iB, iC, iT, iM, iY, ii As Integer

        neoxstr = nmOxGrtStandart
        posaStr = "Na@Mg@Ca@Mn2+@Fe2+@Y"
        ' The Y list repeats Mg and Fe2+ from the X list and Si, Al and Fe3+ from the Z list.
        posbStr = "Mg@Al@Si@Sc@Ti@V@Cr@Fe2+@Fe3+@Mn3+@Zr@Sn"
        poscStr = "Si@Al@Fe3+"
        posfStr = "F@Cl@OH@O"
        minalstr = "Pyr.@Alm.@Spess.@Andr.@Gross.@Uvar."
        modstr = "f@XFe@XMn@XMg@XCa@ModMg"
        ' Two labels, so dgvParamGrt gets exactly two rows.
        modpstr = "RI@a0"
        oxidearr = neoxstr.Split("@"c)
        aposarr = posaStr.Split("@"c)
        bposarr = posbStr.Split("@"c)
        cposarr = poscStr.Split("@"c)
        posfarr = posfStr.Split("@"c)
        modelarr = modstr.Split("@"c)
        minalarr = minalstr.Split("@"c)
        modeparr = modpstr.Split("@"c)

        For iRow = 0 To oxidearr.Count - 1
            dgvOxidesGrt.Rows.Add()
            dgvOxidesGrt.Rows(iRow).Cells(0).Value = oxidearr(iRow)
        Next

        For iA = 0 To aposarr.Count - 1
            dgvPosXGrt.Rows.Add()
            dgvPosXGrt.Rows(iA).Cells(0).Value = aposarr(iA)
        Next

        For iB = 0 To bposarr.Count - 1
            dgvPosYGrt.Rows.Add()
            dgvPosYGrt.Rows(iB).Cells(0).Value = bposarr(iB)
        Next

        For iC = 0 To cposarr.Count - 1
            dgvPosZGrt.Rows.Add()
            dgvPosZGrt.Rows(iC).Cells(0).Value = cposarr(iC)
        Next

        For iT = 0 To posfarr.Count - 1
            dgvPosFGrt.Rows.Add()
            dgvPosFGrt.Rows(iT).Cells(0).Value = posfarr(iT)
        Next

        For ii = 0 To minalarr.Count - 1
            dgvMinalGrt.Rows.Add()
            dgvMinalGrt.Rows(ii).Cells(0).Value = minalarr(ii)
        Next

        For iM = 0 To modelarr.Count - 1
            dgvModGrt.Rows.Add()
            dgvModGrt.Rows(iM).Cells(0).Value = modelarr(iM)
        Next

        For iY = 0 To modeparr.Count - 1
            dgvParamGrt.Rows.Add()
            dgvParamGrt.Rows(iY).Cells(0).Value = modeparr(iY)
        Next

    End Sub

    ''' <summary>
    ''' Fills the feldspar grids: oxides, two site grids (eight and four rows), three end members
    ''' and three moduli.
    ''' </summary>
    Private Sub InitTablFs()

        Dim oxidearr(), aposarr(), bposarr(), modelarr(), minalarr() As String
        Dim neoxstr, posaStr, posbStr, modstr, minalstr As String
        Dim iRow, iA, iB, iC, iY As Integer

        neoxstr = nmOxFsStandart
        posaStr = "Na@K@Ca@Ba@Sr@Fe2+@Mn@Mg"
        ' Fe3+ and Si are listed here, in the second site grid, next to Al and Ti.
        posbStr = "Al@Ti@Fe3+@Si"
        minalstr = "Alb.@Anort.@Orth."
        modstr = "XNa@XK@XCa"

        oxidearr = neoxstr.Split("@"c)
        aposarr = posaStr.Split("@"c)
        bposarr = posbStr.Split("@"c)
        minalarr = minalstr.Split("@"c)
        modelarr = modstr.Split("@"c)

        For iRow = 0 To oxidearr.Count - 1
            dgvOxidesFs.Rows.Add()
            dgvOxidesFs.Rows(iRow).Cells(0).Value = oxidearr(iRow)
        Next

        For iA = 0 To aposarr.Count - 1
            dgvP1posFs.Rows.Add()
            dgvP1posFs.Rows(iA).Cells(0).Value = aposarr(iA)
        Next

        For iB = 0 To bposarr.Count - 1
            dgvP2posFs.Rows.Add()
            dgvP2posFs.Rows(iB).Cells(0).Value = bposarr(iB)
        Next

        For iC = 0 To minalarr.Count - 1
            dgvMinalFs.Rows.Add()
            dgvMinalFs.Rows(iC).Cells(0).Value = minalarr(iC)
        Next

        For iY = 0 To modelarr.Count - 1
            dgvModFs.Rows.Add()
            dgvModFs.Rows(iY).Cells(0).Value = modelarr(iY)
        Next

    End Sub

End Class
