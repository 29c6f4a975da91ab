''' <summary>
''' Recasts a garnet analysis to a 12-oxygen, 8-cation formula, distributes the cations over the Z,
''' Y and X sites and the W anions, derives end-member percentages, and names the garnet.
''' CalcDataGrt reads oxide contents and their divisors from module-level values kept elsewhere and
''' fills this module's public site, ratio and end-member fields. ClassifyGrt reads only those
''' fields, so it must run after CalcDataGrt. The calculation goes from moles to a 12-oxygen recast,
''' estimates Fe3+ and Mn3+ from charge balance when no Fe2O3 is entered, and normalises to 8
''' cations. It then fills Z, then Y, then X in that order, because each site takes what the
''' previous one left.
''' </summary>
Module modGrtCalc
    Public grtgroup As String
    Public grtname As String
    'Cations X position
    Public naxgr As Single
    Public mgxgr As Single
    Public caxgr As Single
    Public mnxgr As Single
    Public fe2xgr As Single
    Public yxgr As Single
    Public sumXgr As Single
    'Cations Y position
    Public mgygr As Single
    Public alygr As Single
    Public siygr As Single
    Public scygr As Single
    Public tiygr As Single
    Public vygr As Single
    Public crygr As Single
    Public fe2ygr As Single
    Public fe3ygr As Single
    Public mn3ygr As Single
    Public zrygr As Single
    Public snygr As Single
    Public sumYgr As Single
    'Cations Z position
    Public alzgr As Single
    Public sizgr As Single
    Public fe3zgr As Single
    Public ohzgr As Single
    Public sumZgr As Single
    'Anions W position
    Public ohwgr As Single
    Public owgr As Single
    Public fwgr As Single
    Public clwgr As Single
    Public sumWgr As Single

    ''' <summary>
    ''' Ratios and end-member percentages are computed at the end of CalcDataGrt; ClassifyGrt uses
    ''' pyr, alm, spess, gross and andr from this group.
    ''' </summary>
    Public minFgr As Single
    Public minxfegr As Single
    Public xmggr As Single
    Public xfegr As Single
    Public xmngr As Single
    Public xcagr As Single
    Public modmggr As Single
    Public pyr As Single
    Public alm As Single
    Public spess As Single
    Public gross As Single
    Public andr As Single
    Public uvar As Single
    Public nggr As Single
    Public a0gr As Single
    Public sumgr As Single
    Public summingr As Single
    Public Sub CalcDataGrt()
        Const oxygen As Integer = 12 : Const cation As Integer = 8
        Dim koef, mgexcess As Single
        Dim catmolsi, catmolti, catmolzr, catmolsn, catmoly, catmolal, catmolsc, catmolcr, catmolv,
            catmolfe3, catmolfe2, catmolmn3, catmolmn2, catmolmg, catmolca, catmolna, catmoloh, sumcatmol As Single
        Dim ionsi, iontio2, ionzro2, ionsno2, ionyo15, ionalo15, ionscoo15, ioncro15, ionvo15,
            ionfeo15, ionfeo, ionmno15, ionmno, ionmgo, ioncao, ionnao, ionf, ioncl, ionoh, ionfcl, oxsum As Single
        Dim oxnsi, oxnti, oxnzr, oxnsn, oxny, oxnal, oxnsc, oxncr, oxnv, oxnfe3, oxnfe2, oxnmn2, oxnmn3,
            oxnmg, oxnca, oxnna, oxnf, oxncl, oxnoh, oxnfcl, sumoxn As Single
        Dim cnsi, cnti, cnzr, cnsn, cny, cnal, cnsc, cncr, cnv, cnfe3, cnfe2, cnmn2, cnmn3,
            cnmg, cnca, cnna, cnf, cncl, cnoh, sumcn As Single
        Dim recsi, recti, reczr, recsn, recy, recal, recsc, reccr, recv, recfe3, recfe2, recmn3, recmn2,
            recmg, recca, recna, recf, reccl, recoh, recfcl, sumrec As Single
        Dim c2si, c2ti, c2zr, c2sn, c2y, c2al, c2sc, c2cr, c2v, c2fe2, c2fe3, c2mn2, c2mn3,
            c2mg, c2ca, c2na, c2f, c2cl, c2oh, sumc2 As Single
        Dim apfusi, apfuti, apfuzr, apfusn, apfuy, apfual, apfusc, apfucr, apfuv, apfufe3, apfufe2,
            apfumn2, apfumn3, apfumg, apfuca, apfuna, apfuoh, apfuf, apfucl As Single
        Dim fosi, foti, fozr, fosn, foy, foal, fosc, focr, fov, fofe3, fofe2, fomn2, fomn3,
            fomg, foca, fona, fof, focl, fooh, fofcl, sumfo As Single

        ' Any exception ends the calculation silently, leaving fields assigned before it with new
        ' values and the rest with those of the previous call. Single division by zero gives
        ' Infinity or NaN instead of throwing, so empty components pass through as such values.
        Try
            'Cation moles
            catmolsi = sic / catSi
            catmolti = tic / catTi
            catmolzr = zrc / catZr
            catmolsn = snc / catSn
            catmoly = yc / catY
            catmolal = alc / catAl
            catmolsc = scc / catSc
            catmolcr = crc / catCr
            catmolv = vc / catV
            ' A positive feic both supplies Fe3+ moles here and, further down, switches off the
            ' charge-balance estimate of both Fe3+ and Mn3+; a zero or negative feic counts as no
            ' Fe3+ entered.
            If feic > 0 Then
                catmolfe3 = feic / catFei
            Else
                catmolfe3 = 0
            End If
            catmolfe2 = fec / catFe
            ' Mn3+ moles come only from a positive mn3c; otherwise Mn3+ can still arise from the
            ' charge-balance step.
            If mn3c > 0 Then
                catmolmn3 = mn3c / catMni
            Else
                catmolmn3 = 0
            End If
            catmolmn2 = mn2c / catMn
            catmolmg = mgc / catMg
            catmolca = cac / catCa
            catmolna = nac / catNa
            catmoloh = ohc / catHO
            sumcatmol = catmolsi + catmolti + catmolzr + catmolsn + catmoly + catmolal + catmolsc +
                catmolcr + catmolv + catmolfe3 + catmolfe2 + catmolmn2 + catmolmg + catmolca + catmolna + catmoloh

            'Oxygen moles
            ionsi = sic / anSi
            iontio2 = tic / anTi
            ionzro2 = zrc / anZr
            ionsno2 = snc / anSn
            ionyo15 = yc / anY
            ionalo15 = alc / anAl
            ionscoo15 = scc / anSc
            ioncro15 = crc / anCr
            ionvo15 = vc / anV
            If feic > 0 Then
                ionfeo15 = feic / anFei
            Else
                ionfeo15 = 0
            End If
            ionfeo = fec / anFe
            If mn3c > 0 Then
                ionmno15 = mn3c / anMni
            Else
                ionmno15 = 0
            End If
            ionmno = mn2c / anMn
            ionmgo = mgc / anMg
            ioncao = cac / anCa
            ionnao = nac / anNa
            ionf = fc / anF
            ioncl = clc / anCl
            ionoh = ohc / anHO
            ionfcl = ionf * 0.5 + ioncl * 0.5
            oxsum = ionsi + iontio2 + ionzro2 + ionsno2 + ionyo15 + ionalo15 + ionscoo15 + ioncro15 +
                ionvo15 + ionfeo15 + ionfeo + ionmno15 + ionmno + ionmgo + ioncao + ionnao + ionf + ioncl + ionoh + ionfcl
            ' koef brings the oxygen total to 12 and is also applied to the cation moles, so
            ' oxygens and cations share one basis.
            koef = oxygen / oxsum

            'Oxygen recalculated on 12 oxygen
            oxnsi = ionsi * koef
            oxnti = iontio2 * koef
            oxnzr = ionzro2 * koef
            oxnsn = ionsno2 * koef
            oxny = ionyo15 * koef
            oxnal = ionalo15 * koef
            oxnsc = ionscoo15 * koef
            oxncr = ioncro15 * koef
            oxnv = ionvo15 * koef
            oxnfe3 = ionfeo15 * koef
            oxnfe2 = ionfeo * koef
            oxnmn2 = ionmno * koef
            oxnmn3 = ionmno15 * koef
            oxnmg = ionmgo * koef
            oxnca = ioncao * koef
            oxnna = ionnao * koef
            oxnf = ionf * koef
            oxncl = ioncl * koef
            oxnoh = ionoh * koef
            oxnfcl = oxnf * 0.5 + oxncl * 0.5
            sumoxn = oxnsi + oxnti + oxnzr + oxnsn + oxny + oxnal + oxnsc + oxncr + oxnv + oxnfe3 +
                oxnfe2 + oxnmn2 + oxnmn3 + oxnmg + oxnca + oxnna + oxnf + oxncl + oxnoh + oxnfcl

            'Cations recalculated on 12 oxygen
            cnsi = catmolsi * koef
            cnti = catmolti * koef
            cnzr = catmolzr * koef
            cnsn = catmolsn * koef
            cny = catmoly * koef
            cnal = catmolal * koef
            cnsc = catmolsc * koef
            cncr = catmolcr * koef
            cnv = catmolv * koef
            cnfe3 = catmolfe3 * koef
            cnfe2 = catmolfe2 * koef
            cnmn2 = catmolmn2 * koef
            cnmn3 = catmolmn3 * koef
            cnmg = catmolmg * koef
            cnca = catmolca * koef
            cnna = catmolna * koef
            ' F and Cl cations are a quarter of their 12-oxygen values, and OH is a quarter of its
            ' cation moles, rather than following the catmol route used above.
            cnf = 0.25 * oxnf
            cncl = 0.25 * oxncl
            cnoh = catmoloh / 4 * koef
            sumcn = cnsi + cnti + cnzr + cnsn + cny + cnal + cnsc + cncr + cnv + cnfe3 + cnfe2 + cnmn2 + cnmn3 +
                cnmg + cnca + cnna + cnf + cncl + cnoh

            'Fe3+ and Mn3+ from charge balance
            recsi = oxnsi
            recti = oxnti
            reczr = oxnzr
            recsn = oxnsn
            recy = oxny
            recal = oxnal
            recsc = oxnsc
            reccr = oxncr
            recv = oxnv
            ' When feic is positive, the entered Fe3+ stands. Otherwise, when cations per oxygen
            ' exceed 2/3, the oxygen shortfall 1.5*sumcn - sumoxn is made up by turning FeO into
            ' Fe2O3. Each unit of shortfall gives 3 of Fe3+ oxygen, capped at oxnfe2 * 1.5, which
            ' converts all FeO. Example: sumcn 8.1 and sumoxn 12 give a shortfall of 0.15; with
            ' oxnfe2 at 2, half of it is 1, which is above 0.15, so recfe3 is 0.45.
            If feic > 0 Then
                recfe3 = oxnfe3
            Else
                If sumcn / sumoxn > 2 / 3 Then
                    If 1.5 * sumcn - sumoxn > oxnfe2 * 0.5 Then
                        recfe3 = oxnfe2 * 1.5
                    Else
                        recfe3 = 3 * (1.5 * sumcn - sumoxn)
                    End If
                Else
                    ' At or below 2/3, no Fe3+ is estimated; oxnfe3 is zero on this path because
                    ' ionfeo15 was set to zero.
                    recfe3 = oxnfe3
                End If
            End If
            If feic > 0 Then
                recfe2 = oxnfe2
            Else
                ' Two thirds of the estimated Fe3+ oxygen is removed from FeO, so in the example
                ' recfe2 = 2 - 0.3 = 1.7 and total iron oxygen rises by 0.15, the shortfall. With
                ' no FeO, recfe2 keeps the zero that a Single local starts with.
                If oxnfe2 > 0 Then
                    recfe2 = oxnfe2 - 2 / 3 * recfe3
                End If
            End If
            ' Mn3+ follows the Fe3+ pattern on whatever shortfall Fe3+ did not cover, since 1/3 of
            ' recfe3 is the part Fe took, and it is capped at oxnmn2 * 1.5. A positive feic skips
            ' this step too and keeps only the entered Mn3+.
            If feic > 0 Then
                recmn3 = oxnmn3
            Else
                If sumcn / sumoxn > 2 / 3 Then
                    If 1.5 * sumcn - sumoxn - 1 / 3 * recfe3 > oxnmn2 * 0.5 Then
                        recmn3 = oxnmn2 * 1.5
                    Else
                        recmn3 = 3 * (1.5 * sumcn - sumoxn - 1 / 3 * recfe3)
                    End If
                Else
                    recmn3 = oxnmn3
                End If
            End If
            ' Only estimated Mn3+ comes out of MnO; entered Mn2O3 is already apart from it.
            recmn2 = oxnmn2 - 2 / 3 * (recmn3 - oxnmn3)
            recmg = oxnmg
            recca = oxnca
            recna = oxnna
            recf = oxnf
            reccl = oxncl
            recoh = oxnoh
            recfcl = oxnfcl
            sumrec = recsi + recti + reczr + recsn + recy + recal + recsc + reccr + recv + recfe3 + recfe2 +
                recmn2 + recmg + recca + recna + recf + reccl + recoh + recfcl

            'Cations after charge balance
            c2si = cnsi
            c2ti = cnti
            c2zr = cnzr
            c2sn = cnsn
            c2y = cny
            c2al = cnal
            c2sc = cnsc
            c2cr = cncr
            c2v = cnv
            c2fe2 = recfe2
            ' The factor 2/3 turns a trivalent oxide's oxygen into cations, two per three oxygens;
            ' F and Cl again take a quarter.
            c2fe3 = 0.666666666666667 * recfe3
            c2mn2 = recmn2
            c2mn3 = 0.666666666666667 * recmn3
            c2mg = cnmg
            c2ca = cnca
            c2na = cnna
            c2f = 0.25 * recf
            c2cl = 0.25 * reccl
            c2oh = cnoh
            sumc2 = c2si + c2ti + c2zr + c2sn + c2y + c2al + c2sc + c2cr + c2v + c2fe3 + c2fe2 + c2mn2 +
                c2mg + c2ca + c2na + c2f + c2cl + c2oh

            'Cations per formula unit on 8 cations
            apfusi = c2si / sumcn * cation
            apfuti = c2ti / sumcn * cation
            apfuzr = c2zr / sumcn * cation
            apfusn = c2sn / sumcn * cation
            apfuy = c2y / sumcn * cation
            apfual = c2al / sumcn * cation
            apfusc = c2sc / sumcn * cation
            apfucr = c2cr / sumcn * cation
            apfuv = c2v / sumcn * cation
            apfufe3 = c2fe3 / sumcn * cation
            apfufe2 = c2fe2 / sumcn * cation
            apfumn2 = c2mn2 / sumcn * cation
            apfumn3 = c2mn3 / sumcn * cation
            apfumg = c2mg / sumcn * cation
            apfuca = c2ca / sumcn * cation
            apfuna = c2na / sumcn * cation
            apfuoh = c2oh / sumcn * cation
            apfuf = c2f / sumcn * cation
            apfucl = c2cl / sumcn * cation
            ' Mn2+, Mg, Ca and Na above 3 per formula unit overflow X; the excess, at most all of
            ' the Mg, is later offered to Y. Example: 0.2 + 2.0 + 0.5 + 0.4 = 3.1 gives mgexcess
            ' 0.1.
            If apfumn2 + apfumg + apfuca + apfuna > 3 Then
                If apfumg > apfumn2 + apfumg + apfuca + apfuna - 3 Then
                    mgexcess = apfumn2 + apfumg + apfuca + apfuna - 3
                Else
                    mgexcess = apfumg
                End If
            Else
                mgexcess = 0
            End If

            'Oxygen per formula unit on 8 cations
            fosi = recsi / sumcn * cation
            foti = recti / sumcn * cation
            fozr = reczr / sumcn * cation
            fosn = recsn / sumcn * cation
            foy = recy / sumcn * cation
            foal = recal / sumcn * cation
            fosc = recsc / sumcn * cation
            focr = reccr / sumcn * cation
            fov = recv / sumcn * cation
            fofe3 = recfe3 / sumcn * cation
            fofe2 = recfe2 / sumcn * cation
            fomn2 = recmn2 / sumcn * cation
            fomn3 = recmn3 / sumcn * cation
            fomg = recmg / sumcn * cation
            foca = recca / sumcn * cation
            fona = recna / sumcn * cation
            fof = recf / sumcn * cation
            focl = reccl / sumcn * cation
            fooh = recoh / sumcn * cation
            fofcl = recfcl / sumcn * cation
            sumfo = fosi + foti + fozr + fosn + foy + foal + fosc + focr + fov + fofe3 + fofe2 + fomn2 +
                fomg + foca + fona + fof + focl + fooh + fofcl

            'For Z position
            If apfusi > 3 Then
                sizgr = 3
            Else
                sizgr = apfusi
            End If
            If apfuoh > 0 Then
                ohzgr = apfuoh
            Else
                ohzgr = 0
            End If
            If sizgr + ohzgr < 3 Then
                If 3 - (sizgr + ohzgr) < apfual Then
                    alzgr = 3 - (sizgr + ohzgr)
                Else
                    alzgr = apfual
                End If
            Else
                alzgr = 0
            End If
            If sizgr + ohzgr + alzgr < 3 Then
                If apfufe3 < 3 - sizgr - ohzgr - alzgr Then
                    fe3zgr = apfufe3
                Else
                    fe3zgr = 3 - sizgr - ohzgr - alzgr
                End If
            Else
                fe3zgr = 0
            End If
            sumZgr = sizgr + ohzgr + alzgr + fe3zgr

            'For Y position
            siygr = apfusi - sizgr
            tiygr = apfuti
            zrygr = apfuzr
            snygr = apfusn
            alygr = apfual - alzgr
            scygr = apfusc
            crygr = apfucr
            vygr = apfuv
            fe3ygr = apfufe3 - fe3zgr
            mn3ygr = apfumn3
            If apfumg > 0 Then
                ' With Si left in Y, Mg enters Y in an amount equal to that Si, or all the Mg if
                ' there is less, but never past the room under 2; the inner sum adds siygr a
                ' second time as the Mg candidate. Example: siygr 0.2, apfumg 1.5 and other Y
                ' cations of 1.7, that Si included, give 1.9, which fits, so mgygr is 0.2; with
                ' 1.9 there instead, mgygr is 0.1.
                If siygr > 0 Then
                    If siygr < apfumg Then
                        If siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr + siygr > 2 Then
                            If siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr > 2 Then
                                mgygr = 0
                            Else
                                mgygr = 2 - (siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr)
                            End If
                        Else
                            mgygr = siygr
                        End If
                    Else
                        If siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr + apfumg > 2 Then
                            If siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr > 2 Then
                                mgygr = 0
                            Else
                                mgygr = 2 - (siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr)
                            End If
                        Else
                            mgygr = apfumg
                        End If
                    End If
                Else
                    ' Without Si in Y, Mg reaches Y only as the X overflow mgexcess, capped at all
                    ' the Mg; the room under 2 is not checked on this path.
                    If mgexcess > 0 Then
                        If mgexcess < apfumg Then
                            mgygr = mgexcess
                        Else
                            mgygr = apfumg
                        End If
                    Else
                        mgygr = 0
                    End If
                End If
            Else
                mgygr = 0
            End If
            ' Fe2+ takes whatever room Y still has under 2, up to all the Fe2+, and the rest goes
            ' to X.
            If apfufe2 > 0 Then
                If siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr + mgygr < 2 Then
                    If apfufe2 > 2 - (siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr + mgygr) Then
                        fe2ygr = 2 - (siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe3ygr + mn3ygr + mgygr)
                    Else
                        fe2ygr = apfufe2
                    End If
                Else
                    fe2ygr = 0
                End If
            Else
                fe2ygr = 0
            End If
            sumYgr = siygr + tiygr + zrygr + snygr + alygr + scygr + crygr + vygr + fe2ygr + fe3ygr + mn3ygr + mgygr

            'For X position
            yxgr = apfuy
            fe2xgr = apfufe2 - fe2ygr
            mnxgr = apfumn2
            If apfumg > 0 Then
                mgxgr = apfumg - mgygr
            Else
                mgxgr = 0
            End If
            caxgr = apfuca
            naxgr = apfuna
            sumXgr = yxgr + fe2xgr + mnxgr + mgxgr + caxgr + naxgr

            'For W position
            fwgr = fof
            clwgr = focl
            ' OH on W combines the oxygen-based fooh with the cation-based apfuoh, and owgr is
            ' what remains of 12 after F and OH.
            ohwgr = fooh + apfuoh
            owgr = oxygen - (fwgr + ohwgr)
            sumWgr = fwgr + ohwgr + owgr

            'End members
            minFgr = (fec + feic) / mgc
            minxfegr = (apfufe2 + apfufe3) / (apfufe2 + apfufe3 + apfumg + apfumn2) * 100
            ' The four X fractions share the denominator Fe2+ + Ca + Mg + Mn2+, which leaves out
            ' Na and Y, so they sum to 1 whenever it is nonzero.
            xmggr = apfumg / (apfufe2 + apfuca + apfumg + apfumn2)
            xcagr = apfuca / (apfufe2 + apfuca + apfumg + apfumn2)
            xfegr = apfufe2 / (apfufe2 + apfuca + apfumg + apfumn2)
            xmngr = apfumn2 / (apfufe2 + apfuca + apfumg + apfumn2)
            ' modmggr is Mg over non-Mg within that set; for example, xmggr 0.6 gives 1.5.
            modmggr = xmggr / (1 - xmggr)
            pyr = xmggr * 100
            alm = xfegr * 100
            spess = xmngr * 100
            ' The Ca share is split among andr, gross and uvar in proportion to Fe3+, Al and Cr.
            ' With xcagr 0.3, Al 1.8, Fe3+ 0.2 and no Cr, gross is 27 and andr is 3, so summingr
            ' is 100 whenever that denominator is nonzero.
            andr = xcagr * apfufe3 / (apfual + apfufe3 + apfucr) * 100
            gross = xcagr * apfual / (apfual + apfufe3 + apfucr) * 100
            uvar = xcagr * apfucr / (apfual + apfufe3 + apfucr) * 100
            summingr = pyr + alm + spess + andr + gross + uvar
            ' These are linear mixes over the six end members; pure pyrope (pyr 100) gives 1.714
            ' and 11.459.
            nggr = (pyr * 1.714 + alm * 1.83 + spess * 1.8 + gross * 1.734 + andr * 1.887 + uvar * 1.865) / 100
            a0gr = (pyr * 11.459 + alm * 11.526 + spess * 11.621 + gross * 11.851 + andr * 12.048 + uvar * 11.999) / 100
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Picks a group from the W and Z contents, then a name from which cation leads the Y and X
    ''' sites and from end-member percentages. grtgroup and grtname are cleared first, and cases the
    ''' ladders do not cover end in "Not define" or a generic series name.
    ''' </summary>
    Public Sub ClassifyGrt()
        ' These arrays are snapshots of the Y and X site values. Each test compares a field to
        ' Ygr.Max or Xgr.Max (LINQ) by exact equality, so on ties the earlier branch wins.
        Dim Ygr() As Single = {siygr, tiygr, zrygr, snygr, alygr, scygr, crygr, vygr, fe2ygr, fe3ygr, mn3ygr, mgygr}
        Dim Xgr() As Single = {yxgr, fe2xgr, mnxgr, mgxgr, caxgr, naxgr}
        grtname = ""
        grtgroup = ""
        'Henritermierite group
        If ohwgr > 3 And owgr <= 9 Then
            grtgroup = "ГЕНРИТЕРМЬЕРИТА"
            If alygr = Ygr.Max Then
                grtname = "Хольтсамит"
            ElseIf mn3ygr = Ygr.Max Then
                grtname = "Генритермьерит"
            Else
                grtname = "Not define"
            End If
            'Schorlomite group
        ElseIf alzgr > 0.3 And fe3zgr > 0.3 Then
            grtgroup = "ШОРЛОМИТА"
            If alzgr > fe3zgr Then
                If zrygr = Ygr.Max Then
                    grtname = "Кимзиит"
                ElseIf snygr = Ygr.Max Then
                    grtname = "Иринарассит"
                Else
                    grtname = "Not define"
                End If
            ElseIf fe3zgr > alzgr Then
                If tiygr = Ygr.Max Then
                    grtname = "Шорломит"
                ElseIf zrygr = Ygr.Max Then
                    grtname = "Керимасит"
                ElseIf snygr = Ygr.Max Then
                    grtname = "Тотурит"
                Else
                    grtname = "Not define"
                End If
            Else
                grtname = "Not define"
            End If
            'Garnet group
        Else : grtgroup = "ГРАНАТОВ"
            ' The Y- and Sc-bearing species are tested before the Al, Fe3+, Cr and V series, so
            ' they take precedence when their cations lead both sites.
            If mgygr = Ygr.Max And yxgr = Xgr.Max Then
                grtname = "Мензерит-(Y)"
            ElseIf scygr = Ygr.Max And caxgr = Xgr.Max Then
                grtname = "Эрингаит"
                'Aluminium garnets
            ElseIf alygr = Ygr.Max Then
                If mgxgr = Xgr.Max Then
                    ' In the Al series the leading X cation picks the series, and then the
                    ' percentage thresholds are tried top down. Example: pyr 50 and alm 20 fail
                    ' the first test (above 80) and match the second (pyr above 45, alm above 14).
                    If pyr > 80 Then
                        grtname = "Пироп"
                    ElseIf pyr > 45 And alm > 14 Then
                        grtname = "Пироп-родолит"
                    ElseIf pyr > 38 And alm > 10 Then
                        grtname = "Пироп-альмандин"
                    ElseIf pyr > 36 And spess > 10 Then
                        grtname = "Пироп-спессартин"
                    Else : grtname = "Пироповый гранат"
                    End If
                    'Grossular
                ElseIf caxgr = Xgr.Max Then
                    grtname = "Гроссуляр"
                    'Spessartine series
                ElseIf mnxgr = Xgr.Max Then
                    ' These thresholds also run top down, so a high-Mn analysis with both pyr and
                    ' alm above their limits takes the pyr-paired name.
                    If spess > 80 Then
                        grtname = "Спессартин"
                    ElseIf spess > 67 And gross > 14 Then
                        grtname = "Спессартин-гроссуляр"
                    ElseIf spess > 42 And pyr > 15 Then
                        grtname = "Спессартин-пироп"
                    ElseIf spess > 42 And alm > 13 Then
                        grtname = "Спессартин-альмандин"
                    Else : grtname = "Спессартиновый гранат"
                    End If
                    'Almandine series
                ElseIf fe2xgr = Xgr.Max Then
                    If alm > 80 Then
                        grtname = "Альмандин"
                    ElseIf alm > 75 And gross > 20 Then
                        grtname = "Альмандин-гроссуляр"
                    ElseIf alm > 65 And spess > 20 Then
                        grtname = "Альмандин-спессартин"
                    Else : grtname = "Альмандиновый гранат"
                    End If
                Else : grtname = "Not define"
                End If
                'Ferric garnets
            ElseIf fe3ygr = Ygr.Max Then
                If caxgr = Xgr.Max Then
                    ' The test for andr above 95 comes before the test for above 80, so the
                    ' narrower band must stay first.
                    If andr > 95 Then
                        grtname = "Андрадит-демантоид"
                    ElseIf andr > 80 Then
                        grtname = "Андрадит"
                    Else : grtname = "Андрадитовый гранат"
                    End If
                ElseIf mnxgr = Xgr.Max Then
                    grtname = "Кальдерит"
                Else : grtname = "Not define"
                End If
                'Chromium garnets
            ElseIf crygr = Ygr.Max Then
                If caxgr = Xgr.Max Then
                    grtname = "Уваровит"
                ElseIf mgxgr = Xgr.Max Then
                    grtname = "Кноррингит"
                Else : grtname = "Хромистый гранат"
                End If
                'Vanadium garnets
            ElseIf vygr = Ygr.Max Then
                If caxgr = Xgr.Max Then
                    grtname = "Голдманит"
                ElseIf mnxgr = Xgr.Max Then
                    grtname = "Момоиит"
                Else : grtname = "Ванадистый гранат"
                End If
            ElseIf siygr = Ygr.Max And mgxgr = Xgr.Max Then
                ' Si leading Y with Mg leading X, and Ti leading Y with Ca leading X, are the last
                ' specific cases before "Not define".
                grtname = "Мейджорит"
            ElseIf tiygr = Ygr.Max And caxgr = Xgr.Max Then
                grtname = "Моримотоит"
            Else : grtname = "Not define"
            End If
        End If
    End Sub
End Module
