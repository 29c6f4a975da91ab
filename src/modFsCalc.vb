''' <summary>
''' Recasts a feldspar analysis to cations on an 8-oxygen, 5-cation basis and then names it.
''' CalcDataFs reads oxide contents and their divisors from module-level values kept elsewhere. It
''' writes the cation fields, the ab, an and kfsfs percentages and two cation subtotals into this
''' module's public fields. ClassifyFs then reads kfsfs, an, ab and SngFs to set FsGroup and FsName,
''' so it must run after CalcDataFs. The two methods share state only through these public fields.
''' </summary>
Module modFsCalc
    Public FsGroup As String
    Public FsName As String
    Public sifs, tifs, alfs, feifs, fefs, fetotfs, mnfs, mgfs, cafs, bafs, srfs, nafs, klfs, xcafs, xnafs, xkfs As Single
    Public ab, an, kfsfs, sumP1, sumP2, sumMinal As Single
    Public SngFs As Integer
    Public Sub CalcDataFs()
        Dim cation As Integer = 5
        Dim oxygen As Integer = 8
        Dim koef, anposs, oxsum, molsi, moltio2, molalo15, molfeo15, molfeo, molmno, molmgo,
        molcao, molbao, molsro, molnao, molko As Single
        Dim catsi, cattio2, catalo15, catfeoto15, catfeo, catmno, catmgo, catcao, catbao,
        catsro, catnao, catko As Single
        Dim feocalc, fe2o3calc As Single

        molsi = sic / anSi
        moltio2 = tic / anTi
        molalo15 = alc / anAl
        molfeo15 = feic / anFei
        molfeo = fec / anFe
        molmno = mn2c / anMn
        molmgo = mgc / anMg
        molcao = cac / anCa
        molbao = bac / anBa
        molsro = src / anSr
        molnao = nac / anNa
        molko = kc / anK

        ' koef scales the summed mol values to 8, so the scaled values total 8. Each cat value
        ' then divides that share by 2 for Si and Ti, takes 2/3 of it for Al and Fe3+, keeps it
        ' for the divalent oxides and doubles it for Na and K.
        koef = oxygen / (molsi + moltio2 + molalo15 + _
                    molfeo15 + molfeo + molmno + _
                    molmgo + molcao + molbao + molsro + _
                        molnao + molko) 'Const for recalc cations on oxygen
        catsi = molsi * koef / 2
        cattio2 = moltio2 * koef / 2
        catalo15 = molalo15 * koef / 3 * 2
        catfeoto15 = molfeo15 * koef / 3 * 2
        catfeo = molfeo * koef
        catmno = molmno * koef
        catmgo = molmgo * koef
        catcao = molcao * koef
        catbao = molbao * koef
        catsro = molsro * koef
        catnao = molnao * koef * 2
        catko = molko * koef * 2
        oxsum = (catsi + cattio2 + catalo15 + _
                    catfeoto15 + catfeo + catmno + _
                        catmgo + catcao + catbao + catsro + _
                            catnao + catko)
        ' oxsum, despite its name, totals cations, and anposs rescales them to 5; for example,
        ' oxsum 5.2 gives anposs 0.9615.
        anposs = cation / oxsum 'Koef for recalc cation on cation ox

        ' Without an entered Fe3+ value, Fe3+ is estimated only when the 8-oxygen recast gives
        ' more than 5 cations; otherwise the cations stay on the 8-oxygen basis.
        If molfeo15 = 0 Then
            If oxsum > cation Then
                ' Fe3+ is 16 times the fractional cation excess: with oxsum 5.2, 1 - 0.9615 =
                ' 0.0385, so feifs is about 0.615.
                feifs = (2 * oxygen) * (1 - anposs)
                sifs = catsi * anposs
                tifs = cattio2 * anposs
                alfs = catalo15 * anposs
                fetotfs = catfeo * anposs
                mnfs = catmno * anposs
                mgfs = catmgo * anposs
                cafs = catcao * anposs
                bafs = catbao * anposs
                srfs = catsro * anposs
                nafs = catnao * anposs
                klfs = catko * anposs
                'Split total iron into FeO and Fe2O3
                If feifs < fetotfs Then
                    ' Reached when the estimated Fe3+ is below total iron; the remainder stays
                    ' Fe2+, and feocalc and fe2o3calc split fec in those proportions.
                    fefs = fetotfs - feifs
                    feocalc = fec * fefs / (fefs + feifs)
                    fe2o3calc = 1.113 * fec * feifs / (fefs + feifs)
                Else
                    ' An estimate at or above total iron turns all iron into Fe3+ and leaves no
                    ' Fe2+.
                    fefs = 0
                    feifs = fetotfs
                End If
            Else
                feifs = 0
                fefs = catfeo
                sifs = catsi
                tifs = cattio2
                alfs = catalo15
                mnfs = catmno
                mgfs = catmgo
                cafs = catcao
                bafs = catbao
                srfs = catsro
                nafs = catnao
                klfs = catko
            End If
        Else
            ' With Fe3+ entered, no estimate is made and the 8-oxygen cations pass through without
            ' the 5-cation rescaling.
            feifs = catfeoto15
            fefs = catfeo
            sifs = catsi
            tifs = cattio2
            alfs = catalo15
            mnfs = catmno
            mgfs = catmgo
            cafs = catcao
            bafs = catbao
            srfs = catsro
            nafs = catnao
            klfs = catko
        End If
        ' Ca, Na and K shares are taken among those three alone, so ab + an + kfsfs is 100, unless
        ' all three are zero, which gives NaN.
        xcafs = cafs / (cafs + nafs + klfs)
        xnafs = nafs / (cafs + nafs + klfs)
        xkfs = klfs / (cafs + nafs + klfs)
        ab = xnafs * 100
        an = xcafs * 100
        kfsfs = xkfs * 100

        ' sumP1 totals the large and divalent cations, and sumP2 totals the Al, Ti, Fe3+ and Si
        ' group.
        sumP1 = (nafs + klfs + cafs + bafs + srfs + _
                    fefs + mnfs + mgfs)
        sumP2 = alfs + tifs + feifs + sifs
        sumMinal = ab + an + kfsfs
    End Sub
    ''' <summary>
    ''' Picks the group from the kfsfs percentage and the name from an, ab and SngFs. Both strings
    ''' are cleared first, so a case that no branch matches leaves them empty.
    ''' </summary>
    Public Sub ClassifyFs()
        FsGroup = ""
        FsName = ""
        ' A kfsfs of exactly 10 fails both this test and the next, so it falls to the final
        ' undetermined branch.
        If kfsfs < 10 Then
            FsGroup = "Плагиоклазы"
            If an < 10 Then
                FsName = "Альбит"
            ElseIf an < 30 Then
                FsName = "Олигоклаз"
            ElseIf an < 50 Then
                FsName = "Андезин"
            ElseIf an < 70 Then
                FsName = "Лабрадор"
            ElseIf an < 90 Then
                FsName = "Битовнит"
            ElseIf an <= 100 Then
                FsName = "Анортит"
            End If
        ElseIf kfsfs > 10 Then
            FsGroup = "Калиевые полевые шпаты"
            If kfsfs < 37 Then
                ' Between 10 and 37 percent kfsfs, only an below 30 together with ab above 60 gets
                ' the named species; anything else is named a feldspar mixture.
                If an < 30 And ab > 60 Then
                    FsName = "Анортоклаз"
                Else
                    FsName = "Смесь полевых шпатов"
                End If
            ElseIf kfsfs < 90 Then
                If an < 10 Then
                    FsName = "Санидин"
                Else
                    FsName = "Смесь полевых шпатов"
                End If
            ElseIf kfsfs <= 100 Then
                If an < 10 Then
                    ' In the highest kfsfs band with low an, SngFs = 1 chooses the first name and
                    ' any other value chooses the second.
                    If SngFs = 1 Then
                        FsName = "Микроклин"
                    Else
                        FsName = "Ортоклаз"
                    End If
                Else
                    FsName = "Смесь полевых шпатов"
                End If

            End If
        Else
            FsGroup = "Не определена"
            FsName = "Смесь полевых шпатов"
        End If
    End Sub
End Module
