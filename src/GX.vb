''' <summary>
''' Acts as a model-picker window: the combo box index decides which form a button opens, after
''' which this form hides itself instead of closing.
''' </summary>
Public Class GX

    Private Sub TestBT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestBT.Click
        '型号选择确定

        Select Case ComboBox1.SelectedIndex
            ' Index 0 and any unlisted index, including -1, open GX_DS18B20; index 1 opens
            ' GX_8DI8DO.
            Case 0
                GX_DS18B20.Show()
            Case 1
                GX_8DI8DO.Show()
            Case 2

            Case Else
                GX_DS18B20.Show()

        End Select
        Me.Hide()

    End Sub

    Private Sub SETBT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SETBT.Click

        Select Case ComboBox1.SelectedIndex
            ' Indexes 0, 1 and the unlisted ones all open the same GX_SET form.
            Case 0
                GX_SET.Show()
            Case 1
                GX_SET.Show()
            Case 2

            Case Else
                GX_SET.Show()


        End Select

        '型号选择确定
        Me.Hide()

    End Sub

    Private Sub GX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Sets index 0 on load so that both buttons start from the first model.
        ComboBox1.SelectedIndex = 0

    End Sub
End Class
