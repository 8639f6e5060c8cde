''' <summary>
''' Form that picks the serial port used by every window. On load it lists the machine's port names
''' and preselects the current PortName. OK closes the port before renaming it, because SerialPort
''' refuses a PortName change while open. The next SendCommand then reopens the port. If the name is
''' rejected, a message box appears and the form stays open; closing the form shows GX again.
''' </summary>
Public Class GX_SET
    Inherits Form
    Friend WithEvents Label1 As New Label With {.Text = "Port"}
    Friend WithEvents ComboBox1 As New ComboBox With {.Top = 30}
    Friend WithEvents OKBT As New Button With {.Text = "OK", .Top = 60}

    Private Sub GX_SET_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "GX_SET"
        Me.Controls.AddRange({Label1, ComboBox1, OKBT})
        ComboBox1.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        ComboBox1.Text = SerialPort1.PortName
    End Sub

    Private Sub OKBT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBT.Click
        '设置串口
        Try
            SerialPort1.Close()
            SerialPort1.PortName = ComboBox1.Text
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GX_SET_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        GX.Show()
    End Sub
End Class
