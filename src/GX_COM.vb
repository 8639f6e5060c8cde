'串口: 所有窗口共用一个 (9600, 8N1)
Module GX_COM
    Friend SerialPort1 As New System.IO.Ports.SerialPort With {.ReadTimeout = 500}

    '发送一行命令, 返回模块的应答
    Function SendCommand(ByVal cmd As String) As String
        ' The port opens on first use, so after GX_SET closes it, the next command reopens it
        ' under the new PortName.
        If Not SerialPort1.IsOpen Then SerialPort1.Open()
        SerialPort1.WriteLine(cmd)
        Return SerialPort1.ReadLine()
    End Function
End Module
