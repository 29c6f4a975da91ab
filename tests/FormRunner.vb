' Runs each test on its own STA thread with a shown Form1, as the program shows it. Under Mono two
' forms built at once crash the test host, so xunit runs the tests one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module FormRunner

    Sub OnStaThread(ByVal work As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              work()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Sub WithForm(ByVal test As Action(Of Form1))
        ' The option fields live in modules and only the option controls' events set them; a new
        ' program starts with them at 0, so each form here does too.
        CalcKey = 0 : DroopKey = 0 : fCalcKey = 0 : SngFs = 0
        OnStaThread(Sub()
                        Using f As New Form1()
                            f.Show()
                            Application.DoEvents()
                            test(f)
                        End Using
                    End Sub)
    End Sub

    ' Shows the tab, types the values into the oxide grid's rows by label and presses Calc.
    Sub Calc(ByVal f As Form1, ByVal tab As TabPage, ByVal grid As DataGridView, ByVal calcButton As Button, ByVal ParamArray oxides() As Object)
        f.tbcMinCalc.SelectedTab = tab
        Application.DoEvents()
        For i = 0 To oxides.Length - 1 Step 2
            Row(grid, oxides(i)).Cells(1).Value = oxides(i + 1)
        Next
        calcButton.PerformClick()
    End Sub

    Function Row(ByVal grid As DataGridView, ByVal label As String) As DataGridViewRow
        For Each r As DataGridViewRow In grid.Rows
            If CStr(r.Cells(0).Value) = label Then Return r
        Next
        Throw New ArgumentException(label & " is not in " & grid.Name)
    End Function

    ' Raises a control's own event as a mouse action would, e.g. OnCellClick or OnMouseEnter.
    Sub Raise(ByVal control As Control, ByVal onEvent As String, ByVal args As EventArgs)
        control.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {args})
    End Sub

    Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Raise(grid, "OnCellClick", New DataGridViewCellEventArgs(column, row))
    End Sub

    ' Every value cell of the grids reads 0, as Clear leaves them.
    Sub AssertEmptied(ByVal ParamArray grids() As DataGridView)
        For Each grid In grids
            Assert.All(grid.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.Equal(0, CDbl(r.Cells(1).Value)))
        Next
    End Sub

    ' The number a result grid shows against a label.
    Function Cell(ByVal grid As DataGridView, ByVal label As String) As Double
        Return CDbl(Row(grid, label).Cells(1).Value)
    End Function

End Module
