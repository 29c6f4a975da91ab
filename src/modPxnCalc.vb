''' <summary>
''' Builds a pyroxene formula on a four-cation basis from the element amounts in modCalcOption and
''' names the pyroxene from it. CalcDataPxn normalises the amounts and estimates Fe3+ from charge
''' balance when the analysis has none. It then fills the T, M1 and M2 sites in a fixed order and
''' stores every result in this module's public fields. ClassifyPxn reads those fields, so it must
''' follow CalcDataPxn; it assigns a group and a name and, for some names, end-member percentages.
''' </summary>
Module modPxnCalc
    Public pxgroup, pxname As String
    Public sipx, tipx, alpx, alivpx, alvipx, crpx, scpx, feipx, feitpx, feimpx, fepx, fem1px, fem2px, mnpx As Single
    Public mnm1px, mnm2px, mgpx, mgm1px, mgm2px, capx, znpx, nipx, napx, kpx, lipx As Single
    Public xmgpx, xfepx, xmnpx, xcapx As Single
    ''' <summary>
    ''' End-member percentages set by ClassifyPxn: enst, fslt and woll for the Ca-Mg-Fe names, jad,
    ''' egir and cmf for the Na-bearing names, and all zero otherwise.
    ''' </summary>
    Public enst, fslt, woll, jad, egir, cmf As Single
    ''' <summary>
    ''' j is twice Na and q is fepx + Mg + Ca; ClassifyPxn sets both and uses their ratio to choose
    ''' the group.
    ''' </summary>
    Public j, q As Single
    Public sumTpx, sumM1px, sumM2px, SumMinpx, Altotpx As Single
    ''' <summary>
    ''' Each step reads the results of the one before it: normalisation, iron split, Al and Fe3+ to
    ''' T, then M1 filled in a fixed order, with the remainder going to M2.
    ''' </summary>
    Sub CalcDataPxn() 'Расчет кристаллохимических коэффициентов пироксенов 
        Dim sic, tic, alc, crc, scc, feic, fec, mn2c, mgc As Single
        Dim cac, znc, nic, nac, kc, lic As Single
        Dim f, k As Single
        sic = modCalcOption.sic / modCalcOption.catSi 'Расчет количеств элементов
        tic = modCalcOption.tic / modCalcOption.catTi
        alc = modCalcOption.alc / modCalcOption.catAl
        crc = modCalcOption.crc / modCalcOption.catCr
        scc = modCalcOption.scc / modCalcOption.catSc
        feic = modCalcOption.feic / modCalcOption.catFei
        fec = modCalcOption.fec / modCalcOption.catFe
        mn2c = modCalcOption.mn2c / modCalcOption.catMn
        mgc = modCalcOption.mgc / modCalcOption.catMg
        cac = modCalcOption.cac / modCalcOption.catCa
        znc = modCalcOption.znc / modCalcOption.catZn
        nic = modCalcOption.nic / modCalcOption.catNi
        nac = modCalcOption.nac / modCalcOption.catNa
        kc = modCalcOption.kc / modCalcOption.catK
        lic = modCalcOption.lic / modCalcOption.catLi
        ' The sum counts cations rather than charges, so k scales the formula to 4 cations; for
        ' example, a raw total of 2.5 gives k = 1.6.
        f = sic + tic + alc + crc + scc + feic + fec + mn2c + mgc + cac + znc + nic + nac + kc + lic 'Расчет коэффициентов 
        k = 4 / f
        sipx = sic * k
        tipx = tic * k
        alpx = alc * k
        crpx = crc * k
        scpx = scc * k
        mnpx = mn2c * k
        mgpx = mgc * k
        capx = cac * k
        znpx = znc * k
        nipx = nic * k
        napx = nac * k
        kpx = kc * k
        lipx = lic * k
        ' The test reads the analysed value in modCalcOption, not the local quotient. The
        ' bracketed expression is 12 minus the cation charge with all iron taken as fec. Each fec
        ' turned into Fe3+ adds one charge, so a positive deficit becomes feipx directly, and a
        ' negative one means there is no Fe3+.
        If modCalcOption.feic = 0 Then
            If (12 - 4 * (sipx + tipx) - 3 * alpx - 3 * crpx - 3 * scpx - 2 * (mnpx + mgpx + capx + znpx + nipx) - 2 * (fec * k) - napx - kpx - lipx) < 0 Then
                feipx = 0
                fepx = fec * k
            Else
                ' Example: a deficit of 0.1 with fec * k = 0.5 gives feipx 0.1 and fepx 0.4.
                feipx = (12 - 4 * (sipx + tipx) - 3 * alpx - 3 * crpx - 3 * scpx - 2 * (mnpx + mgpx + capx + znpx + nipx) - 2 * (fec * k) - napx - kpx - lipx)
                ' Ferrous iron is the remainder, floored at zero; Fe3+ is then all the iron there is.
                If (fec * k - feipx) > 0 Then
                    fepx = fec * k - feipx
                Else
                    fepx = 0
                    feipx = fec * k
                End If
            End If
        Else
            feipx = feic * k
            fepx = fec * k
        End If

        ' T holds 2: Al makes up what Si lacks and the rest of the Al is octahedral, and if Al
        ' cannot fill the gap, all of it is alivpx. Example: sipx 1.9 and alpx 0.3 give alivpx 0.1
        ' and alvipx 0.2, while Si of 2 or more leaves all Al octahedral.
        If sipx < 2 Then
            alivpx = 2 - sipx
            If (alpx - alivpx) > 0 Then
                alvipx = alpx - alivpx
            Else
                alivpx = alpx
                alvipx = 0
            End If
        Else
            alivpx = 0
            alvipx = alpx
        End If

        ' Fe3+ then fills any T room still open as feitpx, and the rest, feimpx, goes to M1.
        If (sipx + alivpx) < 2 Then
            If (sipx + alivpx + feipx) > 2 Then
                feitpx = 2 - (sipx + alivpx)
            Else
                feitpx = feipx
            End If
        Else
            feitpx = 0
        End If
        feimpx = feipx - feitpx

        ' M1 holds 1. The fixed M1 cations come first, then Mg, fepx and Mn each take whatever
        ' room is left, in that order, and each overflow goes to M2. Example: fixed M1 cations of
        ' 0.3 and mgpx 0.9 give mgm1px 0.7 and mgm2px 0.2, after which all fepx goes to M2.
        If mgpx > 0 Then
            If (mgpx > 1 - (alvipx + feimpx + tipx + crpx + scpx + znpx + nipx)) Then
                mgm1px = 1 - (alvipx + feimpx + tipx + crpx + scpx + znpx + nipx)
                mgm2px = mgpx - mgm1px
            Else
                mgm1px = mgpx
                mgm2px = 0
            End If
        Else
            mgm1px = 0
            mgm2px = 0
        End If

        If fepx > 0 Then
            If (fepx > (1 - (alvipx + feimpx + tipx + crpx + scpx + znpx + nipx + mgm1px))) Then
                fem1px = 1 - (alvipx + feimpx + tipx + crpx + scpx + znpx + nipx + mgm1px)
                fem2px = fepx - fem1px
            Else
                fem1px = fepx
                fem2px = 0
            End If
        Else
            fem1px = 0
            fem2px = 0
        End If

        If mnpx > 0 Then
            If (mnpx > (1 - (alvipx + feimpx + tipx + crpx + scpx + znpx + nipx + mgm1px + fem1px))) Then
                mnm1px = 1 - (alvipx + feimpx + tipx + crpx + scpx + znpx + nipx + mgm1px + fem1px)
                mnm2px = mnpx - mnm1px
            Else
                mnm1px = mnpx
                mnm2px = 0
            End If
        Else
            mnm1px = 0
            mnm2px = 0
        End If
        sumTpx = sipx + alivpx + feitpx
        sumM1px = alvipx + feimpx + tipx + crpx + scpx + znpx + nipx + mgm1px + fem1px + mnm1px
        ' M2 takes the overflows plus Li, Ca and Na; kpx is in none of the three sums.
        sumM2px = mgm2px + fem2px + mnm2px + lipx + capx + napx
        Altotpx = alivpx + alvipx
        ' The four ratios share one denominator, so they add up to 1.
        xmgpx = mgpx / (fepx + capx + mgpx + mnpx)
        xcapx = capx / (fepx + capx + mgpx + mnpx)
        xfepx = fepx / (fepx + capx + mgpx + mnpx)
        xmnpx = mnpx / (fepx + capx + mgpx + mnpx)
    End Sub

    ''' <summary>
    ''' The group is chosen first from j and q, then the name within the group from ratios. kp
    ''' records which percentage set applies: 1 for the Ca-Mg-Fe names, 2 for the Na-bearing names,
    ''' 3 for none. kp starts at 0 on each call.
    ''' </summary>
    Sub ClassifyPxn()  'Определение названий пироксенов  
        pxgroup = ""
        pxname = ""
        Dim Cmdx, Fem, Ncr As Single
        Dim kp As Integer
        ' Single divisions by zero give Infinity or NaN rather than throwing, so the Catch sees
        ' only other exceptions, and a NaN ratio makes every comparison on it false.
        Try
            j = napx * 2
            q = fepx + mgpx + capx
            ' Example: napx 0.1 and q 1.8 give j 0.2, j + q of 2.0 and q/(j + q) of 0.9, so the
            ' group is Ca-Mg-Fe; a j + q of 1.5 or less means Другие.
            If (j + q) <= 1.5 Then pxgroup = "Другие"
            If (j + q) > 1.5 Then
                If q / (j + q) >= 0.8 Then
                    pxgroup = "Ca-Mg-Fe пироксены"
                ElseIf q / (j + q) <= 0.2 Then
                    pxgroup = "Na пироксены"
                ElseIf q / (j + q) > 0.2 And q / (j + q) < 0.8 Then
                    pxgroup = "Ca-Na пироксены"
                End If
            End If
            ' Cmdx is the Ca share among Ca, Mg, Mn, fepx and feimpx, Fem is the Mg share of the
            ' same set without Ca, and Ncr is the fepx + Mg share of q + j.
            Cmdx = capx / (feimpx + fepx + mnpx + mgpx + capx)
            Fem = mgpx / (feimpx + fepx + mnpx + mgpx)
            Ncr = (fepx + mgpx) / (fepx + mgpx + capx + j)
            Dim Rj As Single
            Dim M1sum As Single
            M1sum = alvipx + feimpx + fepx + mnpx
            ' Rj is the octahedral Al share of alvipx + feimpx. With no alvipx it is set to 0.01,
            ' which avoids 0/0 and sends the Ca-Na branch to Эгирин-авгит.
            If alvipx = 0 Then
                Rj = 0.01
            Else
                Rj = alvipx / (alvipx + feimpx)
            End If

            If pxgroup = "Ca-Mg-Fe пироксены" Then
                ' The Cmdx thresholds are tested from the top and the first match wins: above 0.5,
                ' above 0.45 (split by Fem at 0.5), above 0.2, above 0.05, otherwise the low-Ca
                ' names. Example: Cmdx 0.3 gives Авгит.
                If Cmdx > 0.5 Then
                    pxname = "Волластонит"
                    kp = 1
                ElseIf Cmdx > 0.45 Then
                    If Fem > 0.5 Then
                        pxname = "Диопсид"
                        kp = 1
                    Else
                        pxname = "Геденбергит"
                        kp = 1
                    End If
                ElseIf Cmdx > 0.2 Then
                    pxname = "Авгит"
                    kp = 1
                ElseIf Cmdx > 0.05 Then
                    pxname = "Пижонит"
                    kp = 1
                ElseIf (mnpx / mgpx / (feimpx + fepx + mnpx + mgpx)) >= 0.8 And mnpx = mgpx Then
                    pxname = "Донпекорит, Каноит"
                    kp = 3
                Else
                    If Fem > 0.5 Then
                        pxname = "(Клино)энстатит"
                        kp = 1
                    Else
                        pxname = "(Клино)ферросилит"
                        kp = 1
                    End If
                End If
            ElseIf pxgroup = "Na пироксены" And Ncr <= 0.2 Then
                If alvipx / M1sum > 0.5 Then
                    pxname = "Жадеит"
                    kp = 2
                ElseIf feimpx / M1sum >= 0.5 Then
                    pxname = "Эгирин"
                    kp = 2
                ElseIf mnpx / M1sum > 0.5 Then
                    pxname = "Джервисит"
                    kp = 3
                ElseIf fepx / M1sum > 0.5 Then
                    pxname = "Космохлор"
                    kp = 3
                End If
            ElseIf pxgroup = "Ca-Na пироксены" And Ncr <= 0.8 Then
                If Rj <= 0.5 Then
                    pxname = "Эгирин-авгит"
                    kp = 2
                Else
                    pxname = "Омфацит"
                    kp = 2
                End If
            ElseIf pxgroup = "Другие" Then
                pxname = "Zn,Li-пироксены"
                kp = 3
            Else
                pxname = "Не определен"
                kp = 3
            End If

            ' Ca, Mg and Fe + Mn (both irons) are taken over the same total, so the three
            ' percentages add up to 100.
            If kp = 1 Then
                enst = mgpx / (capx + mgpx + feimpx + fepx + mnpx) * 100
                fslt = (feimpx + fepx + mnpx) / (capx + mgpx + feimpx + fepx + mnpx) * 100
                woll = capx / (capx + mgpx + feimpx + fepx + mnpx) * 100
            Else
                enst = 0
                fslt = 0
                woll = 0
            End If

            ' The Na share 2Na/(Ca + Mg + fepx + 2Na) is divided between jad and egir in the ratio
            ' alvipx : feimpx. Example: Ca + Mg + fepx of 1.0, napx 0.5, alvipx 0.3 and feimpx 0.1
            ' give jad 37.5, egir 12.5 and cmf 50.
            If kp = 2 Then
                If alvipx = 0 And feimpx = 0 Then
                    jad = 2 * napx / (capx + mgpx + fepx + 2 * napx) * 100
                    egir = 2 * napx / (capx + mgpx + fepx + 2 * napx) * 100
                    cmf = (capx + mgpx + fepx) / (capx + mgpx + fepx + 2 * napx) * 100
                Else
                    jad = 2 * napx / (capx + mgpx + fepx + 2 * napx) * 100 * (alvipx / (alvipx + feimpx))
                    egir = 2 * napx / (capx + mgpx + fepx + 2 * napx) * 100 * (feimpx / (alvipx + feimpx))
                    cmf = (capx + mgpx + fepx) / (capx + mgpx + fepx + 2 * napx) * 100
                End If
            Else
                jad = 0
                egir = 0
                cmf = 0
            End If
            ' SumMinpx is 0 when kp is neither 1 nor 2, because every percentage was zeroed.
            SumMinpx = enst + fslt + woll + jad + egir + cmf
        Catch ex As Exception
            strMsg = "Ошибка классификации. Возможно, неверные данные"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

End Module
