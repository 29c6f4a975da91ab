Option Compare Binary
Option Explicit On
Option Strict On

''' <summary>
''' Holds the shared state for recalculating oxide weight-percent analyses: '@'-separated oxide name
''' lists, one raw value field per oxide, coefficient fields, and weight tables used as divisors. A
''' caller clears the raw values with SetOxZero, writes each analysed oxide through SetOxValue by
''' its formula name, then totals them with SumOx. SetKoeffZero resets the coefficient group
''' separately. Every field is Public and module-level, so any code can read or change them between
''' these calls; the an, cat and x tables are variables rather than constants and can be reassigned
''' too.
''' </summary>
Module modCalcOption

    'Oxides List
    Public Const nmOxStandart As String = "SiO2@TiO2@Al2O3@Cr2O3@Fe2O3@FeO@MnO@MgO@CaO@Na2O@K2O@F@Cl@H2O+"
    Public Const nmOxAmf As String = "SiO2@TiO2@Al2O3@Cr2O3@Fe2O3@FeO@MnO@MgO@CaO@Na2O@K2O@F@Cl@H2O+@P2O5@ZrO2@Sc2O3@V2O3@Mn2O3@CoO@NiO@ZnO@BeO@SrO@PbO@Li2O"
    Public Const nmOxPxnStandart As String = "SiO2@TiO2@Al2O3@Cr2O3@Fe2O3@FeO@MnO@MgO@CaO@Na2O@K2O@Sc2O3@ZnO@NiO@Li2O"
    Public Const nmOxGrtStandart As String = "SiO2@TiO2@Al2O3@Cr2O3@Fe2O3@FeO@MnO@MgO@CaO@Na2O@K2O@F@Cl@H2O+@ZrO2@SnO2@Y2O3@Sc2O3@V2O3@Mn2O3"
    Public Const nmOxFsStandart As String = "SiO2@TiO2@Al2O3@Fe2O3@FeO@MnO@MgO@CaO@BaO@SrO@Na2O@K2O"
    Public Const nmOxMicaStandart As String = "SiO2@TiO2@Al2O3@Cr2O3@Fe2O3@FeO@MnO@MgO@CaO@Na2O@K2O@F@Cl@H2O+@V2O3@B2O3@BaO@SrO@ZnO@NiO@Li2O@Rb2O@Cs2O"
    Public Const nmOxMinDef As String = "SiO2@TiO2@Al2O3@Cr2O3@Fe2O3@FeO@MnO@MgO@CaO@Na2O@K2O@F@Cl@H2O+@CO2@SO3@P2O5@ZnO@NiO@BaO@SrO"

    Public strMsg As String

    'Oxides Quantity Without Correction
    Public sc, sic, co2c, tic, zrc, snc, alc, crc, coc, bc, yc, feic, fec, mn2c, mn3c, mgc, cac, bac, bec, src, scc As Single
    Public znc, nic, nac, kc, lic, rbc, csc, vc, vic, pc, pbc, nbc, fc, clc, ohc, totalc, summinc As Single

    ''' <summary>
    ''' Coefficient fields, cleared as a group by SetKoeffZero.
    ''' </summary>
    Public kfs, kfsi, kfco2, kfti, kfzr, kfsn, kfal, kfaliv, kfalvi, kfcr As Single
    Public kfco, kfb, kfy, kffei, kffe, kfmn, kfmni, kfmg, kfca, kfba, kfbe, kfsr As Single
    Public kfzn, kfni, kfna, kfk, kfli, kfrb, kfcs, kfsc, kfv, kfvi, kfp, kfpb, kfnb, kff As Single
    Public kfcl, kfoh, sumKoeff As Single

    'Molecular Weight Oxides
    Public Const mwSO3 As Single = 80.0632
    Public Const mwSi As Single = 60.0843
    Public Const mwCO2 As Single = 44.0095
    Public Const mwTi As Single = 79.8658
    Public Const mwZr As Single = 123.2228
    Public Const mwSn As Single = 150.7088
    Public Const mwAl As Single = 101.96128
    Public Const mwCr As Single = 151.9904
    Public Const mwB As Single = 69.6202
    Public Const mwY As Single = 225.8099
    Public Const mwSc As Single = 137.91002
    Public Const mwV As Single = 149.8812
    Public Const mwFei As Single = 159.6882
    Public Const mwFe As Single = 71.8464
    Public Const mwMn As Single = 70.9374
    Public Const mwMni As Single = 157.8743
    Public Const mwMg As Single = 40.3044
    Public Const mwCa As Single = 56.0774
    Public Const mwCo As Single = 74.9326
    Public Const mwBa As Single = 153.3264
    Public Const mwBe As Single = 25.011581
    Public Const mwSr As Single = 103.6194
    Public Const mwZn As Single = 81.3894
    Public Const mwNi As Single = 74.6894
    Public Const mwPb As Single = 223.1994
    Public Const mwNa As Single = 61.97894
    Public Const mwK As Single = 94.196
    Public Const mwLi As Single = 29.8814
    Public Const mwRb As Single = 186.935
    Public Const mwCs As Single = 281.8102
    Public Const mwVi As Single = 181.88
    Public Const mwP As Single = 141.94452
    Public Const mwNb As Single = 265.8098
    Public Const mwF As Single = 18.998404
    Public Const mwCl As Single = 35.453
    Public Const mwHO As Single = 18.01528
    Public Const mwO As Single = 15.9994

    'Atomic Weight Cations
    Public anSi As Single = 30.04215
    Public anTi As Single = 39.9329
    Public anZr As Single = 61.6114
    Public anSn As Single = 75.3544
    Public anAl As Single = 33.987095
    Public anCr As Single = 50.663467
    Public anB As Single = 23.206734
    Public anY As Single = 75.269966
    Public anSc As Single = 45.970005
    Public anV As Single = 49.9604
    Public anFei As Single = 53.2294
    Public anMni As Single = 52.624767
    Public anFe As Single = 71.8464
    Public anMn As Single = 70.9374
    Public anMg As Single = 40.3044
    Public anCa As Single = 56.0774
    Public anBa As Single = 153.3264
    Public anBe As Single = 25.011581
    Public anSr As Single = 103.6194
    Public anZn As Single = 81.3894
    Public anNi As Single = 74.6894
    Public anCo As Single = 74.9326
    Public anPb As Single = 223.1994
    Public anNa As Single = 61.97894
    Public anK As Single = 94.196
    Public anLi As Single = 29.8814
    Public anRb As Single = 186.935
    Public anCs As Single = 281.8102
    Public anVi As Single = 36.376
    Public anP As Single = 28.388905
    Public anNb As Single = 53.161964
    Public anF As Single = 18.998404
    Public anCl As Single = 35.453
    Public anHO As Single = 18.01528
    Public anCO2 As Single = 22.00475
    Public anSO3 As Single = 26.687735

    'Mass Coefficient of Cations
    Public xF As Single = 0.4210722
    Public xCl As Single = 0.22564241

    'Atomic Weight Cations for Cation's Counting
    Public catSi As Single = 60.0843
    Public catCO2 As Single = 44.0095
    Public catSO3 As Single = 80.0632
    Public catTi As Single = 79.8658
    Public catZr As Single = 123.2228
    Public catSn As Single = 150.7088
    Public catAl As Single = 101.96128 / 2
    Public catCr As Single = 151.9904 / 2
    Public catB As Single = 69.6202 / 2
    Public catY As Single = 225.8099 / 2
    Public catSc As Single = 137.91002 / 2
    Public catV As Single = 149.8812 / 2
    Public catFei As Single = 159.6882 / 2
    Public catMni As Single = 157.8743 / 2
    Public catFe As Single = 71.8464
    Public catMn As Single = 70.9374
    Public catMg As Single = 40.3044
    Public catCa As Single = 56.0774
    Public catBa As Single = 153.3264
    Public catBe As Single = 25.011581
    Public catSr As Single = 103.6194
    Public catZn As Single = 81.3894
    Public catNi As Single = 74.6894
    Public catCo As Single = 74.9326
    Public catPb As Single = 223.1994
    Public catNa As Single = 61.97894 / 2
    Public catK As Single = 94.196 / 2
    Public catLi As Single = 29.8814 / 2
    Public catRb As Single = 186.935 / 2
    Public catCs As Single = 281.8102 / 2
    Public catVi As Single = 181.88 / 2
    Public catP As Single = 141.94452 / 2
    Public catNb As Single = 265.8098 / 2
    Public catF As Single = 18.998404
    Public catCl As Single = 35.453
    Public catHO As Single = 18.01528 / 2

    ''' <summary>
    ''' Clears every raw oxide value and totalc. Call it before loading a new analysis, because
    ''' SetOxValue only overwrites the oxides it is given.
    ''' </summary>
    Public Sub SetOxZero()

        ' Only the raw oxide fields and totalc are reset here; the coefficient fields keep their
        ' values until SetKoeffZero runs.
        sc = 0 : sic = 0 : co2c = 0 : tic = 0 : zrc = 0
        snc = 0 : alc = 0 : crc = 0 : coc = 0 : bc = 0
        yc = 0 : feic = 0 : fec = 0 : mn2c = 0 : mn3c = 0
        mgc = 0 : cac = 0 : bac = 0 : bec = 0 : src = 0 : znc = 0
        nic = 0 : nac = 0 : kc = 0 : lic = 0 : rbc = 0
        csc = 0 : scc = 0 : vc = 0 : vic = 0 : pc = 0 : pbc = 0
        nbc = 0 : fc = 0 : clc = 0 : ohc = 0 : totalc = 0
    End Sub

    ''' <summary>
    ''' Clears every coefficient field and sumKoeff. It does not touch the raw oxide values, so a
    ''' full reset needs both this and SetOxZero.
    ''' </summary>
    Public Sub SetKoeffZero()
        kfs = 0 : kfsi = 0 : kfco2 = 0 : kfti = 0 : kfzr = 0
        kfsn = 0 : kfal = 0 : kfaliv = 0 : kfalvi = 0
        kfcr = 0 : kfco = 0 : kfb = 0 : kfy = 0 : kffei = 0 : kffe = 0
        kfmn = 0 : kfmni = 0 : kfmg = 0 : kfca = 0 : kfba = 0
        kfbe = 0 : kfsr = 0 : kfzn = 0 : kfni = 0 : kfna = 0
        kfk = 0 : kfli = 0 : kfrb = 0 : kfcs = 0 : kfsc = 0
        kfv = 0 : kfvi = 0 : kfp = 0 : kfpb = 0 : kfnb = 0 : kff = 0
        kfcl = 0 : kfoh = 0 : sumKoeff = 0
    End Sub


    ''' <summary>
    ''' Matching is exact and case-sensitive under Option Compare Binary. A name with no Case is
    ''' ignored without error, and a repeated name keeps the last value.
    ''' </summary>
    Public Sub SetOxValue(ByVal NameField As String, ByVal OxValue As Single)

        ' Each Case writes exactly one field and nothing else; no totals or coefficients are
        ' updated until SumOx is called.
        Select Case NameField

            Case "SO3"
                sc = OxValue

            Case "SiO2"
                sic = OxValue

            Case "CO2"
                co2c = OxValue

            Case "TiO2"
                tic = OxValue

            Case "ZrO2"
                zrc = OxValue

            Case "SnO2"
                snc = OxValue

            Case "Al2O3"
                alc = OxValue

            Case "Cr2O3"
                crc = OxValue

            Case "CoO"
                coc = OxValue

            Case "B2O3"
                bc = OxValue

            Case "Y2O3"
                yc = OxValue

            Case "Sc2O3"
                scc = OxValue

            Case "Fe2O3"
                feic = OxValue

            Case "FeO"
                fec = OxValue

            Case "Mn2O3"
                ' The trivalent oxide goes to mn3c and the divalent MnO goes to mn2c, so the digit
                ' in the field name is the valence, not the subscript.
                mn3c = OxValue

            Case "MnO"
                mn2c = OxValue

            Case "MgO"
                mgc = OxValue

            Case "CaO"
                cac = OxValue

            Case "BaO"
                bac = OxValue

            Case "BeO"
                bec = OxValue

            Case "SrO"
                src = OxValue

            Case "ZnO"
                znc = OxValue

            Case "NiO"
                nic = OxValue

            Case "PbO"
                pbc = OxValue

            Case "Na2O"
                nac = OxValue

            Case "K2O"
                kc = OxValue

            Case "Li2O"
                lic = OxValue

            Case "Rb2O"
                rbc = OxValue

            Case "Cs2O"
                csc = OxValue

            Case "V2O3"
                vc = OxValue

            ' V2O5 and Nb2O5 have Cases but appear in none of the nm lists above, so they are set
            ' only when a caller passes those names directly.
            Case "V2O5"
                vic = OxValue

            Case "P2O5"
                pc = OxValue

            Case "Nb2O5"
                nbc = OxValue

            Case "F"
                fc = OxValue

            Case "Cl"
                clc = OxValue

            ' The key includes the plus sign, so "H2O" without "+" matches nothing and is ignored.
            Case "H2O+"
                ohc = OxValue

        End Select

    End Sub

    ''' <summary>
    ''' Call after all SetOxValue calls and before CalcDataAny, which reads totalc. F and Cl enter
    ''' at full weight here; their oxygen correction is applied later in SumOxCorr.
    ''' </summary>
    Public Sub SumOx()

        ' Adds the same 36 oxide fields that SetOxZero clears, with each one counted once. For
        ' example, SiO2 = 40, MgO = 50 and F = 2 give totalc = 92, because the fluorine is not yet
        ' reduced by xF. Any oxide left over from an earlier analysis that was not cleared is
        ' included in the sum.
        totalc = sc + sic + co2c + tic + zrc + snc + alc + crc + bc + yc + scc + mn3c + feic + fec + mn2c + mgc + cac + bac + bec + coc + src + znc + nic + pbc + nac + kc + lic + rbc + csc + vc + vic + pc + nbc + fc + clc + ohc

    End Sub

End Module
