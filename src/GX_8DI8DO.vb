''' <summary>
''' Form that sets eight digital outputs and reads eight inputs over the shared serial port. On load
''' it builds a column of DO check boxes and a column of read-only DI check boxes. Test packs the DO
''' boxes into a byte, sends it as "D" plus two hex digits, and unpacks the hex reply into the DI
''' boxes. For example, DO1 and DO6 give 1 + 32 = 33, which is sent as "D21". Errors appear in
''' Label1, and closing the form shows GX again.
''' </summary>
Public Class GX_8DI8DO
    Inherits Form
    Friend DO_(7), DI(7) As CheckBox
    Friend WithEvents TestBT As New Button With {.Text = "Test", .Left = 200}
    Friend WithEvents Label1 As New Label With {.Top = 200, .AutoSize = True}

    Private Sub GX_8DI8DO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "GX_8DI8DO"
        For i = 0 To 7
            DO_(i) = New CheckBox With {.Text = "DO" & i + 1, .Top = 25 * i}
            DI(i) = New CheckBox With {.Text = "DI" & i + 1, .Top = 25 * i, .Left = 120, .AutoCheck = False}
        Next
        Me.Controls.AddRange(DO_)
        Me.Controls.AddRange(DI)
        Me.Controls.AddRange({TestBT, Label1})
    End Sub

    Private Sub TestBT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestBT.Click
        '写输出, 读输入 (bit 0 = DO1 / DI1)
        Try
            Dim d As Integer = 0
            For i = 0 To 7
                If DO_(i).Checked Then d += 1 << i
            Next
            d = Convert.ToInt32(SendCommand("D" & d.ToString("X2")), 16)
            For i = 0 To 7
                DI(i).Checked = (d >> i And 1) = 1
            Next
            Label1.Text = ""
        Catch ex As Exception
            Label1.Text = ex.Message
        End Try
    End Sub

    Private Sub GX_8DI8DO_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        GX.Show()
    End Sub
End Class
