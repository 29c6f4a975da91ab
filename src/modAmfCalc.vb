''' <summary>
''' Computes an amphibole formula from analysed oxide values and then names the mineral by two
''' separate schemes. CalcDataAmf converts each input such as sic, divided by its divisor such as
''' catSi, into cations per 23 oxygens (24 when ohc is given). It splits them among the T, C
''' (N-suffix), B, A and W sites, rescales everything with coef2 and splits them again. It stores
''' the second-pass results in the public fields. ClassifyAmfHawt and ClassifyAmfLeak only read
''' those fields, so CalcDataAmf must run first on the current analysis. Each classifier then writes
''' AmfType and AmfSortName, and the group name where a group is found.
''' </summary>
Module modAmfCalc
    ''' <summary>
    ''' When this is 1, both classifiers take a separate naming branch in the Mg-Fe-Mn group
    ''' (антофиллит/жедрит instead of куммингтонит/грюнерит), and ClassifyAmfHawt does the same in
    ''' the Li group.
    ''' </summary>
    Public SngAmf As Int32

    ''' <summary>
    ''' Site totals from the second, coef2-scaled pass: T, C, B and A in that order. ClassifyAmfHawt
    ''' divides every B-site ratio by SumB1.
    ''' </summary>
    Public sumT1 As Single
    Public SumC1 As Single
    Public SumB1 As Single
    Public SumA1 As Single
    ''' <summary>
    ''' Set from the first W-site split as ohW + fW + clW. It can exceed 2, because only OH is
    ''' rescaled when the W sum is over 2.
    ''' </summary>
    Public SumW As Single

    ''' <summary>
    ''' Total of all four second-pass site sums, sumT1 + SumC1 + SumB1 + SumA1.
    ''' </summary>
    Public SumPos1 As Single

    ''' <summary>
    ''' OH per formula after coef scaling. It is assigned only when ohc is nonzero, so after a run
    ''' with ohc = 0 it keeps whatever it held before.
    ''' </summary>
    Public ohr As Single

    ''' <summary>
    ''' Second-pass T-site contents. Si, P and Be go in whole, then Al(IV), Ti and Fe3+ fill
    ''' whatever is left of the 8 positions, in that order.
    ''' </summary>
    Public siT2 As Single
    Public pT2 As Single
    Public beT2 As Single
    Public alivT2 As Single
    Public tiT2 As Single
    Public fe3T2 As Single


    ''' <summary>
    ''' Second-pass C-site contents. Zr, Sc, Cr, V, Co, Ni, Zn and Mn3+ go in whole, and the
    ''' remaining ions are limited so that the site totals at most 5.
    ''' </summary>
    Public alviN2 As Single
    Public tiN2 As Single
    Public fe3N2 As Single
    Public fe2N2 As Single
    Public mn3N2 As Single
    Public mn2N2 As Single
    Public mgN2 As Single
    Public liN2 As Single
    Public zrN2 As Single
    Public crN2 As Single
    Public scN2 As Single
    Public vN2 As Single
    Public coN2 As Single
    Public niN2 As Single
    Public znN2 As Single

    ''' <summary>
    ''' Second-pass B-site contents, filled toward 2. litBA2 holds the Li left over after C, which
    ''' is offered first to B (litB2) and then to A.
    ''' </summary>
    Public mn2B2 As Single
    Public fe2B2 As Single
    Public mgB2 As Single
    Public litBA2 As Single
    Public litB2 As Single
    Public caB2 As Single
    Public srB2 As Single
    Public naB2 As Single


    ''' <summary>
    ''' Second-pass A-site contents: the Li, Ca and Na that overflow B, plus all Pb and K.
    ''' </summary>
    Public caA2 As Single
    Public liA2 As Single
    Public naA2 As Single
    Public pbA2 As Single
    Public kA2 As Single

    ''' <summary>
    ''' W-site anions per formula. fW, clW and ohW come from the first pass and are not rescaled by
    ''' coef2, while oW is derived from the second-pass oxygen sum.
    ''' </summary>
    Public fW As Single
    Public clW As Single
    Public ohW As Single
    Public oW As Single

    ''' <summary>
    ''' Per-element totals summed over every site the element can occupy, plus the charge-weighted
    ''' total ZarTot.
    ''' </summary>
    Public Titot As Single
    Public Altot As Single
    Public Fe3tot As Single
    Public Fe2tot As Single
    Public Mn2tot As Single
    Public Mgtot As Single
    Public Catot As Single
    Public Litot As Single
    Public Natot As Single
    Public ZarTot As Single


    ''' <summary>
    ''' Outputs of the classifiers. Each run overwrites the values left by earlier calls.
    ''' </summary>
    Public AmfType As String
    Public AmfGroupName As String
    Public AmfSortName As String

    Public minFamf, minxfeamf As Single       ' для расчета железистости и магнезиальности
    ''' <summary>
    ''' mdca is the B-site Ca + Na and mdna is the A-site Na + K. ClassifyAmfLeak uses both as its
    ''' group and A-occupancy thresholds.
    ''' </summary>
    Public mdca, mdna As Single
    ''' <summary>
    ''' Mg share of Mg + total Fe, as a fraction from 0 to 1. It is 0 when mgfe is 0.
    ''' </summary>
    Public mdmg As Single
    Public mgfe As Single
    Public xmgaf As Single      ' 100*Mgtot/(Fetot + Mgtot)
    Public fetotaf As Single
    ''' <summary>
    ''' Runs the whole formula calculation. First pass: normalise to oxygens, split into sites, then
    ''' derive coef2 from the first-pass site sums. Second pass: rescale by coef2, estimate oxygen
    ''' at W, split into sites again, and publish the results and derived ratios in the module
    ''' fields.
    ''' </summary>
    Public Sub CalcDataAmf()

        ' Cation proportion for each element: the input value divided by its matching cat*
        ' divisor. All later steps scale these same ratios.
        Dim siocat As Single = (sic / catSi)
        Dim pocat As Single = (pc / catP)
        Dim tiocat As Single = (tic / catTi)

        Dim zrocat As Single = (zrc / catZr)
        Dim alocat As Single = (alc / catAl)
        Dim scocat As Single = (scc / catSc)
        Dim vicat As Single = (vc / catVi)

        Dim cr2ocat As Single = (crc / catCr)
        Dim fei As Single = (feic / catFei)
        Dim fe As Single = (fec / catFe)

        Dim mn2cat As Single = (mn2c / catMn)
        Dim mn3cat As Single = (mn3c / catMni)
        Dim cocat As Single = (coc / catCo)
        Dim nicat As Single = (nic / catNi)
        Dim znocat As Single = (znc / catZn)

        Dim beocat As Single = (bec / catBe)
        Dim mgocat As Single = (mgc / catMg)
        Dim caocat As Single = (cac / catCa)
        Dim srocat As Single = (src / catSr)
        Dim pbocat As Single = (pbc / catPb)

        Dim naocat As Single = (nac / catNa)
        Dim ko2cat As Single = (kc / catK)
        Dim licat As Single = (lic / catLi)


        Dim ohcat As Single = (ohc / catHO)
        Dim fcat As Single = (fc / catF)
        ' Cl alone among the anions is doubled here, and clW carries that factor into every W-site
        ' test.
        Dim clcat As Single = (clc / catCl) * 2

        ' Oxygen carried per cation: 2 for XO2, 2.5 for P2O5, 1.5 for X2O3, 1 for XO and 0.5 for
        ' X2O. For example, 0.5 Si proportion gives 1.0 oxygen.
        Dim sio2cation As Single = siocat * 2
        Dim p2o5cation As Single = pocat * 2.5
        Dim tio2cation As Single = tiocat * 2
        Dim zro2cation As Single = zrocat * 2

        Dim al2o3cation As Single = alocat * 1.5
        Dim scocation As Single = scocat * 1.5
        Dim vi2o3cation As Single = vicat * 1.5
        Dim cr2o3cation As Single = cr2ocat * 1.5

        Dim feication As Single = fei * 1.5
        Dim mn2o3cation As Single = mn3cat * 1.5
        Dim fecation As Single = fe
        Dim mn2ocation As Single = mn2cat
        Dim mgocation As Single = mgocat
        Dim cocation As Single = cocat
        Dim nication As Single = nicat
        Dim znocation As Single = znocat

        Dim beocation As Single = beocat
        Dim caocation As Single = caocat
        Dim srocation As Single = srocat
        Dim pbocation As Single = pbocat

        Dim na2ocation As Single = naocat * 0.5
        Dim ko2cation As Single = ko2cat * 0.5
        Dim li2ocation As Single = licat * 0.5

        ' The OH term for the oxygen basis uses anHO, while ohcat above uses catHO, so the two OH
        ' figures can differ.
        Dim ohocat As Single = ohc / anHO

        ' Oxygen total from all cations. F, Cl and OH are not included, so only cation oxides set
        ' the anhydrous basis.
        Dim sumO As Single = sio2cation + p2o5cation + tio2cation + zro2cation + al2o3cation + scocation + vi2o3cation + cr2o3cation + mn2ocation + mn2o3cation + feication + fecation + cocation + nication + znocation + beocation + mgocation + caocation + srocation + li2ocation + na2ocation + pbocation + ko2cation
        Dim coef As Single

        ' Scale factor for the oxygen basis. Without OH, the cation oxygens are set to 23. With
        ' OH, cation oxygens plus the OH term are set to 24. Example: sumO = 2.3 and ohc = 0 give
        ' coef = 10. sumO must be nonzero.
        If ohc = 0 Then
            coef = 23 / sumO
        Else
            coef = 24 / (sumO + ohocat)
        End If

        ' Scaling the oxygen terms by coef makes their total equal 23 when ohc is 0. With OH it is
        ' 24 less the scaled ohocat.
        sio2cation *= coef
        p2o5cation *= coef
        tio2cation *= coef
        zro2cation *= coef

        al2o3cation *= coef
        scocation *= coef
        vi2o3cation *= coef
        cr2o3cation *= coef

        feication *= coef
        mn2o3cation *= coef
        fecation *= coef

        mn2ocation *= coef
        mgocation *= coef
        cocation *= coef
        nication *= coef
        znocation *= coef

        beocation *= coef

        caocation *= coef
        srocation *= coef
        pbocation *= coef

        na2ocation *= coef
        ko2cation *= coef
        li2ocation *= coef

        ' sum is the scaled oxygen total. With ohc = 0 it equals 23 up to Single rounding. The
        ' Fe3+ estimate below reads it.
        Dim sum As Single = sio2cation + p2o5cation + tio2cation + zro2cation + al2o3cation + scocation + vi2o3cation + cr2o3cation + mn2ocation + mn2o3cation + feication + fecation + cocation + nication + znocation + beocation + mgocation + caocation + srocation + li2ocation + na2ocation + pbocation + ko2cation

        Dim anosum As Single = sum
        ' Cations per formula are the raw proportions times coef. Example: siocat 0.78 and coef 10
        ' give sicat 7.8.
        Dim sicat As Single = siocat * coef
        Dim pcat As Single = pocat * coef

        Dim ticat As Single = tiocat * coef
        Dim zrcat As Single = zrocat * coef
        Dim alcat As Single = alocat * coef
        Dim sccat As Single = scocat * coef
        Dim vcat As Single = vicat * coef
        Dim crcat As Single = cr2ocat * coef

        Dim feicat As Single = fei * coef
        Dim mn3catN As Single = mn3cat * coef
        Dim fecat As Single = fe * coef

        Dim mn2catN As Single = mn2cat * coef
        Dim mgcat As Single = mgocat * coef
        Dim cocatN As Single = cocat * coef
        Dim nicatN As Single = nicat * coef
        Dim zncat As Single = znocat * coef
        Dim becat As Single = beocat * coef
        Dim cacat As Single = caocat * coef
        Dim srcat As Single = srocat * coef
        Dim pbcat As Single = pbocat * coef

        Dim nacat As Single = naocat * coef
        Dim kcat As Single = ko2cat * coef
        Dim licatN As Single = licat * coef

        ' F and Cl per formula use the same coef as the cations. These values are not changed
        ' again after this point.
        fW = fcat * coef
        clW = clcat * coef

        ' Without analysed OH, OH fills W up to 2 beside F and Cl. With OH, an excess over 2 is
        ' met by giving OH its proportional share of 2 while F and Cl stay as they are. Example:
        ' ohr 1.5, fW 0.6, clW 0.1 gives a total of 2.2, ohW = 3 / 2.2 = 1.364 and SumW = 2.064.
        If ohc = 0 Then
            ohW = 2 - fW - clW
        Else
            ohr = ohcat * coef
            If ohr + fW + clW > 2 Then
                If 2 * ohr / (ohr + fW + clW) > 0 Then
                    ohW = 2 * ohr / (ohr + fW + clW)
                Else
                    ohW = 0
                End If
            ElseIf ohr + fW + clW < 2 Then
                If 2 - fW - clW > 0 Then ohW = 2 - fW - clW Else ohW = 0
            Else
                ohW = ohr
            End If
        End If

        SumW = ohW + fW + clW

        ' Si, P and Be go wholly into T with no cap. Al fills the rest of the 8 positions and the
        ' remainder goes to C. Example: Si 7.0 with Al 1.4 gives alivT1 1.0 and alviN1 0.4. With
        ' Al 0.6 instead, alivT1 is 0.6 and alviN1 is 0.
        Dim siT1 As Single = sicat
        Dim pT1 As Single = pcat
        Dim beT1 As Single = becat

        Dim alivT1 As Single
        Dim alviN1 As Single
        ' When Si + P + Be already reach 8, every later T candidate goes wholly to C.
        If 8 - siT1 - pT1 - beT1 > 0 Then
            alivT1 = 8 - siT1 - pT1 - beT1
            If alcat - alivT1 > 0 Then
                alviN1 = alcat - alivT1
            Else
                alviN1 = 0
                alivT1 = alcat
            End If
        Else
            alivT1 = 0
            alviN1 = alcat
        End If

        Dim tiT1 As Single
        Dim tiN1 As Single
        ' Ti takes any T space Al left. Ti that does not fit goes to C.
        If 8 - siT1 - pT1 - beT1 - alivT1 > 0 Then
            tiT1 = 8 - siT1 - pT1 - beT1 - alivT1
            If ticat - tiT1 > 0 Then
                tiN1 = ticat - tiT1
            Else
                tiN1 = 0
                tiT1 = ticat
            End If
        Else
            tiT1 = 0
            tiN1 = ticat
        End If

        ' When no Fe2O3 is entered, Fe3+ is estimated from the oxygen shortfall below 23. Each
        ' Fe2+ turned into Fe3+ adds half an oxygen, so Fe3+ = 2 × the shortfall. For example,
        ' sum = 22.8 gives feicat = 0.4. A sum at or above 23 gives no Fe3+. Either way fecat is
        ' then the Fe2+ alone.
        If feic = 0 Then
            If 23 - sum > 0 Then
                feicat = (23 - sum) * 2
                fecat -= feicat
            Else
                feicat = 0
            End If
        End If

        ' Captures Fe2+ after the Fe3+ estimate has been subtracted. The C and B cascade below
        ' uses this value.
        Dim fe2cat As Single = fecat

        Dim fe3T1 As Single
        Dim fe3N1 As Single
        ' Fe3+ is last to enter T, with its excess put in C.
        If 8 - siT1 - pT1 - beT1 - alivT1 - tiT1 > 0 Then
            fe3T1 = 8 - siT1 - pT1 - beT1 - alivT1 - tiT1
            If feicat - fe3T1 > 0 Then
                fe3N1 = feicat - fe3T1
            Else
                fe3N1 = 0
                fe3T1 = feicat
            End If
        Else
            fe3T1 = 0
            fe3N1 = feicat
        End If

        ' First-pass T total, used only for the normalisation factors further down.
        Dim sumT As Single = siT1 + pT1 + beT1 + alivT1 + tiT1 + fe3T1

        ' Zr, Sc, Cr, V, Co, Ni, Zn and Mn3+ are put wholly in C with no capacity check. Only the
        ' ions from Mg onward are limited to the space that remains.
        Dim scN1 As Single = sccat
        Dim vN1 As Single = vcat
        Dim coN1 As Single = cocatN
        Dim niN1 As Single = nicatN
        Dim znN1 As Single = zncat
        Dim mn3N1 As Single = mn3catN
        Dim zrN1 As Single = zrcat
        Dim crN1 As Single = crcat

        Dim mgN1 As Single
        Dim mgB1 As Single
        ' C is filled to 5 in a fixed order: Mg, then Fe2+, then Mn2+, then Li. Each takes the
        ' room the earlier ones left. Mg, Fe2+ and Mn2+ overflow to B, and Li overflow goes on to
        ' the B/A split. Example: fixed C ions 1.2 and mgcat 3.0 give mgN1 3.0 and 0.8 room left
        ' for Fe2+.
        If 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 > 0 Then
            mgN1 = 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1
            If mgcat - mgN1 > 0 Then
                mgB1 = mgcat - mgN1
            Else
                mgN1 = mgcat
                mgB1 = 0
            End If
        Else
            mgN1 = 0
            mgB1 = mgcat
        End If

        Dim fe2N1 As Single
        Dim fe2B1 As Single
        If 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 - mgN1 > 0 Then
            fe2N1 = 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 - mgN1
            If fe2cat - fe2N1 > 0 Then
                fe2B1 = fe2cat - fe2N1
            Else
                fe2N1 = fe2cat
                fe2B1 = 0
            End If
        Else
            fe2N1 = 0
            fe2B1 = fe2cat
        End If

        Dim mn2N1 As Single
        Dim mn2B1 As Single
        If 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 - mgN1 - fe2N1 > 0 Then
            mn2N1 = 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 - mgN1 - fe2N1
            If mn2catN - mn2N1 > 0 Then
                mn2B1 = mn2catN - mn2N1
            Else
                mn2N1 = mn2catN
                mn2B1 = 0
            End If
        Else
            mn2N1 = 0
            mn2B1 = mn2catN
        End If

        Dim liN1 As Single
        Dim liBA1 As Single
        If 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 - mgN1 - fe2N1 - mn2N1 > 0 Then
            liN1 = 5 - tiN1 - alviN1 - zrN1 - scN1 - crN1 - mn3N1 - coN1 - niN1 - znN1 - fe3N1 - mgN1 - fe2N1 - mn2N1
            If licatN - liN1 > 0 Then
                liBA1 = licatN - liN1
            Else
                liN1 = licatN
                liBA1 = 0
            End If
        Else
            liN1 = 0
            liBA1 = licatN
        End If

        ' First-pass C total, including the ions put in C without a capacity check, so it can
        ' exceed 5.
        Dim sumC As Single = tiN1 + alviN1 + zrN1 + scN1 + crN1 + mn3N1 + coN1 + niN1 + znN1 + fe3N1 + mn2N1 + fe2N1 + mgN1 + liN1

        ' Sr enters B whole, ahead of Li, Ca and Na, with no capacity check.
        Dim srB1 As Single = srcat

        Dim liB1 As Single
        Dim liA1 As Single
        ' B is filled to 2 after the Mn, Fe and Mg overflow and Sr, in the order Li, Ca, Na.
        ' Whatever does not fit moves to A.
        If 2 - mn2B1 - fe2B1 - mgB1 - srB1 > 0 Then
            liB1 = 2 - mn2B1 - fe2B1 - mgB1 - srB1
            If liBA1 - liB1 > 0 Then
                liA1 = liBA1 - liB1
            Else
                liB1 = liBA1
                liA1 = 0
            End If
        Else
            liB1 = 0
            liA1 = liBA1
        End If

        Dim caB1 As Single
        Dim caA1 As Single
        ' Example: Mn, Fe, Mg and Sr in B total 0.1 and there is no spare Li. Room is 1.9; cacat
        ' 1.8 puts all Ca in B. That leaves 0.1 for Na, so nacat 0.5 splits into naB1 0.1 and naA1
        ' 0.4.
        If 2 - mn2B1 - fe2B1 - mgB1 - liB1 - srB1 > 0 Then
            caB1 = 2 - mn2B1 - fe2B1 - mgB1 - liB1 - srB1
            If cacat - caB1 > 0 Then
                caA1 = cacat - caB1
            Else
                caB1 = cacat
                caA1 = 0
            End If
        Else
            caB1 = 0
            caA1 = cacat
        End If

        Dim naB1 As Single
        Dim naA1 As Single
        If 2 - mn2B1 - fe2B1 - mgB1 - liB1 - srB1 - caB1 > 0 Then
            naB1 = 2 - mn2B1 - fe2B1 - mgB1 - liB1 - srB1 - caB1
            If nacat - naB1 > 0 Then
                naA1 = nacat - naB1
            Else
                naB1 = nacat
                naA1 = 0
            End If
        Else
            naB1 = 0
            naA1 = nacat
        End If

        Dim sumB As Single = mn2B1 + fe2B1 + mgB1 + liB1 + srB1 + caB1 + naB1

        ' Pb and K are placed wholly in A.
        Dim pbA1 As Single = pbcat
        Dim kA1 As Single = kcat

        Dim sumA As Single = caA1 + liA1 + naA1 + pbA1 + kA1

        ' Total cations from the first pass, the basis of the normalisation factors.
        Dim sumCat As Single = sumT + sumC + sumB + sumA

        ' коэффициенты нормировки
        Dim normSi8 As Single = 8 / siT1
        ' Each factor rescales the first-pass cations so that one condition holds exactly: 8 Si,
        ' 19 cations, T + C + B = 15, all cations = 15, T + C + B less B-site Ca = 13, and two Si
        ' + Al conditions. A zero siT1 makes normSi8 infinite, so the minimum then comes from the
        ' other two.
        Dim normCat19 As Single = 19 / sumCat
        Dim normTCB15 As Single = 15 / (sumT + sumC + sumB)

        Dim minSiCat As Single
        ' normMin is the smallest of normSi8, normCat19 and normTCB15.
        If normSi8 < normCat19 Then
            minSiCat = normSi8
        Else
            minSiCat = normCat19
        End If

        Dim normMin As Single
        If minSiCat < normTCB15 Then
            normMin = minSiCat
        Else
            normMin = normTCB15
        End If

        ' These four factors are the candidates for normMax, the largest of them.
        Dim normCat15 As Single = 15 / sumCat
        Dim normCa13 As Single = 13 / (sumT + sumC + sumB - caB1)
        Dim normSiAl36 As Single = 36 / (46 - siT1 - alivT1 - alviN1)
        Dim normSiAl8 As Single = 8 / (siT1 + alivT1 + alviN1)

        Dim maxCat As Single
        If normCat15 > normCa13 Then
            maxCat = normCat15
        Else
            maxCat = normCa13
        End If

        Dim maxSiAl As Single
        If normSiAl36 > normSiAl8 Then
            maxSiAl = normSiAl36
        Else
            maxSiAl = normSiAl8
        End If

        Dim normMax As Single
        ' Example: normMin 1.00 and a normMax of 0.99 (from normCat15 0.98, normCa13 0.99,
        ' normSiAl36 0.97, normSiAl8 0.96) give coef2 = 0.995.
        If maxCat > maxSiAl Then
            normMax = maxCat
        Else
            normMax = maxSiAl
        End If

        ' The second pass scales every cation by the midpoint of the two limits rather than by any
        ' single condition.
        Dim coef2 As Single = (normMin + normMax) / 2

        ' The first-pass cations are rescaled by coef2, including feicat, which may hold the Fe3+
        ' estimate. The W anions fW, clW and ohW are not rescaled.
        Dim sicat2 As Single = sicat * coef2
        Dim pcat2 As Single = pcat * coef2
        Dim ticat2 As Single = ticat * coef2
        Dim zrcat2 As Single = zrcat * coef2
        Dim alcat2 As Single = alcat * coef2
        Dim sccat2 As Single = sccat * coef2
        Dim vcat2 As Single = vcat * coef2
        Dim crcat2 As Single = crcat * coef2
        Dim feicat2 As Single = feicat * coef2
        Dim mn3cat2 As Single = mn3catN * coef2
        Dim fecat2 As Single = fecat * coef2
        Dim mn2cat2 As Single = mn2catN * coef2
        Dim mgcat2 As Single = mgcat * coef2
        Dim cocat2 As Single = cocatN * coef2
        Dim nicat2 As Single = nicatN * coef2
        Dim zncat2 As Single = zncat * coef2
        Dim becat2 As Single = becat * coef2
        Dim cacat2 As Single = cacat * coef2
        Dim srcat2 As Single = srcat * coef2
        Dim pbcat2 As Single = pbcat * coef2
        Dim nacat2 As Single = nacat * coef2
        Dim kcat2 As Single = kcat * coef2
        Dim licat2 As Single = licatN * coef2

        ' The oxygen weights per cation are the same as in the first pass, now applied to the
        ' rescaled counts.
        Dim sio2cation2 As Single = sicat2 * 2
        Dim p2o5cation2 As Single = pcat2 * 2.5
        Dim tio2cation2 As Single = ticat2 * 2
        Dim zro2cation2 As Single = zrcat2 * 2
        Dim al2o3cation2 As Single = alcat2 * 1.5
        Dim scocation2 As Single = sccat2 * 1.5
        Dim vi2o3cation2 As Single = vcat2 * 1.5
        Dim cr2o3cation2 As Single = crcat2 * 1.5
        Dim feication2 As Single = feicat2 * 1.5
        Dim mn2o3cation2 As Single = mn3cat2 * 1.5
        Dim fecation2 As Single = fecat2
        Dim mn2ocation2 As Single = mn2cat2
        Dim mgocation2 As Single = mgcat2
        Dim cocation2 As Single = cocat2
        Dim nication2 As Single = nicat2
        Dim znocation2 As Single = zncat2
        Dim beocation2 As Single = becat2
        Dim caocation2 As Single = cacat2
        Dim srocation2 As Single = srcat2
        Dim pbocation2 As Single = pbcat2
        Dim na2ocation2 As Single = nacat2 * 0.5
        Dim ko2cation2 As Single = kcat2 * 0.5
        Dim li2ocation2 As Single = licat2 * 0.5

        Dim sum2 As Single = sio2cation2 + p2o5cation2 + tio2cation2 + zro2cation2 + al2o3cation2 + scocation2 + vi2o3cation2 + cr2o3cation2 + mn2ocation2 + mn2o3cation2 + feication2 + fecation2 + cocation2 + nication2 + znocation2 + beocation2 + mgocation2 + caocation2 + srocation2 + li2ocation2 + na2ocation2 + pbocation2 + ko2cation2

        ' Anion charge, counted in oxygen units: cation oxygens plus half of each monovalent W
        ' anion.
        anosum = sum2 + ohW * 0.5 + fW * 0.5 + clW * 0.5

        ' O at W is the charge left after 22 framework oxygens and the W anions, floored at 0, and
        ' it is 0 whenever anosum reaches 24.5. Example: sum2 23.5 with ohW 1 and no F or Cl gives
        ' anosum 24.0 and oW = 24 - 22 - 1 = 1.0.
        If anosum < 24.5 Then
            If anosum - 22 - ohW - fW - clW > 0 Then
                oW = anosum - 22 - ohW - fW - clW
            Else
                oW = 0
            End If
        Else
            oW = 0
        End If

        ' The T-site split is repeated on the rescaled counts, and this time the results are
        ' written to the module fields.
        siT2 = sicat2
        pT2 = pcat2
        beT2 = becat2

        If 8 - siT2 - pT2 - beT2 > 0 Then
            alivT2 = 8 - siT2 - pT2 - beT2
            If alcat2 - alivT2 > 0 Then
                alviN2 = alcat2 - alivT2
            Else
                alviN2 = 0
                alivT2 = alcat2
            End If
        Else
            alivT2 = 0
            alviN2 = alcat2
        End If

        If 8 - siT2 - pT2 - beT2 - alivT2 > 0 Then
            tiT2 = 8 - siT2 - pT2 - beT2 - alivT2
            If ticat2 - tiT2 > 0 Then
                tiN2 = ticat2 - tiT2
            Else
                tiN2 = 0
                tiT2 = ticat2
            End If
        Else
            tiT2 = 0
            tiN2 = ticat2
        End If

        ' The Fe3+ estimate is repeated on the rescaled sum, but only when Fe2O3 was not
        ' entered. sum2 already counts the first-pass Fe3+ as FeO1.5, so the iron's oxygen as FeO
        ' alone is sum2 - feicat2 / 2. When Fe2O3 was entered, feicat2 is simply the scaled
        ' measured value. Fe2+ is the scaled total iron less feicat2.
        If feic = 0 Then
            If 23 - sum2 + feicat2 / 2 > 0 Then
                feicat2 = (23 - sum2) * 2 + feicat2
            Else
                feicat2 = 0
            End If
        End If

        ' Example: fecat 1.0 (after the 0.4 estimate), feicat 0.4 and coef2 1.0. If the
        ' re-estimate gives feicat2 0.5, then fe2cat2 = 1.0 + 0.4 - 0.5 = 0.9.
        Dim fe2cat2 As Single = fecat2 + feicat * coef2 - feicat2

        ' Fe3+ again fills the last T space, after the re-estimate.
        If 8 - siT2 - pT2 - beT2 - alivT2 - tiT2 > 0 Then
            fe3T2 = 8 - siT2 - pT2 - beT2 - alivT2 - tiT2
            If feicat2 - fe3T2 > 0 Then
                fe3N2 = feicat2 - fe3T2
            Else
                fe3N2 = 0
                fe3T2 = feicat2
            End If
        Else
            fe3T2 = 0
            fe3N2 = feicat2
        End If

        ' Second-pass T total, kept in the module fields.
        sumT1 = siT2 + pT2 + beT2 + alivT2 + tiT2 + fe3T2

        ' As in the first pass, these C ions are placed whole before the capped cascade.
        scN2 = sccat2
        zrN2 = zrcat2
        crN2 = crcat2
        vN2 = vcat2
        coN2 = cocat2
        niN2 = nicat2
        znN2 = zncat2
        mn3N2 = mn3cat2

        ' Same Mg, Fe2+, Mn2+, Li order as the first pass, capped at 5.
        If 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 > 0 Then
            mgN2 = 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2
            If mgcat2 - mgN2 > 0 Then
                mgB2 = mgcat2 - mgN2
            Else
                mgN2 = mgcat2
                mgB2 = 0
            End If
        Else
            mgN2 = 0
            mgB2 = mgcat2
        End If

        If 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 - mgN2 > 0 Then
            fe2N2 = 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 - mgN2
            If fe2cat2 - fe2N2 > 0 Then
                fe2B2 = fe2cat2 - fe2N2
            Else
                fe2N2 = fe2cat2
                fe2B2 = 0
            End If
        Else
            fe2N2 = 0
            fe2B2 = fe2cat2
        End If

        If 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 - mgN2 - fe2N2 > 0 Then
            mn2N2 = 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 - mgN2 - fe2N2
            If mn2cat2 - mn2N2 > 0 Then
                mn2B2 = mn2cat2 - mn2N2
            Else
                mn2N2 = mn2cat2
                mn2B2 = 0
            End If
        Else
            mn2N2 = 0
            mn2B2 = mn2cat2
        End If

        ' Li that does not fit in C becomes litBA2, which is offered to B before A.
        If 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 - mgN2 - fe2N2 - mn2N2 > 0 Then
            liN2 = 5 - tiN2 - alviN2 - zrN2 - scN2 - crN2 - mn3N2 - coN2 - niN2 - znN2 - fe3N2 - mgN2 - fe2N2 - mn2N2
            If licat2 - liN2 > 0 Then
                litBA2 = licat2 - liN2
            Else
                liN2 = licat2
                litBA2 = 0
            End If
        Else
            liN2 = 0
            litBA2 = licat2
        End If

        SumC1 = tiN2 + alviN2 + zrN2 + scN2 + crN2 + mn3N2 + coN2 + niN2 + znN2 + fe3N2 + mn2N2 + fe2N2 + mgN2 + liN2


        ' Sr again goes whole to B ahead of Li, Ca and Na.
        srB2 = srcat2

        ' B is filled to 2 in the order Li, Ca, Na, with the overflow of each going to A.
        If 2 - mn2B2 - fe2B2 - mgB2 - srB2 > 0 Then
            litB2 = 2 - mn2B2 - fe2B2 - mgB2 - srB2
            If litBA2 - litB2 > 0 Then
                liA2 = litBA2 - litB2
            Else
                litB2 = litBA2
                liA2 = 0
            End If
        Else
            litB2 = 0
            liA2 = litBA2
        End If


        If 2 - mn2B2 - fe2B2 - mgB2 - litB2 - srB2 > 0 Then
            caB2 = 2 - mn2B2 - fe2B2 - mgB2 - litB2 - srB2
            If cacat2 - caB2 > 0 Then
                caA2 = cacat2 - caB2
            Else
                caB2 = cacat2
                caA2 = 0
            End If
        Else
            caB2 = 0
            caA2 = cacat2
        End If

        If 2 - mn2B2 - fe2B2 - mgB2 - litB2 - srB2 - caB2 > 0 Then
            naB2 = 2 - mn2B2 - fe2B2 - mgB2 - litB2 - srB2 - caB2
            If nacat2 - naB2 > 0 Then
                naA2 = nacat2 - naB2
            Else
                naB2 = nacat2
                naA2 = 0
            End If
        Else
            naB2 = 0
            naA2 = nacat2
        End If


        ' Second-pass B total. The classifier divides by this, so a zero makes its ratios infinite
        ' or NaN.
        SumB1 = mn2B2 + fe2B2 + mgB2 + litB2 + srB2 + caB2 + naB2

        ' All Pb and K stay in A.
        pbA2 = pbcat2


        kA2 = kcat2


        SumA1 = caA2 + liA2 + naA2 + pbA2 + kA2

        SumPos1 = sumT1 + SumC1 + SumB1 + SumA1

        ' полные содержания элементов
        Titot = tiT2 + tiN2
        ' Fe2+ never enters T, so its total is C + B. Li is the only element summed over three
        ' sites.
        Altot = alivT2 + alviN2
        Fe3tot = fe3T2 + fe3N2
        Fe2tot = fe2N2 + fe2B2
        Mn2tot = mn2N2 + mn2B2
        Mgtot = mgN2 + mgB2
        Catot = caB2 + caA2
        Litot = liN2 + litB2 + liA2
        Natot = naB2 + naA2

        ' Charge-weighted cation total: valence 5 for P, 4 for Si, Ti and Zr, 3 for the R3+
        ' ions, 2 for the divalent ions and 1 for the alkalis, plus ohW. Total iron is split
        ' here into feicat2 as trivalent and fe2cat2 as divalent.
        ZarTot = 5 * pcat2 + 4 * (sicat2 + ticat2 + zrcat2) + 3 * (alcat2 + sccat2 + vcat2 + crcat2 + feicat2 + mn3cat2) + 2 * (fe2cat2 + mn2cat2 + cocat2 + nicat2 + zncat2 + becat2 + mgcat2 + cacat2 + srcat2 + pbcat2) + 1 * (nacat2 + kcat2 + licat2) + ohW

        ' Uses the raw inputs fec, feic and mgc, not formula counts. It is 0 when mgc is not
        ' positive.
        If mgc > 0 Then
            minFamf = (fec + feic) / mgc
        Else
            minFamf = 0
        End If

        ' Percent Fe among Fe, Mg and Mn, with C-site Mn3+ counted in the denominator. Example:
        ' Fe3tot 0.5, Fe2tot 1.5, Mgtot 2.5, Mn2tot 0.5 and no Mn3+ give 40.
        If Fe3tot + Fe2tot + Mgtot + Mn2tot + mn3N2 > 0 Then
            minxfeamf = (Fe3tot + Fe2tot) / (Fe3tot + Fe2tot + Mgtot + Mn2tot + mn3N2) * 100
        Else
            minxfeamf = 0
        End If

        ' mdca leaves out B-site Sr and Li, so a Ca + Sr B site can still fall under the group-1
        ' threshold in ClassifyAmfLeak.
        mdca = caB2 + naB2
        mdna = naA2 + kA2
        fetotaf = Fe3tot + Fe2tot
        mgfe = Mgtot + fetotaf

        ' Example: Mgtot 3 and fetotaf 1 give mdmg 0.75 and xmgaf 75.
        If mgfe > 0 Then
            mdmg = Mgtot / mgfe
        Else
            mdmg = 0
        End If

        xmgaf = mdmg * 100

    End Sub
    ''' <summary>
    ''' Names the amphibole from the second-pass fields. It first builds B-site and charge ratios
    ''' and then sets eight flags, each either 0 or its own number, whose sum is the group. Inside
    ''' the group it picks a root name and then prepends prefixes chosen from site dominance.
    ''' CalcDataAmf must have run first.
    ''' </summary>
    Public Sub ClassifyAmfHawt()

        ' Equality goes to the oxo type. The oxo- prefix test further down uses a strict
        ' comparison.
        If oW < ohW + fW + clW Then
            AmfType = "OH,F,Cl амфиболы"
        Else
            AmfType = "Оксо-амфиболы"
        End If

        ' B-site groupings: ctAmf is Mg + Fe + Mn, ctmA1 is Ca + Sr, ctmB is Na and ctmA2 is Li.
        ' These four make up all of SumB1, so (ctmA1 + ctAmf) and (ctmB + ctmA2) as fractions of
        ' SumB1 always add to 1.
        Dim ctAmf As Single = mgB2 + fe2B2 + mn2B2
        Dim ctmA1 As Single = caB2 + srB2
        Dim ctmA As Single = caB2 + srB2 + naB2
        Dim ctmB As Single = naB2
        Dim ctmA2 As Single = litB2
        Dim ctAm As Single = naB2 + mgB2 + fe2B2 + mn2B2
        Dim ctAm2 As Single = litB2 + mgB2 + fe2B2 + mn2B2
        Dim ctA As Single = litB2 + caB2 + srB2
        ' A-site charge: the monovalent ions count once and Ca and Pb twice. Example: naA2 0.4
        ' with caA2 0.1 gives 0.6.
        Dim ctA2 As Single = liA2 + naA2 + kA2 + caA2 * 2 + pbA2 * 2
        ' Excess charge on C: trivalent ions count once and Ti and Zr twice, less oW and C-site
        ' Li. Example: alviN2 0.8, fe3N2 0.3, tiN2 0.2, oW 0.2 give 1.3.
        Dim ctC As Single = alviN2 + fe3N2 + mn3N2 + crN2 + vN2 + scN2 + tiN2 * 2 + zrN2 * 2 - oW - liN2
        Dim Mga As Single
        Dim Fea As Single
        Dim mna As Single
        Dim XFe As Single

        ' Percent shares of Mg, Fe2+ and Mn2+ over B and C combined. All three are 0 when none of
        ' these ions is present.
        If mgB2 + mgN2 + fe2B2 + fe2N2 + mn2B2 + mn2N2 > 0 Then
            Mga = 100 * (mgB2 + mgN2) / (mgB2 + mgN2 + fe2B2 + fe2N2 + mn2B2 + mn2N2)
            Fea = 100 * (fe2B2 + fe2N2) / (mgB2 + mgN2 + fe2B2 + fe2N2 + mn2B2 + mn2N2)
            mna = 100 * (mn2B2 + mn2N2) / (mgB2 + mgN2 + fe2B2 + fe2N2 + mn2B2 + mn2N2)
        Else
            Mga = 0
            Fea = 0
            mna = 0
        End If


        ' Fe2+ / (Mg + Fe2+), with Mn left out. The guard checks only Fe, so it is 0 when there is
        ' no Fe2+.
        If fe2B2 + fe2N2 > 0 Then
            XFe = (fe2B2 + fe2N2) / (mgB2 + mgN2 + fe2B2 + fe2N2)
        Else
            XFe = 0
        End If

        Dim ZvI As Int32

        ' Set to 1 when B is at least 75% Ca + Sr + Mg + Fe + Mn and Mg + Fe + Mn strictly
        ' outweighs Ca + Sr. Example: SumB1 2, ctAmf 1.8, ctmA1 0.1 give 0.95, and then 0.9 >
        ' 0.05.
        If (ctmA1 + ctAmf) / SumB1 >= 0.75 Then
            If ctAmf / SumB1 > ctmA1 / SumB1 Then
                ZvI = 1
            Else : ZvI = 0
            End If
        Else : ZvI = 0
        End If
        Dim ZvII As Int32
        ' This is the counterpart of the flag above: a tie between Ca + Sr and Mg + Fe + Mn goes
        ' to the Ca group (2).
        If (ctmA1 + ctAmf) / SumB1 >= 0.75 Then
            If ctmA1 / SumB1 >= ctAmf / SumB1 Then
                ZvII = 2
            Else : ZvII = 0
            End If
        Else : ZvII = 0
        End If

        Dim ZvIII As Int32
        ' Both B fractions lie strictly between 0.25 and 0.75. Ca + Sr at least equals Mg + Fe +
        ' Mn and Na at least equals Li, which gives group 3.
        If 0.75 > (ctmA1 + ctAmf) / SumB1 And (ctmA1 + ctAmf) / SumB1 > 0.25 Then
            If ctmA1 / SumB1 >= ctAmf / SumB1 Then
                If 0.75 > (ctmB + ctmA2) / SumB1 And (ctmB + ctmA2) / SumB1 > 0.25 Then
                    If ctmB / SumB1 >= ctmA2 / SumB1 Then
                        ZvIII = 3
                    Else
                        ZvIII = 0
                    End If
                Else
                    ZvIII = 0
                End If
            Else
                ZvIII = 0
            End If
        Else
            ZvIII = 0
        End If

        Dim ZvIV As Int32
        ' More than 75% Na + Li with Na strictly ahead gives group 4, and with Li strictly ahead
        ' (the next flag) group 5. An exact Na = Li tie sets neither.
        If (ctmB + ctmA2) / SumB1 > 0.75 Then
            If ctmB / SumB1 > ctmA2 / SumB1 Then
                ZvIV = 4
            Else : ZvIV = 0
            End If
        Else : ZvIV = 0
        End If

        Dim ZvV As Int32
        If (ctmB + ctmA2) / SumB1 > 0.75 Then
            If ctmA2 / SumB1 > ctmB / SumB1 Then
                ZvV = 5
            Else : ZvV = 0
            End If
        Else : ZvV = 0
        End If

        Dim ZvVI As Int32
        ' Mixed B with Mg + Fe + Mn strictly ahead of Ca + Sr. Na ≥ Li gives group 6 here and Li ≥
        ' Na gives group 7 in the next flag.
        If 0.75 > (ctmA1 + ctAmf) / SumB1 And (ctmA1 + ctAmf) / SumB1 > 0.25 Then
            If ctAmf / SumB1 > ctmA1 / SumB1 Then
                If 0.75 > (ctmB + ctmA2) / SumB1 And (ctmB + ctmA2) / SumB1 > 0.25 Then
                    If ctmB / SumB1 >= ctmA2 / SumB1 Then
                        ZvVI = 6
                    Else
                        ZvVI = 0
                    End If
                Else
                    ZvVI = 0
                End If
            Else
                ZvVI = 0
            End If
        Else
            ZvVI = 0
        End If

        Dim ZvVII As Int32
        If 0.75 > (ctmA1 + ctAmf) / SumB1 And (ctmA1 + ctAmf) / SumB1 > 0.25 Then
            If ctAmf / SumB1 > ctmA1 / SumB1 Then
                If 0.75 > (ctmB + ctmA2) / SumB1 And (ctmB + ctmA2) / SumB1 > 0.25 Then
                    If ctmA2 / SumB1 >= ctmB / SumB1 Then
                        ZvVII = 7
                    Else
                        ZvVII = 0
                    End If
                Else
                    ZvVII = 0
                End If
            Else
                ZvVII = 0
            End If
        Else
            ZvVII = 0
        End If

        Dim ZvVIII As Int32
        If 0.75 > (ctmA1 + ctAmf) / SumB1 And (ctmA1 + ctAmf) / SumB1 > 0.25 Then
            ' Mixed B with Ca + Sr strictly ahead and Li at least equal to Na gives group 8.
            If ctmA1 / SumB1 > ctAmf / SumB1 Then
                If 0.75 > (ctmB + ctmA2) / SumB1 And (ctmB + ctmA2) / SumB1 > 0.25 Then
                    If ctmA2 / SumB1 >= ctmB / SumB1 Then
                        ZvVIII = 8
                    Else
                        ZvVIII = 0
                    End If
                Else
                    ZvVIII = 0
                End If
            Else
                ZvVIII = 0
            End If
        Else
            ZvVIII = 0
        End If

        ' The group is the sum of the flags. Any sum other than 1 to 8, including 0 when no flag
        ' is set, leaves AmfGroupName and Amfsn empty.
        Dim group As Int32
        group = ZvI + ZvII + ZvIII + ZvIV + ZvV + ZvVI + ZvVII + ZvVIII
        Select Case group
            Case Is = 1
                AmfGroupName = "Mg-Fe-Mn амфиболы"
            Case Is = 2
                AmfGroupName = "Ca амфиболы"
            Case Is = 3
                AmfGroupName = "Na-Ca амфиболы"
            Case Is = 4
                AmfGroupName = "Na амфиболы"
            Case Is = 5
                AmfGroupName = "Li амфиболы"
            Case Is = 6
                AmfGroupName = "Na-(Mg-Fe-Mn) амфиболы"
            Case Is = 7
                AmfGroupName = "Li-(Mg-Fe-Mn) амфиболы"
            Case Is = 8
                AmfGroupName = "Li-Ca амфиболы"
            Case Else
                AmfGroupName = ""
        End Select
        Dim Amfsn As String = ""


        ' Group 1 names depend on SngAmf, the A charge ctA2 and ctC. When SngAmf is not 1, the Mn
        ' share mna and XFe split the names instead.
        If group = 1 Then

            If SngAmf = 1 Then
                If ctA2 <= 0.5 Then
                    If ctC <= 1 Then
                        ' Max() on the array compares the B-site Mn with every B occupant. A tie
                        ' with the largest still counts as Mn-dominant.
                        Dim arrB As Single() = {mn2B2, fe2B2, mgB2, litB2, caB2, srB2, naB2}
                        If mn2B2 = arrB.Max() Then
                            Amfsn = "suenoite"
                        Else
                            Amfsn = "антофиллит"
                        End If
                    Else : Amfsn = "жедрит"
                    End If
                Else
                    If ctC <= 1 Then Amfsn = "rootname1" Else Amfsn = "rootname2"
                End If
            Else
                If ctA2 <= 0.5 Then
                    ' mna at most 14.285714285714285 gives куммингтонит or грюнерит by XFe, split
                    ' at 0.5. Any higher mna gives suenoite.
                    If mna <= 14.285714285714285 Then
                        If XFe <= 0.5 Then
                            Amfsn = "куммингтонит"
                        Else
                            Amfsn = "грюнерит"
                        End If
                    ElseIf mna <= 64.28571428571429 Then
                        If XFe <= 0.5 Then
                            Amfsn = "suenoite"
                        Else
                            Amfsn = "suenoite"
                        End If
                    Else
                        Amfsn = "suenoite"
                    End If
                Else
                    If ctC <= 1 Then Amfsn = "rootname1" Else Amfsn = "rootname2"
                End If
            End If
        End If


        If group = 2 Then
            ' The tests run in order: Be at least 1 in T first, then Ti + Zr in C, then ctC bands.
            ' The first match decides.
            If beT2 >= 1 Then
                Amfsn = "джосмитит"
            ElseIf tiN2 + zrN2 >= 0.5 Then
                If AmfType = "Оксо-амфиболы" Then
                    If alviN2 + scN2 + vN2 + crN2 + mn3N2 + fe3N2 >= 0.5 Then
                        Amfsn = "керсутит"
                    Else
                        Amfsn = "безымянный"
                    End If
                Else : If tiN2 + zrN2 - 0.5 * oW >= 0.5 Then Amfsn = "rootname4" Else Amfsn = ""
                End If
            ElseIf ctC >= 0.5 And ctC <= 1.5 Then
                If ctA2 > 0.5 Then
                    ' When Ca leads the A site, ties included, the Ca-A name is taken. Otherwise
                    ' Fe3+ leading the trivalent C ions decides гастингсит over паргасит.
                    Dim arrA1 As Single() = {caA2, liA2, naA2, pbA2, kA2}
                    If caA2 = arrA1.Max() Then
                        Amfsn = "канниллоит"
                    Else
                        Dim arrC3a As Single() = {alviN2, scN2, vN2, crN2, mn3N2, fe3N2}
                        If fe3N2 = arrC3a.Max() Then
                            Amfsn = "гастингсит"
                        Else
                            Amfsn = "паргасит"
                        End If
                    End If
                Else
                    Amfsn = "рог. обманка"
                End If
            ElseIf ctC < 0.5 Then
                If ctA2 <= 0.5 Then
                    ' Mg share of the listed C ions. At least 0.9 gives тремолит. Example: mgN2
                    ' 4.6 against 0.4 of the others gives 0.92.
                    If mgN2 / (fe3N2 + coN2 + niN2 + znN2 + mn2N2 + fe2N2 + mgN2) >= 0.9 Then
                        Amfsn = "тремолит"
                    Else
                        Amfsn = "актинолит"
                    End If
                Else
                    Amfsn = "эденит"
                End If
            ElseIf ctA2 <= 0.5 Then
                Amfsn = "чермакит"
            Else
                Amfsn = "саданагаит"
            End If


        End If

        If group = 3 Then
            ' The A-poor branch (ctA2 < 0.5) splits only by ctC at 1.5. The A-rich branch uses the
            ' three ctC bands.
            If ctA2 < 0.5 Then
                If ctC <= 1.5 Then
                    Amfsn = "винчит"
                Else
                    Amfsn = "барруазит"
                End If
            ElseIf ctC >= 0.5 And ctC <= 1.5 Then
                Amfsn = "катофорит"
            ElseIf ctC < 0.5 Then
                Amfsn = "рихтерит"
            Else
                Amfsn = "тарамит"
            End If
        End If

        If group = 4 Then
            ' Group 4 tests A occupancy SumA1, not the charge ctA2, and also checks the oxo type.
            If SumA1 < 0.5 And AmfType <> "Оксо-амфиболы" Then
                Dim arrC3b As Single() = {alviN2, scN2, vN2, crN2, mn3N2, fe3N2}
                If fe3N2 = arrC3b.Max() Then
                    Amfsn = "рибекит"
                Else
                    Amfsn = "глаукофан"
                End If
            ElseIf SumA1 >= 0.5 And AmfType <> "Оксо-амфиболы" Then
                If liN2 > 0.5 Then
                    Amfsn = "ликеит"
                ElseIf liN2 < 0.5 Then
                    If ctC >= 1.5 Then
                        Amfsn = "нибёит"
                    ElseIf ctC < 1.5 Then
                        Dim arrC3c As Single() = {alviN2, scN2, vN2, crN2, mn3N2, fe3N2}
                        If fe3N2 = arrC3c.Max() Then
                            Amfsn = "арфведсонит"
                        Else
                            Amfsn = "эккерманит"
                        End If
                    End If
                End If
            ElseIf SumA1 < 0.5 And AmfType = "Оксо-амфиболы" Then
                ' For oxo Na amphiboles, Fe3+ less oW is compared against the largest other
                ' trivalent C ion, since Fe3+ is left out of this array.
                Dim arrC3d As Single() = {alviN2, scN2, vN2, crN2, mn3N2}
                If fe3N2 - oW >= arrC3d.Max() Then
                    Amfsn = "рибекит"
                Else
                    Amfsn = "глаукофан"
                End If

            ElseIf SumA1 >= 0.5 And AmfType = "Оксо-амфиболы" Then
                If liN2 > 0.5 Then
                    If tiN2 + zrN2 >= 0.5 Then
                        Amfsn = "деллавентураит"
                    Else
                        Amfsn = "ликеит"
                    End If
                ElseIf tiN2 + zrN2 >= 0.5 Then
                    Amfsn = "обертит"
                ElseIf tiN2 + zrN2 < 0.5 Then
                    ' нибёит requires ctC + oW above 3.5 and Fe3+ at least equal to oW.
                    If ctC + oW > 3.5 And fe3N2 >= oW Then
                        Amfsn = "нибёит"
                    Else
                        Amfsn = "унгареттит"
                    End If
                End If
            End If

        End If


        If group = 5 Then
            ' литиевые амфиболы
            If SngAmf = 1 Then

                Amfsn = "холмквистит"
            Else
                ' When SngAmf is not 1, A charge under 0.5 gives холмквистит, C-site Li of at
                ' least 0.5 gives педризит, and anything else gives rootname5.
                If ctA2 < 0.5 Then
                    Amfsn = "холмквистит"
                ElseIf liN2 >= 0.5 Then
                    Amfsn = "педризит"
                Else
                    Amfsn = "rootname5"
                End If
            End If

        End If

        If group = 6 Then
            ' The branch is chosen by B-site and C-site divalent dominance. If none of the three
            ' conditions holds, Amfsn stays empty.
            Dim arrB3 As Single() = {mn2B2, fe2B2, mgB2}
            Dim arrC6 As Single() = {coN2, niN2, znN2, mn2N2, fe2N2, mgN2}
            If mn2B2 <> arrB3.Max() And mgN2 = arrC6.Max() Then
                If ctA2 <= 0.5 Then
                    If ctC <= 1.5 Then
                        If ctC < 0.5 Then
                            Amfsn = "rootname8"
                        Else : Amfsn = "rootname6"
                        End If
                    Else : Amfsn = "rootname7"
                    End If
                Else
                    If ctC > 1.5 Then
                        Amfsn = "rootname10"
                    Else : Amfsn = "rootname9"
                    End If
                End If
            ElseIf fe2B2 <> arrB3.Max() And fe2N2 = arrC6.Max() Then
                If ctA2 <= 0.5 Then
                    If ctC <= 1.5 Then
                        If ctC < 0.5 Then
                            Amfsn = "new: Fe-rootname8"
                        Else : Amfsn = "rootname16"
                        End If
                    Else : Amfsn = "new: Fe-rootname7"
                    End If
                Else
                    If ctC > 1.5 Then
                        Amfsn = "new: Fe-rootname10"
                    Else : Amfsn = "new: Fe-rootname9"
                    End If
                End If
            ElseIf mn2B2 = arrB3.Max() Then
                If ctA2 <= 0.5 Then
                    If ctC <= 1.5 Then
                        If ctC < 0.5 Then
                            Amfsn = "new: Fe-rootname8"
                        Else : Amfsn = "ghoseite"
                        End If
                    Else : Amfsn = "rootname13"
                    End If
                Else
                    If ctC > 1.5 Then
                        Amfsn = "rootname15"
                    Else : Amfsn = "rootname14"
                    End If
                End If
            End If
        End If


        If group = 7 Then
            ' Groups 7 and 8 use the same split: A charge at 0.5, then ctC at 0.5 and 1.5.
            If ctA2 <= 0.5 Then
                If ctC <= 1.5 Then
                    If ctC < 0.5 Then
                        Amfsn = "rootname19"
                    Else : Amfsn = "rootname17"
                    End If
                Else : Amfsn = "rootname18"
                End If
            Else
                If ctC > 1.5 Then
                    Amfsn = "rootname21"
                Else : Amfsn = "rootname20"
                End If
            End If
        End If

        If group = 8 Then
            If ctA2 <= 0.5 Then
                If ctC <= 1.5 Then
                    If ctC < 0.5 Then
                        Amfsn = "rootname24"
                    Else : Amfsn = "rootname22"
                    End If
                Else : Amfsn = "rootname23"
                End If
            Else
                If ctC > 1.5 Then
                    Amfsn = "rootname26"
                Else : Amfsn = "rootname25"
                End If
            End If
        End If

        ' The bare root name is stored first so that the prefix tests below can compare against
        ' it. The prefixed form replaces it at the end.
        AmfSortName = Amfsn


        ' добавление префиксов к наименованию

        Dim adPrefix As String = ""
        Dim ad4 As String = ""

        ' oxo- needs oW strictly above the other W anions and is never added to the four roots
        ' listed.
        If oW > clW + fW + ohW Then
            If AmfSortName <> "деллавентураит" And AmfSortName <> "керсутит" And AmfSortName <> "обертит" And AmfSortName <> "унгареттит" Then
                ad4 = "oxo-"
            Else
                ad4 = ""
            End If
        End If

        ' Roots marked 1 here never receive the ферро- prefix.
        Dim ad8 As Int32
        If AmfSortName = "тремолит" Then
            ad8 = 1
        ElseIf AmfSortName = "куммингтонит" Then
            ad8 = 1
        ElseIf AmfSortName = "грюнерит" Then
            ad8 = 1
        ElseIf AmfSortName = "гастингсит" Then
            ad8 = 1
        ElseIf AmfSortName = "рибекит" Then
            ad8 = 1
        ElseIf AmfSortName = "арфведсонит" Then
            ad8 = 1
        ElseIf AmfSortName = "rootname16" Then
            ad8 = 1
        Else
            ad8 = 0
        End If

        ' Roots marked 1 here never receive the хром-, ферри- or мангани- prefixes. For other oxo
        ' names, the flag is 1 when Fe3+ is positive and, rounded to 2 decimals, at most
        ' two-thirds of the trivalent C total.
        Dim ad9 As Int32
        If AmfSortName = "тремолит" Then
            ad9 = 1
        ElseIf AmfSortName = "куммингтонит" Then
            ad9 = 1
        ElseIf AmfSortName = "грюнерит" Then
            ad9 = 1
        ElseIf AmfSortName = "актинолит" Then
            ad9 = 1
        ElseIf AmfSortName = "эденит" Then
            ad9 = 1
        ElseIf AmfSortName = "рихтерит" Then
            ad9 = 1
        ElseIf AmfSortName = "антофиллит" Then
            ad9 = 1
        ElseIf AmfSortName = "suenoite" Then
            ad9 = 1
        ElseIf AmfSortName = "rootname1" Then
            ad9 = 1
        ElseIf AmfSortName = "rootname3" Then
            ad9 = 1
        ElseIf AmfSortName = "rootname4" Then
            ad9 = 1
        ElseIf ad4 = "oxo-" Then
            ' Example: fe3N2 0.4 with a trivalent C total of 0.7 gives 0.40 ≤ 0.47, so ad9 = 1.
            If fe3N2 > 0 And Math.Round(fe3N2, 2) <= Math.Round(0.66666666666666663 * (alviN2 + scN2 + vN2 + crN2 + mn3N2 + fe3N2), 2) Then
                ad9 = 1
            Else
                ad9 = 0
            End If
        Else
            ad9 = 0
        End If

        Dim adKa As String = ""
        ' кали- needs K to be the largest A ion, ties included, and an A occupancy of at least
        ' 0.5.
        Dim arrA As Single() = {caA2, naA2, liA2, pbA2, kA2}
        If kA2 = arrA.Max() Then
            If SumA1 >= 0.5 Then
                adKa = "кали-"
            Else
                adKa = ""
            End If
        Else
            adKa = ""
        End If


        Dim ad1_2 As String = ""
        Dim arrC As Single() = {coN2, niN2, znN2, mn2N2, fe2N2, mgN2}

        ' ферро- is added when Fe2+ is positive and the largest C divalent ion, unless the root is
        ' one marked by ad8.
        If ad8 < 1 Then
            If fe2N2 > 0 And fe2N2 = arrC.Max() Then
                ad1_2 = "ферро-"
            Else
                ad1_2 = ""
            End If
        Else : ad1_2 = ""
        End If

        Dim ad1_1 As String = ""
        ' магнезио- is added only to the four roots listed, and only when Mg leads the C divalent
        ' ions.
        If mgN2 > 0 And mgN2 = arrC.Max() Then
            If AmfSortName = "арфведсонит" Then
                ad1_1 = "магнезио-"
            ElseIf AmfSortName = "гастингсит" Then
                ad1_1 = "магнезио-"
            ElseIf AmfSortName = "рог. обманка" Then
                ad1_1 = "магнезио-"
            ElseIf AmfSortName = "рибекит" Then
                ad1_1 = "магнезио-"
            Else : ad1_1 = ""
            End If
        Else : ad1_1 = ""
        End If

        Dim ad1_3 As String = ""
        ' On a tie for the largest C divalent ion, each tied element that passes its own test adds
        ' its prefix.
        If mn2N2 > 0 And mn2N2 = arrC.Max() Then
            ad1_3 = "мангано-"
        Else : ad1_3 = ""
        End If

        Dim ad1_4 As String = ""
        If znN2 > 0 And znN2 = arrC.Max() Then
            ad1_4 = "цинко-"
        Else : ad1_4 = ""
        End If

        Dim ad2_1 As String = ""
        ' Trivalent C ions. хром- and ферри- need the ion to be the largest and above 0.01, and
        ' ad9 blocks all three of these prefixes.
        Dim arrC3 As Single() = {alviN2, scN2, vN2, crN2, mn3N2, fe3N2}
        If ad9 > 0 Then
            ad2_1 = ""
        ElseIf crN2 > 0.01 And crN2 = arrC3.Max() Then
            ad2_1 = "хром-"
        Else
            ad2_1 = ""
        End If

        Dim ad2_2 As String = ""
        If ad9 > 0 Then
            ad2_2 = ""
        ElseIf fe3N2 = arrC3.Max() And fe3N2 > 0.01 Then
            If AmfSortName = "джосмитит" Then
                ad2_2 = ""
            ElseIf AmfSortName = "арфведсонит" Then
                ad2_2 = ""
            ElseIf AmfSortName = "гастингсит" Then
                ad2_2 = ""
            ElseIf AmfSortName = "рибекит" Then
                ad2_2 = ""
            Else : ad2_2 = "ферри-"
            End If
        Else
            ad2_2 = ""
        End If

        Dim ad2_3 As String = ""
        If ad9 > 0 Then
            ad2_3 = ""
        ElseIf alviN2 + scN2 + vN2 + crN2 + mn3N2 + fe3N2 >= 0.5 Then
            If mn3N2 = arrC3.Max() And mn3N2 > 0.01 Then
                ad2_3 = "мангани-"
            Else
                ad2_3 = ""
            End If
        Else
            ad2_3 = ""
        End If

        Dim ad5_1 As String = ""
        Dim arrW As Single() = {ohW, fW, clW}
        ' The halogen prefixes apply only when oW does not exceed the OH + F + Cl sum. A tie
        ' between F and Cl for the largest adds both.
        If oW <= ohW + fW + clW Then
            If clW = arrW.Max() Then
                ad5_1 = "хлор-"
            Else
                ad5_1 = ""
            End If
        Else
            ad5_1 = ""
        End If
        Dim ad5_2 As String = ""
        If oW <= ohW + fW + clW Then
            If fW = arrW.Max() Then
                ad5_2 = "фтор-"
            Else
                ad5_2 = ""
            End If
        Else
            ad5_2 = ""
        End If


        Dim ad3_1 As String = ""
        Dim arrWO As Single() = {ohW, fW, clW, oW}

        ' титан- needs C-site Ti of at least 0.3 and O as the largest W anion, and is skipped for
        ' the four roots listed.
        If tiN2 >= 0.3 Then
            If oW = arrWO.Max() Then
                If AmfSortName = "rootname4" Or AmfSortName = "керсутит" Or AmfSortName = "обертит" Or AmfSortName = "деллавентураит" Then
                    ad3_1 = ""
                Else
                    ad3_1 = "титан-"
                End If
            Else
                ad3_1 = ""
            End If

        Else
            ad3_1 = ""
        End If

        ' Fixed prefix order: титан-, oxo-, кали-, the divalent C prefixes, the trivalent C
        ' prefixes, then хлор- and фтор-. Example: кали- and фтор- on паргасит give
        ' кали-фтор-паргасит.
        adPrefix = ad3_1 + ad4 + adKa + ad1_2 + ad1_1 + ad1_3 + ad1_4 + ad2_1 + ad2_2 + ad2_3 + ad5_1 + ad5_2
        AmfSortName = adPrefix + AmfSortName


    End Sub

    ''' <summary>
    ''' A simpler naming scheme that reads mdca, naB2, mdna, mdmg, siT2, tiN2, alviN2 and fe3N2 from
    ''' CalcDataAmf. Any exception inside is caught and reported in a message box. Fields set before
    ''' the exception keep their new values.
    ''' </summary>
    Public Sub ClassifyAmfLeak()
        Try   ' если данные проверены и не содержат ошибок
            ' тип амфиболов
            If oW < ohW + fW + clW Then
                AmfType = "OH,F,Cl амфиболы"
            Else
                AmfType = "Оксо-амфиболы"
            End If
            Dim AmfGr As Int32
            ' Group from the B site: Ca + Na under 1 gives 1. Otherwise Na under 0.5 gives 2,
            ' above 1.5 gives 4, and anything between gives 3. Example: mdca 1.8 with naB2 0.3
            ' gives 2.
            If mdca < 1 Then
                AmfGr = 1
            ElseIf naB2 < 0.5 Then
                AmfGr = 2
            ElseIf naB2 > 1.5 Then
                AmfGr = 4
            Else
                AmfGr = 3
            End If


            Select Case AmfGr
                Case 1
                    AmfGroupName = "Mg-Fe-Mn-Li амфиболы"
                    ' Mg-Fe-Mn-Li names split by mdmg at 0.5 and Si at 7. When SngAmf is not 1, Si
                    ' below 7 leaves the name undetermined.
                    If SngAmf = 1 Then
                        If mdmg >= 0.5 Then
                            If siT2 >= 7 Then
                                AmfSortName = "Антофиллит"
                            Else
                                AmfSortName = "Жедрит"
                            End If
                        Else
                            If siT2 >= 7 Then
                                AmfSortName = "Ферроантофиллит"
                            Else
                                AmfSortName = "Феррожедрит"
                            End If
                        End If
                    Else
                        If mdmg >= 0.5 Then
                            If siT2 >= 7 Then
                                AmfSortName = "Куммингтонит"
                            Else
                                AmfSortName = "не определен"
                            End If
                        Else
                            If siT2 >= 7 Then
                                AmfSortName = "Грюнерит"
                            Else
                                AmfSortName = "не определен"
                            End If
                        End If
                    End If
                Case 2
                    AmfGroupName = "Ca амфиболы"
                    ' A-rich Ca amphiboles with C-site Ti under 0.5 split by mdmg and then by Si
                    ' bands. In the middle Si band, Al(VI) above Fe3+ gives the паргасит names.
                    If mdna >= 0.5 Then
                        If tiN2 < 0.5 Then
                            If mdmg >= 0.5 Then
                                If siT2 >= 6.5 Then
                                    AmfSortName = "Эденит"
                                ElseIf siT2 < 5.5 Then
                                    AmfSortName = "Магнезиосаданагаит"
                                ElseIf alviN2 > fe3N2 Then
                                    AmfSortName = "Паргасит"
                                Else
                                    AmfSortName = "Магнезиогастингсит"
                                End If
                            Else
                                If siT2 >= 6.5 Then
                                    AmfSortName = "Ферроэденит"
                                ElseIf siT2 < 5.5 Then
                                    AmfSortName = "Саданагаит"
                                ElseIf alviN2 > fe3N2 Then
                                    AmfSortName = "Ферропаргасит"
                                Else
                                    AmfSortName = "Гастингсит"
                                End If
                            End If
                        ElseIf siT2 <= 6.5 And siT2 > 5.5 Then
                            If mdmg >= 0.5 Then
                                AmfSortName = "Керсутит"
                            Else
                                AmfSortName = "Феррокерсутит"
                            End If
                        Else
                            AmfSortName = "не определен"
                        End If
                    Else
                        ' A-poor Ca amphiboles split by Si at 7.5 and 6.5. At high Si, mdmg ≥ 0.9
                        ' gives Тремолит and under 0.5 Ферроактинолит.
                        If siT2 >= 7.5 Then
                            If mdmg >= 0.9 Then
                                AmfSortName = "Тремолит"
                            ElseIf mdmg < 0.5 Then
                                AmfSortName = "Ферроактинолит"
                            Else
                                AmfSortName = "Актинолит"
                            End If
                        ElseIf siT2 < 6.5 Then
                            If mdmg >= 0.5 Then
                                AmfSortName = "Чермакит"
                            Else
                                AmfSortName = "Феррочермакит"
                            End If
                        Else
                            If mdmg >= 0.5 Then
                                AmfSortName = "Магнезиальная роговая обманка"
                            Else
                                AmfSortName = "Железистая роговая обманка"
                            End If
                        End If
                    End If

                Case 3
                    AmfGroupName = "Na-Ca амфиболы"
                    ' Na-Ca names split by A occupancy mdna, then mdmg, then Si at 7.5 and 6.5.
                    ' A-poor with Si under 6.5 stays undetermined.
                    If mdna >= 0.5 Then
                        If mdmg >= 0.5 Then
                            If siT2 >= 7.5 Then
                                AmfSortName = "Рихтерит"
                            ElseIf siT2 < 6.5 Then
                                AmfSortName = "Магнезиотарамит"
                            Else
                                AmfSortName = "Магнезиокатофорит"
                            End If
                        Else
                            If siT2 >= 7.5 Then
                                AmfSortName = "Феррорихтерит"
                            ElseIf siT2 < 6.5 Then
                                AmfSortName = "Тарамит"
                            Else
                                AmfSortName = "Катофорит"
                            End If
                        End If
                    Else
                        If mdmg >= 0.5 Then
                            If siT2 >= 7.5 Then
                                AmfSortName = "Винчит"
                            ElseIf siT2 < 6.5 Then
                                AmfSortName = "не определен"
                            Else
                                AmfSortName = "Барруазит"
                            End If
                        Else
                            If siT2 >= 7.5 Then
                                AmfSortName = "Ферровинчит"
                            ElseIf siT2 < 6.5 Then
                                AmfSortName = "не определен"
                            Else
                                AmfSortName = "Ферробарруазит"
                            End If
                        End If
                    End If
                Case 4
                    AmfGroupName = "Na амфиболы"
                    If mdna >= 0.5 Then
                        ' When Mn leads Fe in B, the Mn branch is tested before mdmg. At Si of at
                        ' least 7.5, Al(VI) above Fe3+ picks the Al name over the Fe3+ name.
                        If mn2B2 > fe2B2 Then
                            If mdmg >= 0.5 Then
                                If siT2 >= 7.5 Then
                                    If alviN2 > fe3N2 Then
                                        AmfSortName = "Экерманит"
                                    Else
                                        AmfSortName = "Магнезиоарфведсонит"
                                    End If
                                Else
                                    AmfSortName = "не определен"
                                End If
                            Else
                                If siT2 >= 7.5 Then
                                    AmfSortName = "Коцулит"
                                Else
                                    AmfSortName = "не определен"
                                End If
                            End If
                        ElseIf mdmg >= 0.5 Then
                            If siT2 >= 7.5 Then
                                If alviN2 > fe3N2 Then
                                    AmfSortName = "Экерманит"
                                Else
                                    AmfSortName = "Магнезиоарфведсонит"
                                End If
                            Else
                                If alviN2 > fe3N2 Then
                                    AmfSortName = "Нибёит"
                                Else
                                    AmfSortName = "Ферринибёит"
                                End If
                            End If
                        Else
                            If siT2 >= 7.5 Then
                                If alviN2 > fe3N2 Then
                                    AmfSortName = "Ферроэкерманит"
                                Else
                                    AmfSortName = "Арфведсонит"
                                End If
                            Else
                                If alviN2 > fe3N2 Then
                                    AmfSortName = "Ферронибёит"
                                Else
                                    AmfSortName = "Ферриферронибёит"
                                End If
                            End If
                        End If
                    Else
                        ' A-poor Na amphiboles need Si of at least 7. Al(VI) above Fe3+ gives the
                        ' глаукофан names and otherwise the рибекит names.
                        If mdmg >= 0.5 Then
                            If siT2 >= 7 Then
                                If alviN2 > fe3N2 Then
                                    AmfSortName = "Глаукофан"
                                Else
                                    AmfSortName = "Магнезиорибекит"
                                End If
                            Else
                                AmfSortName = "не определен"
                            End If
                        Else
                            If siT2 >= 7 Then
                                If alviN2 > fe3N2 Then
                                    AmfSortName = "Ферроглаукофан"
                                Else
                                    AmfSortName = "Рибекит"
                                End If
                            Else
                                AmfSortName = "не определен"
                            End If
                        End If
                    End If

            End Select
        Catch ex As Exception
            ' strMsg is set before the message box is shown, and it keeps this text after the
            ' call.
            strMsg = "Ошибка классификации. Возможно, неверные данные"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
End Module
