<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class JobTests
    Private ReadOnly Ini As String = Application.StartupPath & "/SPuWa.INI"

    ' Disposes the form's default instance, so the module's SPuWa is a new form whose Load runs.
    Private Function Shown() As SPuWa
        My.MyProject.Forms.SPuWa = Nothing
        Dim F = My.MyProject.Forms.SPuWa
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Function MechData(F As SPuWa) As String()
        Return {F.TB_MechData_A1.Text, F.TB_MechData_A2.Text, F.TB_MechData_CalWeight.Text, F.TB_CalTime.Text}
    End Function

    <Fact>
    Sub LoadWritesTheDefaultsOrShowsTheIni()
        IO.File.Delete(Ini)
        Assert.Equal({"30.0", "140.0", "520.0", "10.0"}, MechData(Shown()))
        Assert.Equal({"0.0013027", "-0.00121324", "100", "30", "140", "520", "10"}, IO.File.ReadAllLines(Ini))

        IO.File.WriteAllLines(Ini, {"0.5", "-0.25", "20", "12.5", "100", "200", "2"})
        Assert.Equal({"12.5", "100.0", "200.0", "2.0"}, MechData(Shown()))
        Assert.Equal(-0.25, SPuWu_S1.InitData.WR2CalFactor)
        Assert.Equal(20, SPuWu_S1.InitData.SetZeroCycles)
    End Sub
End Class
