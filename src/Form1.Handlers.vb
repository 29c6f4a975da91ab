' Connects the form's controls to six calculation sections (Amf, Pxn, Mic, Grt, Fs, Any). On load
' it copies the two numeric spinners into frmEl and frmSum and initialises each section's table.
' Each Calc button runs its section's routines in a fixed order: accept input, calculate,
' classify, show results, then show the formula. Any has no classify step. Clear buttons hand off
' to each section's clear routine. Option buttons and check boxes store integer flags for other
' code to read, and pointing at a formula box records it in CurRtb.
Partial Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, _
                           ByVal e As System.EventArgs) Handles MyBase.Load

        ' frmEl and frmSum are seeded here because the ValueChanged handlers at the end of this
        ' class fire only on later changes. CInt rounds the spinner's decimal half to even, so 2.5
        ' gives 2 and 3.5 gives 4.
        frmEl = CInt(nudElement.Value)
        frmSum = CInt(nudSumPoz.Value)

        ' Every section's table is initialised once at load, before any Calc or Clear button can
        ' be used.
        InitTablAmf()
        InitTablPxn()
        InitTablMic()
        InitTablGrt()
        InitTablFs()
        InitTablAny()

    End Sub

    Private Sub btnCalcAmf_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnCalcAmf.Click

        ' Input is accepted before CalcDataAmf runs, and the result and formula displays come only
        ' after the classification branch below.
        AcceptDataAmf()

        CalcDataAmf()

        ' At most one classification routine runs, chosen by the checked option. If neither
        ' optMethod1 nor optMethod2 is checked, no classification runs, but ShowResultsAmf and
        ' ShowFormulaAmf are still called.
        If optMethod1.Checked Then
            ClassifyAmfHawt()
        ElseIf optMethod2.Checked Then
            ClassifyAmfLeak()
        End If

        ShowResultsAmf()
        ShowFormulaAmf()

    End Sub

    Private Sub btnCalcPxn_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnCalcPxn.Click

        ' The Pxn, Mic, Grt and Fs handlers use the same order as Amf, but each has a single
        ' classification routine and no method choice.
        AcceptDataPxn()

        CalcDataPxn()
        ClassifyPxn()

        ShowResultsPxn()
        ShowFormulaPxn()

    End Sub

    Private Sub btnCalcMic_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnCalcMic.Click

        AcceptDataMic()

        CalcDataMic()
        ClassifyMic()

        ShowResultsMic()
        ShowFormulaMic()

    End Sub

    Private Sub btnCalcGrt_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnCalcGrt.Click

        AcceptDataGrt()

        CalcDataGrt()
        ClassifyGrt()

        ShowResultsGrt()
        ShowFormulaGrt()

    End Sub

    Private Sub btnCalcFs_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnCalcFs.Click

        AcceptDataFs()

        CalcDataFs()
        ClassifyFs()

        ShowResultsFs()
        ShowFormulaFs()

    End Sub

    Private Sub btnCalcAny_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnCalcAny.Click

        AcceptDataAny()

        CalcDataAny()

        ShowResultsAny()

        ' The "any mineral" path has no classification step.
        rtbFormulaAny.Clear()
        ShowFormulaAny()

    End Sub

    Private Sub btnClearAmf_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles btnClearAmf.Click

        ClearDataAmf()

    End Sub

    Private Sub btnClearPxn_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles btnClearPxn.Click

        ClearDataPxn()

    End Sub

    Private Sub btnClearMic_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles btnClearMic.Click

        ClearDataMic()

    End Sub

    Private Sub btnClearGrt_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles btnClearGrt.Click

        ClearDataGrt()

    End Sub
    Private Sub btnClearFs_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnClearFs.Click

        ClearDataFs()

    End Sub

    Private Sub btnClearAny_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles btnClearAny.Click

        ClearDataAny()

    End Sub

    Private Sub optSing1_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles optSing1Amf.CheckedChanged

        ' SngAmf takes 0 from this option and 1 from optSing2Amf. The value is assigned on every
        ' CheckedChanged event, whether the button is being checked or unchecked.
        SngAmf = 0

    End Sub

    Private Sub optSing2_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles optSing2Amf.CheckedChanged

        SngAmf = 1

    End Sub

    Private Sub rbMonFs_CheckedChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles rbMonFs.CheckedChanged


        ' SngFs follows the same pattern: 0 from rbMonFs and 1 from rbTricFs, assigned on every
        ' CheckedChanged event of either button.
        SngFs = 0


    End Sub

    Private Sub rbTricFs_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles rbTricFs.CheckedChanged

        SngFs = 1

    End Sub

    Private Sub cbxCalcFe_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles cbxCalcFe.CheckedChanged

        ' fCalcKey mirrors the check box as 1 when checked and 0 when cleared, so it matches the
        ' box after every change.
        If cbxCalcFe.Checked = True Then
            fCalcKey = 1
        Else
            fCalcKey = 0
        End If

    End Sub

    Private Sub rbO_CheckedChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles rbO.CheckedChanged

        ' Unlike the SngAmf and SngFs handlers, this one acts only when its button becomes
        ' checked. The unchecking event leaves CalcKey as rbCat set it.
        If rbO.Checked = True Then
            CalcKey = 0
        End If

    End Sub

    Private Sub rbCat_CheckedChanged(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles rbCat.CheckedChanged

        If rbCat.Checked = True Then
            CalcKey = 1
        End If

    End Sub

    Private Sub cbxCalcFe3_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles cbxCalcFe3.CheckedChanged

        ' DroopKey mirrors cbxCalcFe3 as 1 or 0, the same way fCalcKey follows cbxCalcFe.
        If cbxCalcFe3.Checked = True Then
            DroopKey = 1
        Else
            DroopKey = 0
        End If

    End Sub

    Private Sub rtbFormulaAmf_MouseEnter(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rtbFormulaAmf.MouseEnter

        ' CurRtb records the formula box the mouse most recently entered. Nothing resets it when
        ' the mouse leaves, so it keeps pointing at that box until another formula box is entered.
        CurRtb = rtbFormulaAmf

    End Sub

    Private Sub rtbFormulaPxn_MouseEnter(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rtbFormulaPxn.MouseEnter

        CurRtb = rtbFormulaPxn

    End Sub

    Private Sub rtbFormulaMic_MouseEnter(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rtbFormulaMic.MouseEnter

        CurRtb = rtbFormulaMic

    End Sub

    Private Sub rtbFormulaGrt_MouseEnter(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rtbFormulaGrt.MouseEnter

        CurRtb = rtbFormulaGrt

    End Sub

    Private Sub rtbFormulaFs_MouseEnter(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles rtbFormulaFs.MouseEnter


        CurRtb = rtbFormulaFs

    End Sub

    Private Sub rtbFormulaAny_MouseEnter(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rtbFormulaAny.MouseEnter

        CurRtb = rtbFormulaAny

    End Sub

    Private Sub nudElement_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudElement.ValueChanged
        ' This keeps frmEl matched to the spinner after load, with the same CInt rounding as the
        ' initial copy. nudSumPoz updates frmSum the same way.
        frmEl = CInt(nudElement.Value)
    End Sub

    Private Sub nudSumPoz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSumPoz.ValueChanged
        frmSum = CInt(nudSumPoz.Value)
    End Sub

End Class
