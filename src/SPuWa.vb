''' <summary>
''' Drives a connected scale through SPuWu_S1: Connect finds and opens its serial port and zeroes
''' it, then Timer_System calls SPuWa_Messung on each tick once Run has started it. Zeroing and
''' calibration stop the timer around their call. Editing any mechanical or calibration text box
''' stops measuring until Run is pressed again. Run saves InitData and shows it before it starts the
''' timer, and form load reads InitData back.
''' </summary>
Public Class SPuWa

    Private Sub But_Connect_Click(sender As Object, e As EventArgs) Handles But_Connect.Click
        Call SPuWu_S1.GetSerialPortNames() 'Sucht alle aktiven Ports

        SPuWu_S1.SerialPortNum = SPuWu_S1.PortIdentify() 'Identifiziert den Port an dem der SPuWa angeschlossen ist
        ' The port number is padded to two digits, so port 3 shows as "COM03:".
        TB_Port.Text = "COM" + Format(SPuWu_S1.SerialPortNum, "00") + ":"

        SPuWu_S1.OpenPortToSPuWa(SPuWu_S1.SerialPortNum) 'Öffnet die Com-Port-Verbindung zum SPuWa
        SPuWu_S1.SPuWa_SetZero() 'Nullt den SPuWa

    End Sub

    Private Sub Timer_System_Tick(sender As Object, e As EventArgs) Handles Timer_System.Tick
        Call SPuWu_S1.SPuWa_Messung()
    End Sub

    Private Sub But_SetZero_Click(sender As Object, e As EventArgs) Handles But_SetZero.Click
        ' The timer is switched on again after zeroing even if it was off before.
        Timer_System.Enabled = False
        SPuWu_S1.SPuWa_SetZero()
        Timer_System.Enabled = True
    End Sub

    Private Sub But_Run_Click(sender As Object, e As EventArgs) Handles But_Run.Click
        ' Saving here keeps the stored settings in step with the edits that stopped the timer.
        SPuWu_S1.InitData.Save()
        SPuWu_S1.InitData.Show()
        Timer_System.Enabled = True
    End Sub

    Private Sub SPuWa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SPuWu_S1.InitData.Load()

    End Sub

    Private Sub But_CalibrateFront_Click(sender As Object, e As EventArgs) Handles But_CalibrateFront.Click
        Timer_System.Enabled = False
        SPuWu_S1.SPuWa_Calibrate(1)
        Timer_System.Enabled = True
    End Sub

    Private Sub But_CalibrateBack_Click(sender As Object, e As EventArgs) Handles But_CalibrateBack.Click
        Timer_System.Enabled = False
        SPuWu_S1.SPuWa_Calibrate(2)
        Timer_System.Enabled = True

    End Sub

    ''' <summary>
    ''' Each edit stops the timer, and only Run restarts it.
    ''' </summary>
    Private Sub TB_MechData_A1_TextChanged(sender As Object, e As EventArgs) Handles TB_MechData_A1.TextChanged
        Timer_System.Enabled = False
    End Sub

    Private Sub TB_MechData_A2_TextChanged(sender As Object, e As EventArgs) Handles TB_MechData_A2.TextChanged
        Timer_System.Enabled = False

    End Sub

    Private Sub TB_MechData_CalWeight_TextChanged(sender As Object, e As EventArgs) Handles TB_MechData_CalWeight.TextChanged
        Timer_System.Enabled = False

    End Sub

    Private Sub TB_CalTime_TextChanged(sender As Object, e As EventArgs) Handles TB_CalTime.TextChanged
        Timer_System.Enabled = False

    End Sub


    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub
End Class
