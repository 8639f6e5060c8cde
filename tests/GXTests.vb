'Windows are reached as the program reaches them. GX_PORT: the port of stubs/GX_Device at -10.125 ℃.
Public Class GXTests
    Private ReadOnly Forms As Global.FENLAZA.My.MyProject.MyForms = Global.FENLAZA.My.MyProject.Forms

    'Parameter Setting sets the port, then Function Testing for the model index
    Private Sub OpenTest(ByVal port As String, ByVal index As Integer)
        Forms.GX.Show()
        Forms.GX.SETBT.PerformClick()
        ' GX must hide while another window is open and reappear when that window's closing
        ' handler runs.
        Assert.False(Forms.GX.Visible)
        Forms.GX_SET.ComboBox1.Text = port
        Forms.GX_SET.OKBT.PerformClick()
        Assert.True(Forms.GX.Visible)
        Forms.GX.ComboBox1.SelectedIndex = index
        Forms.GX.TestBT.PerformClick()
        Assert.False(Forms.GX.Visible)
    End Sub

    <Fact> Sub Start()
        ' Assigning Nothing to the default instance discards it, so the next access builds a fresh
        ' GX that is independent of earlier tests.
        Forms.GX = Nothing
        With Forms.GX
            .Show()
            Assert.Equal("Model Select", .Label1.Text)
            Assert.Equal({"GX_DS18B20", "GX_8DI8DO"}, .ComboBox1.Items.Cast(Of String))
            Assert.Equal("GX_DS18B20", .ComboBox1.Text)
        End With
    End Sub

    <Fact> Sub WrongPortSetInParameterSettingShowsTheError()
        ' No port has this name, so opening the port inside SendCommand fails and Read writes the
        ' exception message to Label1. The pattern only checks that some lowercase text appears
        ' there.
        OpenTest("/dev/no_such_port", -1)
        With Forms.GX_DS18B20
            .ReadBT.PerformClick()
            Assert.Matches("[a-z]", .Label1.Text)
            .Close()
        End With
    End Sub

    <Fact> Sub DS18B20ReadsTheTemperature()
        OpenTest(Environment.GetEnvironmentVariable("GX_PORT"), 0)
        With Forms.GX_DS18B20
            .ReadBT.PerformClick()
            ' The stub reports -10.125 ℃ as -162 sixteenths, so the parsed value divided by 16
            ' must reproduce it exactly.
            Assert.Equal("-10.125 ℃", .Label1.Text)
            .Close()
        End With
        Assert.True(Forms.GX.Visible)
    End Sub

    <Fact> Sub DI8DOGetsItsOutputsBackAsInputs()
        OpenTest(Environment.GetEnvironmentVariable("GX_PORT"), 1)
        With Forms.GX_8DI8DO
            .DO_(0).Checked = True
            .DO_(5).Checked = True
            ' DO1 and DO6 go out as "D21". The stub echoes the same bits, so only DI1 and DI6 may
            ' come back checked.
            .TestBT.PerformClick()
            For i = 0 To 7
                Assert.Equal(i = 0 OrElse i = 5, .DI(i).Checked)
            Next
            .Close()
        End With
    End Sub
End Class
