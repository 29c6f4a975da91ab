''' <summary>
''' Converts the element amounts held in modCalcOption into a mica structural formula and then names
''' the mica from that formula. CalcDataMic scales the amounts so their charge-weighted sum reaches
''' 22 (plus a term for feic). It then splits iron and aluminium between sites, derives OH, the site
''' totals and several ratios, and writes all of it to this module's public fields. ClassifyMic
''' reads only those fields, so its names describe an analysis only after CalcDataMic has run on it.
''' Neither method returns a value; results reach other code solely through the shared fields.
''' </summary>
Friend Module modMicCalc
    ''' <summary>
    ''' Site totals filled at the end of CalcDataMic; ClassifyMic compares totMmc with 2.5 to choose
    ''' the trioctahedral or dioctahedral branch.
    ''' </summary>
    Public totTmc, totMmc, totImc, totAmc, totOmc, totALmc As Single 'Параметры расчета по группам
    ''' <summary>
    ''' Percentages built from the octahedral Al share and the Mg fraction; summinmc holds their
    ''' sum.
    ''' </summary>
    Public flog, ann, sfl, est, summinmc As Single
    ''' <summary>
    ''' Product of the Mg and Li amounts; ClassifyMic compares it with 0.3 to decide whether a
    ''' trioctahedral formula goes to the Тайниолитовая серия branch.
    ''' </summary>
    Public modMgLimc As Single 'Порядки слюд
    Public xmgmc, xfemc, xalmc, iemc As Single
    ''' <summary>
    ''' Mg minus Li, and Fe + Mn + Ti minus octahedral Al: the two coordinates whose ranges
    ''' ClassifyMic tests to name a mica.
    ''' </summary>
    Public mglimc, fealmc As Single
    Public simc, timc, almc, crmc, vmc, bmc, feimc, tfeimc, pmfeimc, femc, mnmc, mgmc, camc, bamc, srmc, znmc, nimc, namc, kmc, rbmc, csmc, limc As Single
    Public alivmc, alvimc, altotmc As Single
    Public fmc, clmc, ohmc, homc As Single
    ''' <summary>
    ''' Only the value 1 enables the Fe3+ estimate, and only when the analysis gives no feic.
    ''' </summary>
    Public fCalcKey As Integer 'Флаг расчета всех форм железа
    Public nameMic, grNameMic, TypeNameMic, SingNameMic As String


    ''' <summary>
    ''' The steps must run in this order: scaling, iron split, Al and Fe3+ site filling, anions,
    ''' totals, then ratios, because each step reads fields set by earlier ones. All arithmetic is
    ''' on Single, so a zero denominator gives Infinity or NaN instead of an exception, and such
    ''' values flow into the fields that ClassifyMic compares.
    ''' </summary>
    Public Sub CalcDataMic() 'Расчет кристаллохимических коэффициентов слюд
        Dim sic, vc, tic, alc, crc, bc, feic, fec, mn2c, mgc As Single
        Dim cac, bac, src, znc, nic, nac, kc, rbc, csc, lic As Single
        Dim fc, clc As Single
        Dim cf, n, k, d As Single
        ' Each analysed value is divided by its matching modCalcOption divisor; a zero divisor
        ' yields Infinity or NaN, not an error.
        sic = modCalcOption.sic / modCalcOption.catSi 'Расчет количеств элементов
        vc = modCalcOption.vc / modCalcOption.catVi
        tic = modCalcOption.tic / modCalcOption.catTi
        alc = modCalcOption.alc / modCalcOption.catAl
        crc = modCalcOption.crc / modCalcOption.catCr
        bc = modCalcOption.bc / modCalcOption.catB
        feic = modCalcOption.feic / modCalcOption.catFei
        fec = modCalcOption.fec / modCalcOption.catFe
        mn2c = modCalcOption.mn2c / modCalcOption.catMn
        mgc = modCalcOption.mgc / modCalcOption.catMg
        cac = modCalcOption.cac / modCalcOption.catCa
        bac = modCalcOption.bac / modCalcOption.catBa
        src = modCalcOption.src / modCalcOption.catSr
        znc = modCalcOption.znc / modCalcOption.catZn
        nic = modCalcOption.nic / modCalcOption.catNi
        nac = modCalcOption.nac / modCalcOption.catNa
        kc = modCalcOption.kc / modCalcOption.catK
        rbc = modCalcOption.rbc / modCalcOption.catRb
        csc = modCalcOption.csc / modCalcOption.catCs
        lic = modCalcOption.lic / modCalcOption.catLi
        fc = modCalcOption.fc / modCalcOption.catF
        clc = modCalcOption.clc / modCalcOption.catCl
        ' The weights are cation charges: 4 for Si and Ti, 3 for Al, Cr, V, B and feic, 2 for fec
        ' and the other divalent cations, and 1 for the alkalis and Li.
        cf = sic * 4 + tic * 4 + alc * 3 + crc * 3 + vc * 3 + bc * 3 + feic * 3 + fec * 2 + mn2c * 2 + mgc * 2 + cac * 2 + bac * 2 + src * 2 + znc * 2 + nic * 2 + nac + kc + rbc + csc + lic 'Расчет коэффициентов 
        ' k scales the amounts so their charge sum becomes 22 + n, where n is feic rescaled by d;
        ' with no feic, k = 22/cf and the sum is 22. Example: cf = 11 and feic = 0.5 give d = 2, n
        ' = 1 and k = 23/11.
        d = 22 / cf
        n = feic * d
        k = (22 + n) / cf
        simc = sic * k
        timc = tic * k
        almc = alc * k
        crmc = crc * k
        vmc = vc * k
        bmc = bc * k
        mnmc = mn2c * k
        mgmc = mgc * k
        camc = cac * k
        bamc = bac * k
        srmc = src * k
        znmc = znc * k
        nimc = nic * k
        namc = nac * k
        kmc = kc * k
        rbmc = rbc * k
        csmc = csc * k
        limc = lic * k
        Dim f As Single
        ' The Fe3+ estimate runs only when fCalcKey is 1 and the analysis has no feic; otherwise
        ' both iron forms are simply scaled by k.
        If fCalcKey = 1 And feic = 0 Then
            ' f is half the charge still missing below 22 when all iron is counted as fec, and up
            ' to 2f of that iron becomes feimc. Example: f = 0.1 and fec * k = 1.5 give feimc =
            ' 0.2 and femc = 1.3.
            f = 11 - 2 * (simc + timc) - 1.5 * (almc + crmc + vmc + bmc) - (mnmc + mgmc + camc + bamc + srmc + znmc + nimc) - fec * k - (namc + kmc + rbmc + csmc + limc) / 2
            If f < 0 Then
                feimc = 0
                femc = fec * k
            Else
                If fec * k > 2 * f Then
                    feimc = 2 * f
                    femc = (fec * k) - feimc
                Else
                    feimc = fec * k
                    femc = 0
                End If
            End If
        Else
            feimc = feic * k
            femc = fec * k
        End If

        ' Al fills the four tetrahedral places left after Si and B, and any excess is octahedral.
        ' Example: simc 3.1, bmc 0 and almc 1.5 give alivmc 0.9 and alvimc 0.6.
        If (simc + bmc >= 4) Then
            alivmc = 0
        Else
            If almc > (4 - simc - bmc) Then
                alivmc = 4 - simc - bmc
            Else
                alivmc = almc
            End If
        End If

        ' When Si + B + Al stays below 4, all Al is in alivmc. For non-negative Al, altotmc
        ' therefore equals almc in every branch.
        If simc + bmc + almc < 4 Then
            alvimc = 0
        Else
            alvimc = almc - alivmc
        End If

        altotmc = alivmc + alvimc

        ' feimc then fills whatever tetrahedral room Si, B and alivmc leave. tfeimc is that share,
        ' and pmfeimc, the remainder, is counted with the octahedral cations in totMmc.
        If simc + bmc + alivmc >= 4 Then
            tfeimc = 0
        Else
            If feimc > (4 - simc - bmc - alivmc) Then
                tfeimc = 4 - simc - bmc - alivmc
            Else
                tfeimc = feimc
            End If
        End If

        If simc + bmc + alivmc + feimc <= 4 Then
            pmfeimc = 0
        Else
            pmfeimc = feimc - tfeimc
        End If

        ' cf is reused here: sic / simc equals 1/k, so F and Cl are scaled by the same k as the
        ' cations. With no Si the quotient is NaN, and so are fmc, clmc and every value built from
        ' them.
        cf = sic / simc
        fmc = fc / cf
        clmc = clc / cf
        ' OH takes whatever part of the two anion places F and Cl leave, floored at zero; for
        ' example, F 0.6 and Cl 0.1 give ohmc 1.3.
        If 2 - (fmc + clmc) < 0 Then
            ohmc = 0
        Else
            ohmc = 2 - (fmc + clmc)
        End If

        ' homc undoes the k scaling and halves OH before multiplying by 18.016.
        homc = ohmc / (2 * k) * 18.016

        ' B, alivmc and tfeimc join Si in totTmc. pmfeimc, both iron forms and Li join the
        ' octahedral sum, the large cations form totImc, and the anions form totAmc.
        totTmc = simc + bmc + alivmc + tfeimc
        totMmc = alvimc + timc + crmc + vmc + pmfeimc + femc + mnmc + mgmc + znmc + nimc + limc
        totImc = camc + namc + kmc + srmc + bamc + rbmc + csmc
        totAmc = ohmc + fmc + clmc
        totALmc = totTmc + totMmc + totImc + totAmc

        Dim sumfe As Single 'Пороговые порядки слюд
        sumfe = femc + feimc
        Dim xmg As Single
        ' xmg uses both iron forms and Mn. ie rises linearly with ksi, the octahedral share of all
        ' Al, and is capped at 100 from ksi = 0.5 upward; for example, ksi 0.3 gives 60. With no
        ' Al, ksi is NaN, the test fails and ie is 100.
        xmg = mgmc / (sumfe + mnmc + mgmc)
        Dim ksi As Single
        ksi = alvimc / altotmc
        Dim ie As Single
        If ksi < 0.5 Then
            ie = ksi * 200
        Else
            ie = 100
        End If
        Dim prim As Single
        prim = 100 - ie
        ' sfl + est equals ie and flog + ann equals prim, so the four add up to 100. Example: ksi
        ' = 0.2 and xmg = 0.7 give ie = 40, sfl = 12, est = 28, flog = 42 and ann = 18.
        sfl = ie * (1 - xmg)
        est = ie * xmg
        flog = prim * xmg
        ann = prim * (1 - xmg)
        summinmc = sfl + ann + flog + est
        ' These are the inputs to ClassifyMic: modMgLimc is compared with 0.3, the x ratios with
        ' 0.5, and mglimc and fealmc are used as range coordinates.
        modMgLimc = mgmc * limc
        xmgmc = mgmc / (mgmc + femc + feimc)
        xfemc = sumfe / (sumfe + limc)
        xalmc = alvimc / (alvimc + sumfe + mgmc)
        iemc = (femc + feimc + mnmc) / (femc + feimc + mgmc + mnmc)

        ' Example: mgmc 2.2 and limc 0 give mglimc 2.2; femc 0.5, feimc 0, mnmc 0, timc 0.1 and
        ' alvimc 0.2 give fealmc 0.4.
        mglimc = mgmc - limc
        fealmc = femc + feimc + mnmc + timc - alvimc
    End Sub

    ''' <summary>
    ''' Reads only fields set by CalcDataMic and writes TypeNameMic, SingNameMic, grNameMic and
    ''' nameMic. Every chain tests its thresholds in order and the first match wins. A formula that
    ''' falls in no tested range keeps nameMic as it was cleared at the top.
    ''' </summary>
    Public Sub ClassifyMic() 'Определение названий слюд
        ' Seven interlayer amounts at indexes 0 to 6. Max finds the largest, which names a member
        ' of the Ряд истонита; on ties, K wins, then Na, then Ca.
        Dim InterlayerMic(6) As Single
        InterlayerMic(0) = namc
        InterlayerMic(1) = kmc
        InterlayerMic(2) = rbmc
        InterlayerMic(3) = csmc
        InterlayerMic(4) = camc
        InterlayerMic(5) = bamc
        InterlayerMic(6) = srmc
        grNameMic = " "
        nameMic = ""
        ' Alkali interlayer cations are compared with Ca, Sr and Ba, and a tie counts as the first
        ' type.
        If (namc + kmc + rbmc + csmc) >= (camc + srmc + bamc) Then
            TypeNameMic = "Истинные слюды"
        Else
            TypeNameMic = "Хрупкие слюды"
        End If
        ' Totals of 2.5 or more take the trioctahedral branch. Within it, the Mg·Li product
        ' decides first: 0.3 or more leads to the Тайниолитовая серия, where Li presence and Na
        ' above 0.5 pick the name.
        If totMmc >= 2.5 Then
            SingNameMic = "Триоктаэдрические"

            If modMgLimc >= 0.3 Then
                grNameMic = "Тайниолитовая серия"
                If limc > 0 Then
                    If namc > 0.5 Then
                        nameMic = "широксинит"
                    Else
                        nameMic = "тайниолит"
                    End If
                Else
                    nameMic = "Не определено"
                End If
            End If
            If modMgLimc < 0.3 Then
                ' Below 0.3, octahedral Al of 0.5 or more leads to the series split by xfemc and
                ' then xmgmc, while less octahedral Al leads to the Флогопит-аннитовая серия.
                If alvimc >= 0.5 Then
                    grNameMic = "Сидерофиллит-полилитионитовая серия"
                    If xfemc >= 0.5 Then 'Сидерофиллитовая серия
                        If xmgmc < 0.5 Then
                            If limc > 0 Then
                                ' Range tests use strict bounds, so a coordinate lying exactly on
                                ' a bound falls through to the next test or to the fallback name.
                                If mglimc > -0.3 And mglimc < 1 And fealmc > 2 And fealmc < 3 Then
                                    nameMic = "лепидомелан"
                                ElseIf mglimc > -0.3 And mglimc < 1 And fealmc > 2 And fealmc < 3 Then
                                    nameMic = "лепидомелан"
                                Else
                                    nameMic = "Li сидерофилит"
                                End If
                            Else
                                nameMic = "сидерофилит"
                            End If
                        ElseIf xmgmc >= 0.5 Then
                            ' grNameMic is overwritten for this row. The largest interlayer amount
                            ' names the mineral, and a largest Rb, Cs, Ba or Sr gives Не
                            ' определен.
                            grNameMic = "Ряд истонита"
                            If kmc = InterlayerMic.Max() Then
                                nameMic = "истонит"
                            ElseIf namc = InterlayerMic.Max() Then
                                nameMic = "preiswerkite"
                            ElseIf camc = InterlayerMic.Max() Then
                                nameMic = "клинтонит"
                            Else
                                nameMic = "Не определен"
                            End If
                        Else
                            nameMic = "Не определен"
                        End If
                    ElseIf xfemc < 0.5 Then 'Группа полилитионита
                        ' Three mglimc bands are tested, (-2, -1.2), (-1.2, -0.7) and (-0.7,
                        ' -0.2), each with its own fealmc window; a formula outside all of them
                        ' keeps nameMic cleared.
                        If mglimc > -2 And mglimc < -1.2 And fealmc > -1.5 And fealmc < -0.1875 Then
                            nameMic = "Лепидолит"
                        ElseIf mglimc > -1.2 And mglimc < -0.7 And fealmc > -1.5 And fealmc < 0.875 Then
                            nameMic = "цинвальдит"
                        ElseIf mglimc > -0.7 And mglimc < -0.2 And fealmc > -0.5 And fealmc < 2 Then
                            ' Within the third band, Li and Mn together are checked before Cs.
                            If limc > 1.5 And mnmc > 0.5 Then
                                nameMic = "масутомилит"
                            ElseIf csmc > 0.5 Then
                                nameMic = "соколоваит"
                            Else
                                nameMic = "полилитиолит"
                            End If
                        End If
                    End If
                ElseIf alvimc < 0.5 Then 'Группа флогопита
                    grNameMic = "Флогопит-аннитовая серия"
                    If xmgmc >= 0.5 Then
                        ' The mglimc bands (0.3, 1), (1, 2) and (2, 3) are checked together with
                        ' fealmc; outside them, or on a boundary, the name falls back to флогопит.
                        If mglimc > 0.3 And mglimc < 1 And fealmc > 0.2 And fealmc < 2 Then
                            nameMic = "Fe биотит"
                        ElseIf mglimc > 1 And mglimc < 2 Then
                            If fealmc > -1 And fealmc < 0 Then
                                nameMic = "Al-Mg биотит"
                            ElseIf fealmc > 0 And fealmc < 2 Then
                                nameMic = "Mg биотит"
                            Else : nameMic = "биотит"
                            End If
                        ElseIf mglimc > 2 And mglimc < 3 Then
                            ' Example: mglimc 2.2 and fealmc 0.4 reach the substitution checks
                            ' below, taken in the order Na, Ba, feimc, Zn, F, so a formula with
                            ' both Na and Ba above 0.5 is named by Na.
                            If fealmc > -1 And fealmc < 0 Then
                                nameMic = "Al флогопит"
                            ElseIf fealmc > 0 And fealmc < 1 Then
                                If namc > 0.5 Then  'Ряд аспидолита
                                    nameMic = "аспидолит"
                                ElseIf bamc > 0.5 Then
                                    'Ряд киноситалита
                                    If timc > 0.5 Then
                                        nameMic = "окси-киноситалит"
                                    Else
                                        nameMic = "киноситалит"
                                    End If
                                ElseIf feimc > 0.5 Then
                                    nameMic = "тетра-ферри-флогопит"
                                ElseIf znmc > 1.5 Then
                                    nameMic = "хендриксит"
                                ElseIf fmc > 1 Then
                                    nameMic = "фторфлогопит"
                                Else : nameMic = "флогопит"
                                End If
                            Else : nameMic = "флогопит"
                            End If
                        Else : nameMic = "флогопит"
                        End If
                    ElseIf xmgmc < 0.5 Then 'Группа аннита
                        ' Ba is checked first and split by feimc, then Mn above 1.5, feimc and F;
                        ' the first true test names the mineral.
                        If bamc > 0.5 Then
                            'Ряд киноситалита
                            If feimc > 0.5 Then
                                nameMic = "анандит"
                            Else
                                nameMic = "феррокиноситалит"
                            End If
                        ElseIf mnmc > 1.5 Then
                            nameMic = "широзулит"
                        ElseIf feimc > 0.5 Then
                            nameMic = "тетра-ферри-аннит"
                        ElseIf fmc > 1 Then
                            nameMic = "фтораннит"
                        Else
                            nameMic = "аннит"
                        End If
                    End If
                End If
            End If
        ElseIf totMmc < 2.5 Then
            SingNameMic = "Диоктаэдрические"
            ' Dioctahedral micas are named only when Mg·Li is below 0.3; otherwise only the group
            ' text is set and nameMic stays cleared.
            If modMgLimc < 0.3 Then
                grNameMic = "Мусковит-селадонитовая серия"
                If xalmc > 0.5 Then
                    ' Only this first window leads to the substituent checks, in the fixed order
                    ' Na, Cs, Ca, Ba (split by V), B, Cr, V, low K; the later windows give a name
                    ' directly.
                    If mglimc > -0.2 And mglimc < 0.5 And fealmc > -2 And fealmc < -1.5 Then 'Мусковит-селадонитовая серия
                        If namc > 0.5 Then
                            nameMic = "парагонит"
                        ElseIf csmc > 0.5 Then
                            nameMic = "нанпингит"
                        ElseIf camc > 0.5 Then
                            nameMic = "маргарит"
                        ElseIf bamc >= 0.5 Then
                            If vmc > 1 Then
                                nameMic = "черныхит"
                            Else : nameMic = "гантерит"
                            End If
                        ElseIf bmc > 0.5 Then
                            nameMic = "боромусковит"
                        ElseIf crmc > 0.5 Then
                            nameMic = "хромфиллит"
                        ElseIf vmc > 1 Then
                            nameMic = "роскоэлит"
                        ElseIf kmc < 0.1 Then
                            nameMic = "пирофиллит"
                        Else : nameMic = "мусковит"
                        End If
                    ElseIf mglimc > -0.2 And mglimc < 1.45 And fealmc > -1.5 And fealmc < 0.2 Then
                        nameMic = "фенгит"
                    ElseIf mglimc > -0.7 And mglimc < -0.2 And fealmc > -1.5 And fealmc < 0 Then
                        nameMic = "Li фенгит"
                    ElseIf mglimc > -1.2 And mglimc < -0.2 And fealmc > -1.9 And fealmc < -1.5 Then
                        nameMic = "Li мусковит"
                    End If
                ElseIf xalmc < 0.5 Then
                    ' A low xalmc gives селадонит without any range test.
                    nameMic = "селадонит"
                End If
            Else : grNameMic = "Группа не определена"
            End If
        End If
    End Sub

End Module
