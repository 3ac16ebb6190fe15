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

    ' The grams on the scale's front and back cells (stubs/scale.py, in the test host's folder).
    Private Sub Weigh(Front As Double, Back As Double)
        IO.File.WriteAllText("weights", Front & " " & Back)
    End Sub

    ' A new form whose SPuWa.INI holds a Calibration Time of 0.3 s (3 readings), connected by
    ' AutoConnect with nothing on the scale, whose offsets are 120000 and -80000 counts.
    Private Function Connected() As SPuWa
        IO.File.WriteAllLines(Ini, {"0.0013027", "-0.00121324", "3", "30", "140", "520", "0.3"})
        Weigh(0, 0)
        Dim F = Shown()
        F.But_Connect.PerformClick()
        Return F
    End Function

    Private Function Results(F As SPuWa) As String()
        Return {F.TB_W1base.Text, F.TB_W2base.Text, F.TB_WR1weight.Text, F.TB_WR2weight.Text, F.TB_TotalWeight.Text, F.TB_SP.Text}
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

    <Fact>
    Sub AutoConnectScansToTheScaleOpensItAndZeros()
        ' The stand-in lists ten ports, the scale's numbered 13.
        Dim F = Connected()
        Assert.Equal("COM13:", F.TB_Port.Text)
        Assert.True(F.SerialPort1.IsOpen)
        Assert.Equal({"120000", "-80000"}, {F.TB_W1zero.Text, F.TB_W2zero.Text})

        ' With no port listed, the scan opens none and finds no scale.
        SPuWu_S1.ClosePortToSPuWa(13)
        SPuWu_S1.SerialPortNums = {0}
        Assert.Equal(0, SPuWu_S1.PortIdentify())
    End Sub

    <Fact>
    Sub SetZeroTakesTheReadingsAsZeroAndPolls()
        Dim F = Connected()
        Weigh(50, 20)
        F.But_SetZero.PerformClick()
        Assert.Equal({"158380", "-96484"}, {F.TB_W1zero.Text, F.TB_W2zero.Text})
        Assert.True(F.Timer_System.Enabled)

        ' A Calibration Time of 0 s, saved by Run, still takes one reading.
        F.TB_CalTime.Text = "0"
        F.But_Run.PerformClick()
        Weigh(0, 0)
        F.But_SetZero.PerformClick()
        Assert.Equal({"120000", "-80000"}, {F.TB_W1zero.Text, F.TB_W2zero.Text})
    End Sub

    <Fact>
    Sub RunSavesTheMechDataAndShowsWeightsAndCentreOfGravity()
        Dim F = Connected()
        Weigh(300, 100)
        F.TB_MechData_A2.Text = "150"
        F.But_Run.PerformClick()
        Assert.Equal("150", IO.File.ReadAllLines(Ini)(4))

        ' 300 g and 100 g are 230280 and -82420 counts above zero; the filter settles on the weights.
        Dim W1 = 230280 * 0.0013027, W2 = -82420 * -0.00121324
        Dim Expected = {"230280", "-82420", Format(W1, "###0.0g"), Format(W2, "###0.0g"), Format(W1 + W2, "###0.0g"), Format(30 + W2 / (W1 + W2) * 150, "##0.0mm")}
        Dim Deadline = Now.AddSeconds(20)
        Do Until Results(F).SequenceEqual(Expected) Or Now > Deadline
            Application.DoEvents()
        Loop
        Assert.Equal(Expected, Results(F))

        F.TB_MechData_A1.Text = "31"
        Assert.False(F.Timer_System.Enabled)
    End Sub

    <Fact>
    Sub CalibrateSavesGramsPerCountOfThatCell()
        Dim F = Connected()
        Dim Dismiss As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler Dismiss.Tick, Sub()
                                     For Each Prompt As Form In Application.OpenForms
                                         If Prompt IsNot F Then Prompt.Close() : Exit For
                                     Next
                                 End Sub
        Weigh(520, 0)
        F.But_CalibrateFront.PerformClick()
        Weigh(0, 520)
        F.But_CalibrateBack.PerformClick()
        Dismiss.Dispose()

        ' 520 g lie 399152 counts above zero on the front cell and 428584 below it on the back.
        Dim Lines = IO.File.ReadAllLines(Ini)
        Assert.Equal(520 / 399152, Val(Lines(0)), 9)
        Assert.Equal(520 / -428584, Val(Lines(1)), 9)
    End Sub
End Class
