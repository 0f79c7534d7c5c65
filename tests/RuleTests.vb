Imports WindowsApplication1

''' <summary>The rules and error paths that the jobs rest on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub ServoPosition_RightAboveCentreAndCentreAtFifteen()
        ' A TX delay of 0 lets each scroll be sent at once.
        Using form As frmMain = Connected("0")
            Find(form, "chkBox2").Checked = True
            Scroll(Find(form, "Slider2"), 10)
            ' Together with pulse 20 giving −45° Left, the angle falls 9° per pulse step and the
            ' direction follows its sign.
            Assert.Equal({"    Servo 2 position = 45°", "   Right"}, {Status(form, "lblPosition"), Status(form, "lblDirection")})
            Scroll(Find(form, "Slider2"), 15)
            Assert.Equal({"    Servo 2 position = 0°", "   Center"}, {Status(form, "lblPosition"), Status(form, "lblDirection")})
        End Using
    End Sub

    <Fact>
    Public Sub Connect_PortThatCannotOpen_StaysDisconnected()
        Using form As frmMain = Open()
            ' A pseudo-terminal takes none of the custom baud rates, so the port refuses to open.
            Find(form, "cboBaudrate").SelectedItem = 14400
            ' Answer returns the message box's text, which names the port that failed.
            Dim message As String = Answer(Sub() Item(form, "itemConnect").PerformClick())

            Assert.Equal(Port & " Port access denied", message)
            Assert.False(SerialPort(form).IsOpen)
            Assert.Equal("   Status: Disconnected", Status(form, "lblStatus"))
            ' A failed connect leaves the disconnected layout: Connect and the port box stay
            ' enabled, and the servo controls stay locked.
            Assert.True(Item(form, "itemConnect").Enabled And Find(form, "cboPort").Enabled)
            Assert.False(Find(form, "chkBox1").Enabled Or Find(form, "btnOn").Enabled)
        End Using
    End Sub

End Class
