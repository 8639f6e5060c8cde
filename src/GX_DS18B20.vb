''' <summary>
''' Form that reads one temperature over the shared serial port. Read sends "T" and parses the reply
''' as a signed 16-bit hex value, then divides it by 16. For example, "FF5E" is -162, which gives
''' -10.125 ℃. Errors, including read timeouts, appear in Label1, and closing the form shows GX
''' again.
''' </summary>
Public Class GX_DS18B20
    Inherits Form
    Friend WithEvents ReadBT As New Button With {.Text = "Read"}
    Friend WithEvents Label1 As New Label With {.Top = 40, .AutoSize = True}

    Private Sub GX_DS18B20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "GX_DS18B20"
        Me.Controls.AddRange({ReadBT, Label1})
    End Sub

    Private Sub ReadBT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadBT.Click
        '读温度: 16 位补码, 单位 1/16 ℃
        Try
            Label1.Text = Convert.ToInt16(SendCommand("T"), 16) / 16 & " ℃"
        Catch ex As Exception
            Label1.Text = ex.Message
        End Try
    End Sub

    Private Sub GX_DS18B20_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        GX.Show()
    End Sub
End Class
