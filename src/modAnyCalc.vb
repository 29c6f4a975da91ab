''' <summary>
''' Converts an oxide analysis held in modCalcOption into cation amounts stored in this module's
''' public fields. The amounts are normalized either to nmbo oxygens (CalcKey 0) or to ncat cations
''' (CalcKey 1). When CalcKey is 0, an optional Droop step rescales the cations and splits iron
''' between anyfe and anyfei. Callers set nmbo, ncat, CalcKey, DroopKey and the modCalcOption
''' inputs, then call CalcDataAny and read the results, which persist until the next call.
''' </summary>
Module modAnyCalc

    'Norma Kristal Oxigen Sumber; all Cation per O
    Public nmbo As Single
    'Calc Cation per cat
    Public ncat As Single

    ''' <summary>
    ''' Set to minus (fc*xF + clc*xCl), so it is zero when F and Cl are zero and otherwise lowers
    ''' SumOxCorr; the cation math never reads it.
    ''' </summary>
    Public deltaO As Single

    'Cation Value After Calculation
    Public anysi, anyti, anyal, anycr, anyfei, anyfe, anyzn, anyni, anymn, anymg As Single
    ''' <summary>
    ''' These hold the last run's results; after the Droop step anyfei is the Fe3+ share and anyfe
    ''' the Fe2+ share, and anyo is the oxygen left once F, Cl and OH are taken out.
    ''' </summary>
    Public anyca, anyba, anysr, anyna, anyk, anyp, anyco2, anys, anyf, anycl, anyoh, anyo As Single

    ' Kation Xmg, Xca, Xmn, xFe
    Public xmgAny, xcaAny, xmnAny, xfeAny As Single

    'Sum all Cation
    Public sumAny As Single
    ''' <summary>
    ''' Oxygen total rebuilt from the cation fields; sumAny above also counts F, Cl and OH, not just
    ''' cations.
    ''' </summary>
    Public sumOany As Single
    'Correction SumOx
    Public SumOxCorr As Single

    ' Calculation Method and Calculation Droop
    Public CalcKey As Integer
    ''' <summary>
    ''' CalcKey 0 normalizes to nmbo oxygens and 1 to ncat cations; any other value leaves every
    ''' cation field as the previous call left it. DroopKey 1 only acts when CalcKey is 0.
    ''' </summary>
    Public DroopKey As Integer
    'Calculation Cation from Oxigen Sumber; all Cations Atom per Oxigens
    Public Sub CalcDataAny()
        Dim faktorOany, faktorCatAny As Single

        deltaO = -(modCalcOption.fc * modCalcOption.xF + modCalcOption.clc * modCalcOption.xCl)

        ' Corrected total is the oxide total plus the negative deltaO, so it is never above totalc
        ' when the F and Cl terms are positive.
        SumOxCorr = modCalcOption.totalc + deltaO

        If CalcKey = 0 Then 'Calculation Method All Cation per Oxigen

            ' The 21 ratios are summed, and the next line divides nmbo by that sum, so the scaled
            ' ratios add up to nmbo; with float Singles an all-zero analysis gives Infinity, then
            ' NaN results rather than an error.
            faktorOany = modCalcOption.sic / modCalcOption.anSi + modCalcOption.tic / modCalcOption.anTi + modCalcOption.alc / modCalcOption.anAl + _
                         modCalcOption.crc / modCalcOption.anCr + modCalcOption.feic / modCalcOption.anFei + modCalcOption.fec / modCalcOption.anFe + _
                         modCalcOption.znc / modCalcOption.anZn + modCalcOption.nic / modCalcOption.anNi + modCalcOption.mn2c / modCalcOption.anMn + _
                         modCalcOption.mgc / modCalcOption.anMg + modCalcOption.cac / modCalcOption.anCa + modCalcOption.bac / modCalcOption.anBa + _
                         modCalcOption.src / modCalcOption.anSr + modCalcOption.nac / modCalcOption.anNa + modCalcOption.kc / modCalcOption.anK + _
                         modCalcOption.pc / modCalcOption.anP + modCalcOption.co2c / modCalcOption.anCO2 + modCalcOption.sc / modCalcOption.anSO3 + _
                         modCalcOption.ohc / modCalcOption.anHO + modCalcOption.fc / modCalcOption.anF + modCalcOption.clc / modCalcOption.anCl
            'Calc Mol Ox koef in mol Oxigen
            faktorOany = nmbo / faktorOany 'Faktor Koef

            ' Each scaled ratio is turned into cations by the oxide's cation-per-oxygen ratio: Si
            ' 1/2, Al 2/3, Na 2, P 2/5. For example, Si and Mg ratios of 1 each with nmbo 4 give a
            ' factor of 2, so anysi = 1 and anymg = 2.
            anysi = modCalcOption.sic / modCalcOption.anSi * faktorOany / 2
            anyti = modCalcOption.tic / modCalcOption.anTi * faktorOany / 2
            anyal = modCalcOption.alc / modCalcOption.anAl * faktorOany / 3 * 2
            anycr = modCalcOption.crc / modCalcOption.anCr * faktorOany / 3 * 2
            anyfei = modCalcOption.feic / modCalcOption.anFei * faktorOany / 3 * 2
            anyfe = modCalcOption.fec / modCalcOption.anFe * faktorOany
            anyzn = modCalcOption.znc / modCalcOption.anZn * faktorOany
            anyni = modCalcOption.nic / modCalcOption.anNi * faktorOany
            anymn = modCalcOption.mn2c / modCalcOption.anMn * faktorOany
            anymg = modCalcOption.mgc / modCalcOption.anMg * faktorOany
            anyca = modCalcOption.cac / modCalcOption.anCa * faktorOany
            anyba = modCalcOption.bac / modCalcOption.anBa * faktorOany
            anysr = modCalcOption.src / modCalcOption.anSr * faktorOany
            anyna = modCalcOption.nac / modCalcOption.anNa * faktorOany * 2
            anyk = modCalcOption.kc / modCalcOption.anK * faktorOany * 2
            anyp = modCalcOption.pc / modCalcOption.anP * faktorOany / 5 * 2
            ' CO2 and SO3 follow the same rule with 1/2 and 1/3; OH takes 2 and F and Cl take 1.
            anyco2 = modCalcOption.co2c / modCalcOption.anCO2 * faktorOany / 2
            anys = modCalcOption.sc / modCalcOption.anSO3 * faktorOany / 3
            anyoh = modCalcOption.ohc / modCalcOption.anHO * faktorOany * 2
            anyf = modCalcOption.fc / modCalcOption.anF * faktorOany
            anycl = modCalcOption.clc / modCalcOption.anCl * faktorOany


        ElseIf CalcKey = 1 Then ' Calculation Method All Cation Per Cation

            'Calc Mol
            anysi = modCalcOption.sic / modCalcOption.catSi
            ' Together with the Si line above, each weight is divided by its cat value, giving raw
            ' amounts that only matter as proportions.
            anyti = modCalcOption.tic / modCalcOption.catTi
            anyal = modCalcOption.alc / modCalcOption.catAl
            anycr = modCalcOption.crc / modCalcOption.catCr
            anyfei = modCalcOption.feic / modCalcOption.catFei
            anyfe = modCalcOption.fec / modCalcOption.catFe
            anyzn = modCalcOption.znc / modCalcOption.catZn
            anyni = modCalcOption.nic / modCalcOption.catNi
            anymn = modCalcOption.mn2c / modCalcOption.catMn
            anymg = modCalcOption.mgc / modCalcOption.catMg
            anyca = modCalcOption.cac / modCalcOption.catCa
            anyba = modCalcOption.bac / modCalcOption.catBa
            anysr = modCalcOption.src / modCalcOption.catSr
            anyna = modCalcOption.nac / modCalcOption.catNa
            anyk = modCalcOption.kc / modCalcOption.catK
            anyp = modCalcOption.pc / modCalcOption.catP
            anyco2 = modCalcOption.co2c / modCalcOption.catCO2
            anys = modCalcOption.sc / modCalcOption.catSO3
            anyoh = modCalcOption.ohc / modCalcOption.catHO
            anyf = modCalcOption.fc / modCalcOption.catF
            anycl = modCalcOption.clc / modCalcOption.catCl

            ' Calc Mol Ox koef per Sum Kation
            faktorCatAny = ncat / (anysi + anyti + anyal + anycr + anyfei + anyfe + _
                                    anyzn + anyni + anymn + anymg + anyca + anyba + _
                                    anysr + anyna + anyk + anyp + anyco2 + anys + anyoh)

            ' faktorCatAny is ncat over 19 raw terms, OH included but F and Cl left out, so those
            ' 19 then sum to ncat; a raw total of 0.5 with ncat 8 gives 16.
            anysi = anysi * faktorCatAny
            anyti = anyti * faktorCatAny
            anyal = anyal * faktorCatAny
            anycr = anycr * faktorCatAny
            anyfei = anyfei * faktorCatAny
            anyfe = anyfe * faktorCatAny
            anyzn = anyzn * faktorCatAny
            anyni = anyni * faktorCatAny
            anymn = anymn * faktorCatAny
            anymg = anymg * faktorCatAny
            anyca = anyca * faktorCatAny
            anyba = anyba * faktorCatAny
            anysr = anysr * faktorCatAny
            anyna = anyna * faktorCatAny
            anyk = anyk * faktorCatAny
            anyp = anyp * faktorCatAny
            anyco2 = anyco2 * faktorCatAny
            anys = anys * faktorCatAny
            ' F and Cl get the same factor even though they were left out of the denominator.
            anyf = anyf * faktorCatAny
            anycl = anycl * faktorCatAny
            anyoh = anyoh * faktorCatAny

        End If

        ' Counts all 21 amounts, including F, Cl and OH.
        sumAny = anysi + anyti + anyal + anycr + anyfei + anyfe + anyzn + anyni + anymn + _
                 anymg + anyca + anyba + anysr + anyna + anyk + anyp + anyco2 + anys + _
                 anyf + anycl + anyoh

        ' Droop runs only for the oxygen method, because it relies on the nmbo-based amounts
        ' above.
        If DroopKey = 1 Then ' Droop correction
            If CalcKey = 0 Then
                Dim tsum As Single
                ' tsum leaves out F, Cl and OH, so only these 18 cations are compared with ncat.
                tsum = anysi + anyti + anyal + anycr + anyfei + anyfe + anyzn + anyni + _
                 anymn + anymg + anyca + anyba + anysr + anyna + anyk + anyp + anyco2 + anys
                If tsum > ncat Then
                    Dim faktor1, dDroop As Single
                    faktor1 = 1 - ncat / tsum
                    ' The excess share of cations becomes Fe3+: nmbo 4, ncat 3 and tsum 3.2 give a
                    ' scale of 0.9375, faktor1 0.0625 and dDroop 0.5.
                    dDroop = 2 * nmbo * faktor1

                    ' All 18 cations in tsum are rescaled so that they now total ncat.
                    anysi = anysi * (ncat / tsum) : anyti = anyti * (ncat / tsum) : anyal = anyal * (ncat / tsum)
                    anycr = anycr * (ncat / tsum) : anymn = anymn * (ncat / tsum) : anymg = anymg * (ncat / tsum)
                    anyfe = anyfe * (ncat / tsum) : anyfei = anyfei * (ncat / tsum)
                    anyca = anyca * (ncat / tsum) : anyna = anyna * (ncat / tsum) : anyk = anyk * (ncat / tsum)
                    anyzn = anyzn * (ncat / tsum) : anyni = anyni * (ncat / tsum) : anyba = anyba * (ncat / tsum) : anysr = anysr * (ncat / tsum)
                    anyp = anyp * (ncat / tsum) : anyco2 = anyco2 * (ncat / tsum) : anys = anys * (ncat / tsum)

                    ' Scaled total iron is compared with dDroop: with iron 1.2 and dDroop 0.5,
                    ' Fe2+ becomes 0.7 and Fe3+ 0.5; if dDroop covers all iron, all of it becomes
                    ' Fe3+.
                    If dDroop < anyfei + anyfe Then
                        anyfe = anyfei + anyfe - dDroop ' Fe2+
                        anyfei = dDroop ' Fe3+
                    Else
                        anyfei = anyfe + anyfei
                        anyfe = 0
                    End If
                Else
                    ' With no cation excess, all iron is put in anyfe and anyfei becomes zero.
                    anyfe = anyfei + anyfe
                    anyfei = 0
                End If

                ' Recomputed because the rescaling and iron split changed the amounts.
                sumAny = anysi + anyti + anyal + anycr + anyfei + anyfe + anyzn + anyni + anymn + _
                         anymg + anyca + anyba + anysr + anyna + anyk + anyp + anyco2 + anys + _
                         anyf + anycl + anyoh

            End If
        End If
        'Calc Oxigen
        Dim NAnysi, NAnyti, NAnyal, NAnycr, NAnyfei, NAnyfe, NAnymg As Single
        Dim NAnyzn, NAnyni, NAnymn, NAnyba, NAnyf, NAnycl As Single
        Dim NAnyca, NAnysr, NAnyna, NAnyk, NAnyp, NAnyco2, NAnyso3, NAnyoh As Single

        ' Multiplies each cation by its oxygens per cation (Si 2, Al 1.5, Na 0.5, P 2.5, S 3),
        ' reversing the factors used for CalcKey 0.
        NAnysi = anysi * 2
        NAnyti = anyti * 2
        NAnyal = anyal * 1.5
        NAnycr = anycr * 1.5
        NAnyfei = anyfei * 1.5
        NAnyfe = anyfe
        NAnymg = anymg
        NAnyzn = anyzn
        NAnyni = anyni
        NAnymn = anymn
        NAnyba = anyba
        NAnyca = anyca
        NAnysr = anysr
        NAnyna = anyna * 0.5
        NAnyk = anyk * 0.5
        NAnyp = anyp * 2.5
        NAnyco2 = anyco2 * 2
        NAnyso3 = anys * 3
        NAnyf = anyf
        NAnycl = anycl
        NAnyoh = anyoh * 0.5

        ' For CalcKey 0 without Droop this gives back nmbo, apart from rounding: Si 1 and Mg 2
        ' give 2 + 2 = 4.
        sumOany = NAnysi + NAnyti + NAnyal + NAnycr + NAnyfei + NAnyfe + NAnyzn + NAnyni + _
                 NAnymn + NAnymg + NAnyca + NAnyba + NAnysr + NAnyna + NAnyk + NAnyp + _
                 NAnyco2 + NAnyso3 + NAnyf + NAnycl + NAnyoh
        ' sumOany counts each F and Cl as an anion beside the oxides' oxygen and half an O for
        ' each H, and that oxygen still holds the half O that each F, Cl and OH replaces. So the O
        ' outside F, Cl and OH is sumOany less OH and 1.5 per F and Cl.
        anyo = sumOany - anyoh - 1.5 * (anyf + anycl)

        ' Hitung Kation Xmg, Xca, xFe, Xmn, ...
        xmgAny = anymg / (anyfe + anyca + anymg + anymn)
        ' The fractions share the denominator anyfe + anyca + anymg + anymn, with Fe2+ only after
        ' Droop; if all four are zero, each fraction becomes NaN.
        xcaAny = anyca / (anyfe + anyca + anymg + anymn)
        xfeAny = anyfe / (anyfe + anyca + anymg + anymn)
        xmnAny = anymn / (anyfe + anyca + anymg + anymn)

    End Sub

End Module
