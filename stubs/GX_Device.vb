'Stand-in for a GX module (there is none here): GX_Device <port> <℃>. T answers the temperature in 1/16 ℃
'as 16-bit hex; D<hex> answers the same bits, since its test jig wires each output to its input.
Module GX_Device
    Sub Main(ByVal args() As String)
        SerialPort1.PortName = args(0)
        SerialPort1.Open()
        Do
            Try
                Dim cmd As String = SerialPort1.ReadLine()
                If cmd = "T" Then
                    SerialPort1.WriteLine((CInt(Val(args(1)) * 16) And &HFFFF).ToString("X4"))
                ElseIf cmd.StartsWith("D") Then
                    SerialPort1.WriteLine(Convert.ToInt32(cmd.Substring(1), 16).ToString("X2"))
                End If
            Catch ex As TimeoutException
            End Try
        Loop
    End Sub
End Module
