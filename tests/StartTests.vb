''' <summary>
''' Starts the program through its real entry point on an STA thread. An Application.Idle handler
''' inspects the first shown form, recording the tab titles and the first three row labels of each
''' oxide grid. It then closes the form, and the lists are checked after the thread ends.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartShowsFormWithEveryOxideGridLabelled()
        Dim labels As New List(Of String)
        Dim tabs As New List(Of String)
        OnStaThread(Sub()
                        Dim onIdle As EventHandler = Nothing
                        onIdle = Sub()
                                     ' The handler returns until a visible Form1 exists, then
                                     ' removes itself, so it records only once.
                                     Dim f = TryCast(Application.OpenForms.Cast(Of Form)().FirstOrDefault(), Form1)
                                     If f Is Nothing OrElse Not f.Visible Then Return
                                     RemoveHandler Application.Idle, onIdle
                                     For Each page As TabPage In f.tbcMinCalc.TabPages
                                         tabs.Add(page.Text)
                                     Next
                                     For Each grid In {f.dgvOxidesAmf, f.dgvOxidesPxn, f.dgvOxidesMic, f.dgvOxidesGrt, f.dgvOxidesFs, f.dgvOxidesAny}
                                         labels.Add(String.Join(" ", grid.Rows.Cast(Of DataGridViewRow)().Take(3).Select(Function(r) CStr(r.Cells(0).Value))))
                                     Next
                                     ' Closing the form lets Main return, so OnStaThread ends and
                                     ' the assertions below run on the test thread.
                                     f.Close()
                                 End Sub
                        AddHandler Application.Idle, onIdle
                        Global.MineralCalc.My.MyApplication.Main(New String() {})
                    End Sub)
        Assert.Equal(7, tabs.Count)
        Assert.Equal("Амфиболы", tabs(0))
        Assert.Equal("Параметры", tabs(6))
        Assert.Equal(6, labels.Count)
        Assert.All(labels, Sub(l) Assert.StartsWith("SiO2 TiO2 Al2O3", l))
    End Sub

End Class
