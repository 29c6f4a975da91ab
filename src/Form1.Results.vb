Partial Public Class Form1

    ''' <summary>
    ''' Copies the amphibole results from form-level fields into the amphibole tab and computes
    ''' nothing itself, so it shows whatever the last calculation left in those fields. Only column
    ''' 1 of each grid is written; the other columns are not touched here.
    ''' </summary>
    Private Sub ShowResultsAmf()
        'Отображение результатов расчета по амфиболам
        With Me
            ' Row indices match the fixed row order of each grid, so adding or reordering a grid
            ' row means changing these indices too. Cells take the raw numbers, while the sum
            ' boxes get formatted text.
            .dgvTposAmf.Rows(0).Cells(1).Value = siT2
            .dgvTposAmf.Rows(1).Cells(1).Value = pT2
            .dgvTposAmf.Rows(2).Cells(1).Value = beT2
            .dgvTposAmf.Rows(3).Cells(1).Value = alivT2
            .dgvTposAmf.Rows(4).Cells(1).Value = tiT2
            .dgvTposAmf.Rows(5).Cells(1).Value = fe3T2
            ' The T sum comes from sumT1 rather than from the cells above, so it only agrees with
            ' them if the calculation keeps the two in step.
            .txtTsumAmf.Text = Format(sumT1, "0.000")
            '
            .dgvCposAmf.Rows(0).Cells(1).Value = tiN2
            ' Ti and Fe3+ appear in both the T grid above and this C grid, each from its own
            ' field, so the calculation decides how they are split between sites and this method
            ' only shows the result.
            .dgvCposAmf.Rows(1).Cells(1).Value = zrN2
            .dgvCposAmf.Rows(2).Cells(1).Value = alviN2
            .dgvCposAmf.Rows(3).Cells(1).Value = scN2
            .dgvCposAmf.Rows(4).Cells(1).Value = vN2
            .dgvCposAmf.Rows(5).Cells(1).Value = crN2
            .dgvCposAmf.Rows(6).Cells(1).Value = mn3N2
            .dgvCposAmf.Rows(7).Cells(1).Value = fe3N2
            .dgvCposAmf.Rows(8).Cells(1).Value = coN2
            .dgvCposAmf.Rows(9).Cells(1).Value = niN2
            .dgvCposAmf.Rows(10).Cells(1).Value = znN2
            .dgvCposAmf.Rows(11).Cells(1).Value = mn2N2
            .dgvCposAmf.Rows(12).Cells(1).Value = fe2N2
            .dgvCposAmf.Rows(13).Cells(1).Value = mgN2
            ' Row 14 is the highest index written to the C grid, so that grid needs at least 15
            ' rows. With fewer, the row indexer throws ArgumentOutOfRangeException, and the grids
            ' and boxes after it keep their old values.
            .dgvCposAmf.Rows(14).Cells(1).Value = liN2
            ' Format follows the current culture, so "0.000" shows a comma as the decimal
            ' separator under a Russian locale.
            .txtCsumAmf.Text = Format(SumC1, "0.000")
            '
            .dgvBposAmf.Rows(0).Cells(1).Value = mn2B2
            ' Mn2+, Fe2+ and Mg also have C-site rows above, but these B-site cells come from
            ' separate fields.
            .dgvBposAmf.Rows(1).Cells(1).Value = fe2B2
            .dgvBposAmf.Rows(2).Cells(1).Value = mgB2
            .dgvBposAmf.Rows(3).Cells(1).Value = litB2
            .dgvBposAmf.Rows(4).Cells(1).Value = caB2
            .dgvBposAmf.Rows(5).Cells(1).Value = srB2
            .dgvBposAmf.Rows(6).Cells(1).Value = naB2
            ' Format with "0.000" rounds to three places. For example, 1.99951 appears as 2.000
            ' (2,000 with a comma separator), so a shown 2.000 does not mean the field is exactly
            ' 2.
            .txtBsumAmf.Text = Format(SumB1, "0.000")
            ' Ca, Li and Na here come from A-site fields, kept apart from their B-site fields
            ' above.
            .dgvAposAmf.Rows(0).Cells(1).Value = caA2
            .dgvAposAmf.Rows(1).Cells(1).Value = liA2
            .dgvAposAmf.Rows(2).Cells(1).Value = naA2
            .dgvAposAmf.Rows(3).Cells(1).Value = pbA2
            .dgvAposAmf.Rows(4).Cells(1).Value = kA2
            .txtAsumAmf.Text = Format(SumA1, "0.000")
            '
            .dgvWposAmf.Rows(0).Cells(1).Value = ohW
            .dgvWposAmf.Rows(1).Cells(1).Value = fW
            .dgvWposAmf.Rows(2).Cells(1).Value = clW
            .dgvWposAmf.Rows(3).Cells(1).Value = oW
            ' This is the only sum box on the tab named without the Amf suffix, so a search for
            ' Amf controls misses it.
            .txtWsum.Text = Format(SumW, "0.000")
            '
            .dgvTotalAmf.Rows(0).Cells(1).Value = Titot
            .dgvTotalAmf.Rows(1).Cells(1).Value = Altot
            .dgvTotalAmf.Rows(2).Cells(1).Value = Fe3tot
            .dgvTotalAmf.Rows(3).Cells(1).Value = Fe2tot
            .dgvTotalAmf.Rows(4).Cells(1).Value = Mn2tot
            .dgvTotalAmf.Rows(5).Cells(1).Value = Mgtot
            .dgvTotalAmf.Rows(6).Cells(1).Value = Catot
            .dgvTotalAmf.Rows(7).Cells(1).Value = Litot
            .dgvTotalAmf.Rows(8).Cells(1).Value = Natot
            .dgvTotalAmf.Rows(9).Cells(1).Value = ZarTot
            ' The total box is set from SumPos1, not by adding the ten rows above, so if the
            ' fields disagree, the box and the grid disagree too.
            .txtSumPos.Text = Format(SumPos1, "0.000")
            '
            .dgvModAmf.Rows(0).Cells(1).Value = minFamf
            ' The ratio grid has no sum box, and its three cells take the raw values without
            ' formatting.
            .dgvModAmf.Rows(1).Cells(1).Value = minxfeamf
            .dgvModAmf.Rows(2).Cells(1).Value = xmgaf
            '
            .lblTypAmf.Text = AmfType
            .txtGroupAmf.Text = AmfGroupName
            .txtSortAmf.Text = AmfSortName
        End With
    End Sub

    ''' <summary>
    ''' Fills the pyroxene tab in the same way: the T, M1 and M2 site grids with their sums, then
    ''' the end-member, ratio and index grids and the group and name boxes, all from fields set by
    ''' the pyroxene calculation.
    ''' </summary>
    Private Sub ShowResultsPxn()
        'Отображение результатов расчета по пироксенам
        With Me
            .dgvTposPxn.Rows(0).Cells(1).Value = sipx
            .dgvTposPxn.Rows(1).Cells(1).Value = alivpx
            .dgvTposPxn.Rows(2).Cells(1).Value = feitpx
            .txtTsumPxn.Text = Format(sumTpx, "0.000")
            '
            .dgvM1posPxn.Rows(0).Cells(1).Value = alvipx
            .dgvM1posPxn.Rows(1).Cells(1).Value = feimpx
            .dgvM1posPxn.Rows(2).Cells(1).Value = tipx
            .dgvM1posPxn.Rows(3).Cells(1).Value = crpx
            .dgvM1posPxn.Rows(4).Cells(1).Value = scpx
            .dgvM1posPxn.Rows(5).Cells(1).Value = znpx
            .dgvM1posPxn.Rows(6).Cells(1).Value = nipx
            ' Mg, Fe and Mn have M1 fields here and separate M2 fields below, so their split
            ' between the two sites is settled before this method runs.
            .dgvM1posPxn.Rows(7).Cells(1).Value = mgm1px
            .dgvM1posPxn.Rows(8).Cells(1).Value = fem1px
            .dgvM1posPxn.Rows(9).Cells(1).Value = mnm1px
            .txtM1sumPxn.Text = Format(sumM1px, "0.000")
            '
            .dgvM2posPxn.Rows(0).Cells(1).Value = mgm2px
            .dgvM2posPxn.Rows(1).Cells(1).Value = fem2px
            .dgvM2posPxn.Rows(2).Cells(1).Value = mnm2px
            .dgvM2posPxn.Rows(3).Cells(1).Value = lipx
            .dgvM2posPxn.Rows(4).Cells(1).Value = capx
            .dgvM2posPxn.Rows(5).Cells(1).Value = napx
            .txtM2sumPxn.Text = Format(sumM2px, "0.000")
            '
            .dgvMinalPxn.Rows(0).Cells(1).Value = enst
            .dgvMinalPxn.Rows(1).Cells(1).Value = fslt
            .dgvMinalPxn.Rows(2).Cells(1).Value = woll
            .dgvMinalPxn.Rows(3).Cells(1).Value = jad
            .dgvMinalPxn.Rows(4).Cells(1).Value = egir
            .dgvMinalPxn.Rows(5).Cells(1).Value = cmf
            ' End-member sums get two decimals, unlike the three used for site sums.
            .txtSumminPxn.Text = Format(SumMinpx, "0.00")
            '
            .dgvModPxn.Rows(0).Cells(1).Value = xfepx
            .dgvModPxn.Rows(1).Cells(1).Value = xmnpx
            .dgvModPxn.Rows(2).Cells(1).Value = xmgpx
            .dgvModPxn.Rows(3).Cells(1).Value = xcapx
            '
            .dgvIndPxn.Rows(0).Cells(1).Value = j
            .dgvIndPxn.Rows(1).Cells(1).Value = q
            .dgvIndPxn.Rows(2).Cells(1).Value = Altotpx
            .txtGroupPxn.Text = pxgroup
            .txtSortPxn.Text = pxname
        End With
    End Sub

    ''' <summary>
    ''' Fills the mica tab: the I, M, T and A site grids, each with a three-decimal sum, then the
    ''' end-member and ratio grids and four name fields, all read from fields.
    ''' </summary>
    Private Sub ShowResultsMic()
        'Отображение результатов расчета по слюдам
        With Me
            .dgvIposMic.Rows(0).Cells(1).Value = namc
            .dgvIposMic.Rows(1).Cells(1).Value = kmc
            .dgvIposMic.Rows(2).Cells(1).Value = rbmc
            .dgvIposMic.Rows(3).Cells(1).Value = csmc
            .dgvIposMic.Rows(4).Cells(1).Value = camc
            .dgvIposMic.Rows(5).Cells(1).Value = bamc
            .dgvIposMic.Rows(6).Cells(1).Value = srmc
            .txtIsumMic.Text = Format(totImc, "0.000")
            '
            .dgvMposMic.Rows(0).Cells(1).Value = limc
            .dgvMposMic.Rows(1).Cells(1).Value = femc
            .dgvMposMic.Rows(2).Cells(1).Value = mnmc
            .dgvMposMic.Rows(3).Cells(1).Value = mgmc
            .dgvMposMic.Rows(4).Cells(1).Value = znmc
            .dgvMposMic.Rows(5).Cells(1).Value = nimc
            .dgvMposMic.Rows(6).Cells(1).Value = alvimc
            .dgvMposMic.Rows(7).Cells(1).Value = timc
            .dgvMposMic.Rows(8).Cells(1).Value = crmc
            .dgvMposMic.Rows(9).Cells(1).Value = vmc
            ' Row 10 is written last, so the M grid needs at least 11 rows.
            .dgvMposMic.Rows(10).Cells(1).Value = pmfeimc
            .txtMsumMic.Text = Format(totMmc, "0.000")
            '
            .dgvTposMic.Rows(0).Cells(1).Value = simc
            .dgvTposMic.Rows(1).Cells(1).Value = alivmc
            .dgvTposMic.Rows(2).Cells(1).Value = bmc
            .dgvTposMic.Rows(3).Cells(1).Value = tfeimc
            .txtTsumMic.Text = Format(totTmc, "0.000")
            '
            .dgvAposMic.Rows(0).Cells(1).Value = ohmc
            .dgvAposMic.Rows(1).Cells(1).Value = fmc
            .dgvAposMic.Rows(2).Cells(1).Value = clmc
            .txtAsumMic.Text = Format(totAmc, "0.000")
            '
            .dgvMinalMic.Rows(0).Cells(1).Value = flog
            .dgvMinalMic.Rows(1).Cells(1).Value = ann
            .dgvMinalMic.Rows(2).Cells(1).Value = sfl
            .dgvMinalMic.Rows(3).Cells(1).Value = est
            ' Mica end-member sums keep three decimals, unlike the two used for pyroxenes, so
            ' equal totals can look different from tab to tab.
            .txtSumMinalMic.Text = Format(summinmc, "0.000")
            '
            .dgvModMic.Rows(0).Cells(1).Value = altotmc
            .dgvModMic.Rows(1).Cells(1).Value = iemc
            .dgvModMic.Rows(2).Cells(1).Value = modMgLimc
            .dgvModMic.Rows(3).Cells(1).Value = xmgmc
            .dgvModMic.Rows(4).Cells(1).Value = xfemc
            .dgvModMic.Rows(5).Cells(1).Value = xalmc
            .dgvModMic.Rows(6).Cells(1).Value = mglimc
            .dgvModMic.Rows(7).Cells(1).Value = fealmc
            '
            .lblSingMic.Text = SingNameMic
            .lblTypeMic.Text = TypeNameMic
            .txtGroupMic.Text = grNameMic
            .txtSortMic.Text = nameMic
        End With
    End Sub

    ''' <summary>
    ''' Fills the garnet tab: the X, Y, Z and F site grids with their sums, then the end-member,
    ''' ratio and parameter grids and the group and name boxes.
    ''' </summary>
    Private Sub ShowResultsGrt()
        'Отображение результатов расчета по гранатам
        With Me
            .dgvPosXGrt.Rows(0).Cells(1).Value = naxgr
            .dgvPosXGrt.Rows(1).Cells(1).Value = mgxgr
            .dgvPosXGrt.Rows(2).Cells(1).Value = caxgr
            .dgvPosXGrt.Rows(3).Cells(1).Value = mnxgr
            ' Mg and Fe2+ are each shown in both the X and Y grids from separate fields, and Fe3+
            ' in both Y and Z, so where an ion sits is decided before this method runs.
            .dgvPosXGrt.Rows(4).Cells(1).Value = fe2xgr
            .dgvPosXGrt.Rows(5).Cells(1).Value = yxgr
            .txtXsumGrt.Text = Format(sumXgr, "0.000")
            '
            .dgvPosYGrt.Rows(0).Cells(1).Value = mgygr
            .dgvPosYGrt.Rows(1).Cells(1).Value = alygr
            .dgvPosYGrt.Rows(2).Cells(1).Value = siygr
            .dgvPosYGrt.Rows(3).Cells(1).Value = scygr
            .dgvPosYGrt.Rows(4).Cells(1).Value = tiygr
            .dgvPosYGrt.Rows(5).Cells(1).Value = vygr
            .dgvPosYGrt.Rows(6).Cells(1).Value = crygr
            .dgvPosYGrt.Rows(7).Cells(1).Value = fe2ygr
            .dgvPosYGrt.Rows(8).Cells(1).Value = fe3ygr
            .dgvPosYGrt.Rows(9).Cells(1).Value = mn3ygr
            .dgvPosYGrt.Rows(10).Cells(1).Value = zrygr
            .dgvPosYGrt.Rows(11).Cells(1).Value = snygr
            .txtYsumGrt.Text = Format(sumYgr, "0.000")
            '
            .dgvPosZGrt.Rows(0).Cells(1).Value = sizgr
            .dgvPosZGrt.Rows(1).Cells(1).Value = alzgr
            .dgvPosZGrt.Rows(2).Cells(1).Value = fe3zgr
            .txtZsumGrt.Text = Format(sumZgr, "0.000")
            '
            .dgvPosFGrt.Rows(0).Cells(1).Value = fwgr
            .dgvPosFGrt.Rows(1).Cells(1).Value = clwgr
            .dgvPosFGrt.Rows(2).Cells(1).Value = ohwgr
            .dgvPosFGrt.Rows(3).Cells(1).Value = owgr
            .txtFsumGrt.Text = Format(sumWgr, "0.000")
            '
            .dgvMinalGrt.Rows(0).Cells(1).Value = pyr
            .dgvMinalGrt.Rows(1).Cells(1).Value = alm
            .dgvMinalGrt.Rows(2).Cells(1).Value = spess
            .dgvMinalGrt.Rows(3).Cells(1).Value = andr
            .dgvMinalGrt.Rows(4).Cells(1).Value = gross
            .dgvMinalGrt.Rows(5).Cells(1).Value = uvar
            .txtSumMinGrt.Text = Format(summingr, "0.000")
            '
            .dgvModGrt.Rows(0).Cells(1).Value = minFgr
            .dgvModGrt.Rows(1).Cells(1).Value = minxfegr
            .dgvModGrt.Rows(2).Cells(1).Value = xmngr
            .dgvModGrt.Rows(3).Cells(1).Value = xmggr
            .dgvModGrt.Rows(4).Cells(1).Value = xcagr
            .dgvModGrt.Rows(5).Cells(1).Value = modmggr
            '
            .dgvParamGrt.Rows(0).Cells(1).Value = nggr
            .dgvParamGrt.Rows(1).Cells(1).Value = a0gr
            .txtGroupGrt.Text = grtgroup
            .txtSortGrt.Text = grtname
        End With
    End Sub

    ''' <summary>
    ''' Fills the feldspar tab: the P1 and P2 site grids with their sums, the three end-members and
    ''' their sum, three ratios, and the group and name.
    ''' </summary>
    Private Sub ShowResultsFs()
        'Отображение результатов расчета по полевым шпатам
        With Me
            .dgvP1posFs.Rows(0).Cells(1).Value = nafs
            .dgvP1posFs.Rows(1).Cells(1).Value = klfs
            .dgvP1posFs.Rows(2).Cells(1).Value = cafs
            .dgvP1posFs.Rows(3).Cells(1).Value = bafs
            .dgvP1posFs.Rows(4).Cells(1).Value = srfs
            .dgvP1posFs.Rows(5).Cells(1).Value = fefs
            .dgvP1posFs.Rows(6).Cells(1).Value = mnfs
            .dgvP1posFs.Rows(7).Cells(1).Value = mgfs
            .txtP1sumFs.Text = Format(sumP1, "0.000")
            '
            .dgvP2posFs.Rows(0).Cells(1).Value = alfs
            .dgvP2posFs.Rows(1).Cells(1).Value = tifs
            .dgvP2posFs.Rows(2).Cells(1).Value = feifs
            .dgvP2posFs.Rows(3).Cells(1).Value = sifs
            .txtP2sumFs.Text = Format(sumP2, "0.000")
            '
            .dgvMinalFs.Rows(0).Cells(1).Value = ab
            .dgvMinalFs.Rows(1).Cells(1).Value = an
            .dgvMinalFs.Rows(2).Cells(1).Value = kfsfs
            .txtSumMinFs.Text = Format(sumMinal, "0.000")
            '
            .dgvModFs.Rows(0).Cells(1).Value = xnafs
            .dgvModFs.Rows(1).Cells(1).Value = xkfs
            .dgvModFs.Rows(2).Cells(1).Value = xcafs
            .txtGroupFs.Text = FsGroup
            .txtSortFs.Text = FsName
        End With
    End Sub

    ''' <summary>
    ''' Fills the tab for a mineral of any kind. It uses one 22-row grid (rows 0 to 21) instead of
    ''' per-site grids, plus two sums, a ratio grid and two oxygen values, all read from fields that
    ''' must be set first.
    ''' </summary>
    Private Sub ShowResultsAny()
        'Отображение результатов расчета по Любому минералу
        With Me
            .dgvFormUnits.Rows(0).Cells(1).Value = anysi
            .dgvFormUnits.Rows(1).Cells(1).Value = anyti
            .dgvFormUnits.Rows(2).Cells(1).Value = anyal
            .dgvFormUnits.Rows(3).Cells(1).Value = anycr
            .dgvFormUnits.Rows(4).Cells(1).Value = anyfei
            .dgvFormUnits.Rows(5).Cells(1).Value = anyfe
            .dgvFormUnits.Rows(6).Cells(1).Value = anyzn
            .dgvFormUnits.Rows(7).Cells(1).Value = anyni
            .dgvFormUnits.Rows(8).Cells(1).Value = anymn
            .dgvFormUnits.Rows(9).Cells(1).Value = anymg
            .dgvFormUnits.Rows(10).Cells(1).Value = anyca
            .dgvFormUnits.Rows(11).Cells(1).Value = anyba
            .dgvFormUnits.Rows(12).Cells(1).Value = anysr
            .dgvFormUnits.Rows(13).Cells(1).Value = anyna
            .dgvFormUnits.Rows(14).Cells(1).Value = anyk
            .dgvFormUnits.Rows(15).Cells(1).Value = anyp
            .dgvFormUnits.Rows(16).Cells(1).Value = anyco2
            .dgvFormUnits.Rows(17).Cells(1).Value = anys
            .dgvFormUnits.Rows(18).Cells(1).Value = anyf
            .dgvFormUnits.Rows(19).Cells(1).Value = anycl
            .dgvFormUnits.Rows(20).Cells(1).Value = anyoh
            .dgvFormUnits.Rows(21).Cells(1).Value = anyo
            '
            .txtSumKf.Text = Format(sumAny, "0.000")
            ' The two sums come from their own fields, sumAny and sumOany, not from adding up the
            ' grid.
            .txtSumOx.Text = Format(sumOany, "0.000")
            '
            .dgvModAny.Rows(0).Cells(1).Value = xfeAny
            .dgvModAny.Rows(1).Cells(1).Value = xmnAny
            .dgvModAny.Rows(2).Cells(1).Value = xmgAny
            .dgvModAny.Rows(3).Cells(1).Value = xcaAny
            '
            .txtDeltaOAny.Text = Format(deltaO, "0.00")
            .txtSumOxCorrAny.Text = Format(SumOxCorr, "0.00")
        End With
    End Sub

    ''' <summary>
    ''' Call once per element to build a formula such as Mg with a lower index.
    ''' </summary>
    Private Sub ShowElement(ByVal Formula As RichTextBox, ByVal Elm As String, ByVal loInd As Single, ByVal Frmt As Integer, ByVal UpInd As String)
        'Отображение в виде формулы
        Dim fOutC As String
        ' Writes one element into the rich text box: the symbol, an optional upper index and an
        ' optional lower index, so calling it element after element builds a formula from left to
        ' right. Both fonts are created anew on each call.
        Dim fOutN As String

        ' Element symbols are 12 pt bold and the indices 8 pt regular, so the indices read as
        ' smaller raised or lowered text.
        Dim ElmFont As New Font("Times New Roman", 12, FontStyle.Bold, GraphicsUnit.Point)
        Dim HdrFont As New Font("Times New Roman", 8, FontStyle.Regular, GraphicsUnit.Point)

        'name
        Formula.SelectionFont = ElmFont
        ' The symbol replaces the current selection at the caret, while both indices below are
        ' appended at the end of the text.
        Formula.SelectedText = Elm

        'верхние индексы
        If UpInd <> "-" Then
            ' The string "-" means there is no upper index; any other value is written in the
            ' small font.
            Formula.SelectionFont = HdrFont
            ' A positive offset raises the text above the baseline. It is reset right after, so
            ' the lower index and later text are not raised.
            Formula.SelectionCharOffset = 3
            Formula.AppendText(UpInd)
            Formula.SelectionCharOffset = 0
        End If

        'количественные
        fOutC = "0.000"
        ' Frmt is the number of decimals for the lower index, from 0 to 4. Any other value keeps
        ' the three-decimal default.
        Select Case Frmt
            ' For example, loInd 1.23456 with Frmt 2 uses "0.00" and prints 1.23 (1,23 with a
            ' comma separator).
            Case 0
                fOutC = "0"
            Case 1
                fOutC = "0.0"
            Case 2
                fOutC = "0.00"
            Case 3
                fOutC = "0.000"
            Case 4
                fOutC = "0.0000"
        End Select

        'нижние индексы
        If loInd <> 0 Then
            ' An index of exactly 0 writes nothing, so the symbol stands alone. A small non-zero
            ' value still prints: 0.0004 with Frmt 3 shows 0.000.
            fOutN = Format(loInd, fOutC)
            Formula.SelectionFont = HdrFont
            ' A negative offset lowers the text below the baseline to make a subscript.
            Formula.SelectionCharOffset = -5
            Formula.AppendText(fOutN)
        End If

        ' This reset runs on every path, so text written after this call starts on the baseline
        ' even when only a symbol was written.
        Formula.SelectionCharOffset = 0
    End Sub

End Class
