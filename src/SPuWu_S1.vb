' Talks to a two-sensor scale over a serial port and turns its raw counts into weights and a
' balance-point position for the SPuWa form. GetSerialPortNames fills SerialPortNums, PortIdentify
' probes those ports for the device, and OpenPortToSPuWa opens the one found. Bef_GetWR sends one
' read command and parses the reply. SPuWa_SetZero and SPuWa_Calibrate average many readings into
' the module's zero offsets and into InitData's calibration factors, which SPuWa_Messung then uses
' for each new sample. InitData keeps its settings in SPuWa.INI next to the program and mirrors
' them in form text boxes.
Imports System.IO.Ports

Module SPuWu_S1
    Public SerialPortNums(9) As Short
    Public SerialPortNum As Short
    ''' <summary>
    ''' Shared settings object: read by measurement, zeroing and calibration, and written back by
    ''' calibration.
    ''' </summary>
    Public InitData As New Class_InitData

    Structure Struc_WaageResult
        Dim AlCounter As Integer
        Dim WR1 As Integer
        Dim WR2 As Integer
        Dim WR1weight As Double
        Dim WR2weight As Double
        Dim WR1weightFilt1s As Double
        Dim WR2weightFilt1s As Double
    End Structure

    ''' <summary>
    ''' Persists across SPuWa_Messung calls because the filtered weights depend on their previous
    ''' values.
    ''' </summary>
    Private WRresult As Struc_WaageResult
    ''' <summary>
    ''' Raw counts with no load, set by SPuWa_SetZero and subtracted before any calibration factor
    ''' is applied.
    ''' </summary>
    Private WRZero As Struc_WaageResult

    Sub GetSerialPortNames()
        Dim SPN As String

        Dim I As Short = 0
        ' Array length becomes port count plus one, because index 0 is reserved.
        ReDim SerialPortNums(My.Computer.Ports.SerialPortNames.Count)
        For Each SPN In My.Computer.Ports.SerialPortNames
            I += 1
            ' Slot 0 holds the port count; the port numbers that end the names fill slots 1 onward.
            SerialPortNums(I) = Text.RegularExpressions.Regex.Match(SPN, "\d+$").Value
        Next
        SerialPortNums(0) = I
    End Sub

    ''' <summary>
    ''' Returns the number of the first listed port whose device answers the probe, or 0 when no
    ''' port answers or the list is empty.
    ''' </summary>
    Function PortIdentify() As Short
        Dim I As Short
        Dim Key As Integer
        Dim flag As Boolean = False

        SPuWa.SerialPort1.BaudRate = 57600
        SPuWa.SerialPort1.WriteBufferSize = 100
        SPuWa.SerialPort1.StopBits = IO.Ports.StopBits.One

        Do Until flag = True Or I >= SerialPortNums(0)
            I += 1

            SPuWa.SerialPort1.PortName = "COM" & SerialPortNums(I)
            SPuWa.SerialPort1.Open()
            Do
                Application.DoEvents()
            Loop Until SPuWa.SerialPort1.IsOpen

            ' The first probe's reply is read and dropped; only the reply to the second probe
            ' decides the match.
            SPuWa.SerialPort1.Write("!?")
            ' The 20 ms pause gives the device time to answer before BytesToRead is checked.
            Threading.Thread.Sleep(20)
            If SPuWa.SerialPort1.BytesToRead() >= 1 Then
                Key = SPuWa.SerialPort1.ReadChar()
            End If

            SPuWa.SerialPort1.Write("!?")
            Threading.Thread.Sleep(20)
            If SPuWa.SerialPort1.BytesToRead() >= 1 Then
                Key = SPuWa.SerialPort1.ReadChar()
                Application.DoEvents()

                ' Only a reply character with code 62 marks the port as the scale's.
                If Key = 62 Then
                    flag = True
                End If

            End If

            SPuWa.SerialPort1.Close()

            Do
                Application.DoEvents()
            Loop Until SPuWa.SerialPort1.IsOpen = False
        Loop

        If flag Then
            Return SerialPortNums(I)
        Else
            Return 0
        End If

    End Function

    Function OpenPortToSPuWa(PortNum As Short) As Boolean

        SPuWa.SerialPort1.PortName = "COM" & PortNum
        SPuWa.SerialPort1.Open()
        Do
            Application.DoEvents()
        Loop Until SPuWa.SerialPort1.IsOpen = True
    End Function

    Function ClosePortToSPuWa(PortNum As Short) As Boolean
        SPuWa.SerialPort1.Close()
        Do
            Application.DoEvents()
        Loop Until SPuWa.SerialPort1.IsOpen = False
    End Function

    ''' <summary>
    ''' Any stale input is discarded first, so ReadLine gets the reply to this command. ReadLine
    ''' throws TimeoutException if no line feed arrives within 1000 ms. The text after the first "d"
    ''' holds the alive counter, WR1 and WR2, separated by commas. For example, "d12,100,16777215"
    ''' gives AlCounter 12, WR1 100 and WR2 -1. A reply without "d" returns all fields as 0.
    ''' </summary>
    Function Bef_GetWR() As Struc_WaageResult
        Dim Rstr As String = ""
        Dim Index As Short

        If SPuWa.SerialPort1.BytesToRead() > 0 Then
            SPuWa.SerialPort1.ReadExisting()
        End If

        SPuWa.SerialPort1.ReadTimeout = 1000
        SPuWa.SerialPort1.NewLine = Chr(10)
        SPuWa.SerialPort1.Write("!d ")
        Rstr = SPuWa.SerialPort1.ReadLine()

        If Rstr.Contains("d") Then
            Index = Rstr.IndexOf("d")
            Rstr = Rstr.Remove(0, Index + 1)
            Index = Rstr.IndexOf(",")
            Bef_GetWR.AlCounter = Val(Rstr.Substring(0, Index))
            Rstr = Rstr.Remove(0, Index + 1)
            Index = Rstr.IndexOf(",")
            Bef_GetWR.WR1 = Val(Rstr.Substring(0, Index))
            ' The scale sends 24-bit two's-complement counts; 8388608 (2^23) and above are
            ' negative, so 2^24 is subtracted, e.g. 16777215 becomes -1.
            If Bef_GetWR.WR1 >= 8388608 Then
                Bef_GetWR.WR1 -= 16777216
            End If
            Rstr = Rstr.Remove(0, Index + 1)
            Bef_GetWR.WR2 = Val(Rstr)
            If Bef_GetWR.WR2 >= 8388608 Then
                Bef_GetWR.WR2 -= 16777216
            End If
        End If
        Return Bef_GetWR
    End Function

    ''' <summary>
    ''' Raw counts are stored on every call. Everything else runs only when the alive counter has
    ''' changed, so a repeated sample is not fed into the filter twice.
    ''' </summary>
    Sub SPuWa_Messung()
        Static LastAliveCounter As Integer
        Dim WRactual As Struc_WaageResult

        WRactual = Bef_GetWR()
        WRresult.WR1 = WRactual.WR1
        WRresult.WR2 = WRactual.WR2

        If Not WRactual.AlCounter = LastAliveCounter Then
            SPuWa.TB_AliveCounter.Text = WRactual.AlCounter
            SPuWa.TB_W1.Text = WRresult.WR1
            SPuWa.TB_W2.Text = WRresult.WR2
            LastAliveCounter = WRactual.AlCounter

            SPuWa.TB_W1base.Text = WRresult.WR1 - WRZero.WR1
            SPuWa.TB_W2base.Text = WRresult.WR2 - WRZero.WR2

            ' Weight is the count above zero times the calibration factor.
            WRresult.WR1weight = (WRresult.WR1 - WRZero.WR1) * InitData.WR1CalFactor
            WRresult.WR2weight = (WRresult.WR2 - WRZero.WR2) * InitData.WR2CalFactor

            ' Exponential filter: each new sample moves the value 10% of the way toward it. For
            ' example, from 0 toward 100 it gives 10, then 19.
            WRresult.WR1weightFilt1s = 0.9 * WRresult.WR1weightFilt1s + 0.1 * WRresult.WR1weight
            WRresult.WR2weightFilt1s = 0.9 * WRresult.WR2weightFilt1s + 0.1 * WRresult.WR2weight

            SPuWa.TB_WR1weight.Text = Format(WRresult.WR1weightFilt1s, "###0.0g")
            SPuWa.TB_WR2weight.Text = Format(WRresult.WR2weightFilt1s, "###0.0g")
            SPuWa.TB_TotalWeight.Text = Format(WRresult.WR1weightFilt1s + WRresult.WR2weightFilt1s, "###0.0g")

            Dim sp As Double

            ' Balance point measured from the stop. For example, with distances of 30 and 140 and
            ' filtered weights of 300 and 100: 30 + 100/400*140 = 65 mm. If both weights are 0,
            ' the Double division yields NaN.
            sp = InitData.DistanceStopToSupport + (WRresult.WR2weightFilt1s / (WRresult.WR2weightFilt1s + WRresult.WR1weightFilt1s)) * InitData.DistanceSupportToSupport

            SPuWa.TB_SP.Text = Format(sp, "##0.0mm")

        End If

    End Sub


    ''' <summary>
    ''' Blocks the UI for SetZeroCycles readings, each followed by a 100 ms pause. The button turns
    ''' purple for the duration. The local WRresult hides the module field.
    ''' </summary>
    Sub SPuWa_SetZero()
        Dim WRresult As Struc_WaageResult
        Dim ButColor As Color

        ButColor = SPuWa.But_SetZero.BackColor
        SPuWa.But_SetZero.BackColor = System.Drawing.Color.MediumPurple
        WRZero.WR1 = 0
        WRZero.WR2 = 0

        For I = 1 To InitData.SetZeroCycles
            WRresult = Bef_GetWR()
            WRZero.WR1 += WRresult.WR1
            WRZero.WR2 += WRresult.WR2
            Threading.Thread.Sleep(100)
        Next
        ' The Double average is stored back into an Integer, which rounds it.
        WRZero.WR1 = WRZero.WR1 / InitData.SetZeroCycles
        WRZero.WR2 = WRZero.WR2 / InitData.SetZeroCycles
        SPuWa.TB_W1zero.Text = WRZero.WR1
        SPuWa.TB_W2zero.Text = WRZero.WR2
        SPuWa.But_SetZero.BackColor = ButColor

    End Sub

    ''' <summary>
    ''' Averages readings for one sensor only. Sensor 1 selects the front sensor, and any other
    ''' value selects the back. The factor is the calibration weight divided by the averaged counts
    ''' above zero. For example, 500 / (400000 - 15000) is about 0.0012987 per count. The new factor
    ''' is saved at once.
    ''' </summary>
    Sub SPuWa_Calibrate(Sensor As Short)
        Dim WRresult As Struc_WaageResult
        Dim WRCalibration As Struc_WaageResult
        Dim ButColor As Color

        MessageBox.Show("Put Calibration Weight on Sensor")

        ' The front button's color is kept, and both buttons are restored to it at the end.
        ButColor = SPuWa.But_CalibrateFront.BackColor
        If Sensor = 1 Then
            SPuWa.But_CalibrateFront.BackColor = System.Drawing.Color.MediumPurple
        Else
            SPuWa.But_CalibrateBack.BackColor = System.Drawing.Color.MediumPurple
        End If

        For I = 1 To InitData.SetZeroCycles
            WRresult = Bef_GetWR()
            If Sensor = 1 Then
                WRCalibration.WR1 += WRresult.WR1
            Else
                WRCalibration.WR2 += WRresult.WR2
            End If

            Threading.Thread.Sleep(100)
        Next
        WRCalibration.WR1 = WRCalibration.WR1 / InitData.SetZeroCycles
        WRCalibration.WR2 = WRCalibration.WR2 / InitData.SetZeroCycles

        If Sensor = 1 Then
            InitData.WR1CalFactor = InitData.CalibrationWeight / (WRCalibration.WR1 - WRZero.WR1)
        Else
            InitData.WR2CalFactor = InitData.CalibrationWeight / (WRCalibration.WR2 - WRZero.WR2)
        End If

        InitData.Save()

        SPuWa.But_CalibrateFront.BackColor = ButColor
        SPuWa.But_CalibrateBack.BackColor = ButColor

    End Sub

    Class Class_InitData
        Public WR1CalFactor As Double
        Public WR2CalFactor As Double
        Public SetZeroCycles As Short
        Public DistanceStopToSupport As Double
        Public DistanceSupportToSupport As Double
        Public CalibrationWeight As Double
        Public CalibrationTime As Double

        ''' <summary>
        ''' Read runs first, so the four form-editable values and SetZeroCycles come from the text
        ''' boxes before the file is rewritten. The write order must match the read order in Load.
        ''' </summary>
        Sub Save()

            Read()

            Dim FN As Integer
            Dim Filename As String
            FN = FreeFile()
            Filename = Application.StartupPath & "/SPuWa.INI"

            FileOpen(FN, Filename, OpenMode.Output, OpenAccess.Write, OpenShare.Default)

            WriteLine(FN, WR1CalFactor)
            WriteLine(FN, WR2CalFactor)
            WriteLine(FN, SetZeroCycles)
            WriteLine(FN, DistanceStopToSupport)
            WriteLine(FN, DistanceSupportToSupport)
            WriteLine(FN, CalibrationWeight)
            WriteLine(FN, CalibrationTime)

            Application.DoEvents()

            FileClose(FN)

        End Sub
        ''' <summary>
        ''' When the file is missing, defaults are set and the file is written. The values are then
        ''' shown on the form either way.
        ''' </summary>
        Sub Load()

            Dim FN As Integer
            Dim Filename As String
            Filename = Application.StartupPath & "/SPuWa.INI"

            If My.Computer.FileSystem.FileExists(Filename) Then
                FN = FreeFile()
                FileOpen(FN, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                WR1CalFactor = Val(LineInput(FN))
                WR2CalFactor = Val(LineInput(FN))
                ' CInt throws if this line does not parse as a number.
                SetZeroCycles = CInt(LineInput(FN))
                DistanceStopToSupport = Val(LineInput(FN))
                DistanceSupportToSupport = Val(LineInput(FN))
                CalibrationWeight = Val(LineInput(FN))
                CalibrationTime = Val(LineInput(FN))


                FileClose(FN)
            Else
                Me.clear()
                Me.Save()
            End If
            Me.Show()

        End Sub

        ''' <summary>
        ''' With CalibrationTime 10, SetZeroCycles becomes 100 readings.
        ''' </summary>
        Sub clear()

            WR1CalFactor = 0.0013027
            WR2CalFactor = -0.00121324
            CalibrationTime = 10
            SetZeroCycles = (10 * CalibrationTime)
            DistanceStopToSupport = 30
            DistanceSupportToSupport = 140
            CalibrationWeight = 0

        End Sub

        ''' <summary>
        ''' Only the four form-editable values are displayed. The calibration factors and
        ''' SetZeroCycles stay internal.
        ''' </summary>
        Sub Show()
            SPuWa.TB_MechData_A1.Text = Format(DistanceStopToSupport, "####0.0")
            SPuWa.TB_MechData_A2.Text = Format(DistanceSupportToSupport, "####0.0")
            SPuWa.TB_MechData_CalWeight.Text = Format(CalibrationWeight, "####0.0")
            SPuWa.TB_CalTime.Text = Format(CalibrationTime, "####0.0")
        End Sub

        ''' <summary>
        ''' Val yields 0 for text that does not start with a number.
        ''' </summary>
        Sub Read()
            DistanceStopToSupport = Val(SPuWa.TB_MechData_A1.Text)
            DistanceSupportToSupport = Val(SPuWa.TB_MechData_A2.Text)
            CalibrationWeight = Val(SPuWa.TB_MechData_CalWeight.Text)
            CalibrationTime = Val(SPuWa.TB_CalTime.Text)
            ' At least one reading, so zeroing and calibrating never divide by 0.
            SetZeroCycles = Math.Max(1, CalibrationTime * 10)
        End Sub

    End Class


End Module
