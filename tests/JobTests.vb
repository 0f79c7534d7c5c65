Imports System.IO.Ports
Imports System.Linq
Imports System.Reflection
Imports WindowsApplication1

''' <summary>One test for each job in shared/JOBS.md, in its order.</summary>
Public Class JobTests

    ''' <summary>
    ''' The entry point blocks until its window closes, so a 200 ms timer on the same thread
    ''' inspects the form that startup shows and then closes it, which ends the run.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsDefaultSettingsDisconnected()
        Dim seen As String = Nothing
        Dim ticker As New Timer With {.Interval = 200}
        AddHandler ticker.Tick,
            Sub()
                ' Until startup has shown its window there is no frmMain, so the tick returns and
                ' tries again 200 ms later.
                Dim form As frmMain = Application.OpenForms.OfType(Of frmMain).LastOrDefault()
                If form Is Nothing Then Return
                ' Stopping first keeps a later tick from reading or closing the form a second
                ' time.
                ticker.Stop()
                ' Every value is joined into one string so that a single Equal reports all
                ' mismatches at once, and the Booleans print as True or False.
                seen = String.Join("|", form.Text, Find(form, "cboPort").Items(0), Find(form, "cboPort").Text,
                    Find(form, "cboBaudrate").Text, Find(form, "cboParity").Text, Find(form, "cboFormat").Text,
                    Find(form, "cboStopbit").Text, Find(form, "txtDelayTX").Text, Find(form, "txtDelayRX").Text,
                    Status(form, "lblSetting"), Status(form, "lblStatus"), Find(form, "chkBox1").Enabled,
                    Find(form, "Slider1").Enabled, Find(form, "btnOn").Enabled)
                form.Close()
            End Sub
        ticker.Start()
        ' Invoke runs the application's message loop, which is what lets the timer fire, and it
        ' returns once form.Close ends that loop.
        GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        ticker.Dispose()

        ' The port box must list SERVO_PORT first and select it, and the status labels keep their
        ' leading spaces.
        Assert.Equal(String.Join("|", "Eight Servos Controller v1.0.0", Port, Port, "19200", "None", "8", "1", "100", "10",
            "RS232 Setting: " & Port & ",19200,None,8,1", "   Status: Disconnected", False, False, False), seen)
    End Sub

    <Fact>
    Public Sub SettingDisplay_FollowsTheBoxes()
        Using form As frmMain = Open()
            ' Each setting goes through SelectedItem, as a pick from the list does, and the data
            ' bits box stays at 8.
            Find(form, "cboBaudrate").SelectedItem = 9600
            Find(form, "cboParity").SelectedItem = "Even"
            Find(form, "cboStopbit").SelectedItem = 2
            Assert.Equal("RS232 Setting: " & Port & ",9600,Even,8,2", Status(form, "lblSetting"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveSettings_WritesSevenLines()
        ' A fresh GUID name in the temp folder means no earlier run's file can be read back.
        Dim fileName As String = NewFileName()
        Using form As frmMain = Open()
            Find(form, "cboFormat").SelectedItem = 7
            ' Answer types fileName into the save dialog and presses Save, and its result is
            ' ignored because no message box is expected.
            Answer(Sub() Item(form, "itemSaveSettings").PerformClick(), fileName)
        End Using
        ' The order is port, baud rate, parity, data bits, stop bits, TX delay, then RX delay, and
        ' only data bits (7) differs from the defaults.
        Assert.Equal({Port, "19200", "None", "7", "1", "100", "10"}, File.ReadAllLines(fileName))
    End Sub

    <Fact>
    Public Sub LoadSettings_FillsTheBoxes()
        Dim fileName As String = NewFileName()
        ' Every value differs from the startup defaults, so each box has to change for the
        ' assertion to pass.
        File.WriteAllLines(fileName, {Port, "9600", "Odd", "7", "2", "50", "20"})
        Using form As frmMain = Open()
            Answer(Sub() Item(form, "itemLoadSettings").PerformClick(), fileName)
            ' Text is compared rather than SelectedItem, so the numbers are checked as strings.
            Assert.Equal({Port, "9600", "Odd", "7", "2", "50", "20"},
                {"cboPort", "cboBaudrate", "cboParity", "cboFormat", "cboStopbit", "txtDelayTX", "txtDelayRX"}.Select(Function(n) CStr(Find(form, n).Text)))
        End Using
    End Sub

    <Fact>
    Public Sub Connect_OpensThePortWithTheBoxesSettings()
        Using form As frmMain = Open()
            Find(form, "cboBaudrate").SelectedItem = 9600
            Find(form, "cboParity").SelectedItem = "Odd"
            Find(form, "cboFormat").SelectedItem = 7
            Find(form, "cboStopbit").SelectedItem = 2
            ' Answer returns Nothing when no message box opened during the click, so this asserts
            ' the connect raised no error.
            Assert.Null(Answer(Sub() Item(form, "itemConnect").PerformClick()))

            ' SerialPort reads the form's private SerialPort1 by reflection, so the port's real
            ' settings are checked rather than the labels.
            Dim line As IO.Ports.SerialPort = SerialPort(form)
            Assert.True(line.IsOpen)
            ' StopBits 2 prints as "Two" through the enum's ToString.
            Assert.Equal({Port, "9600", "Odd", "7", "Two"}, {line.PortName, line.BaudRate.ToString(), line.Parity.ToString(), line.DataBits.ToString(), line.StopBits.ToString()})
            Assert.Equal("   Status: CONNECTED", Status(form, "lblStatus"))
            ' Or and And on Booleans do not short-circuit, so every control is read and any single
            ' one out of place fails the check.
            Assert.False(Find(form, "cboPort").Enabled Or Find(form, "txtDelayTX").Enabled Or Item(form, "itemLoadSettings").Enabled Or Item(form, "itemConnect").Enabled)
            Assert.True(Find(form, "chkBox8").Enabled And Find(form, "btnAllCentered").Enabled And Find(form, "btnLoad").Enabled And Find(form, "btnOn").Enabled)

            Item(form, "itemDisconnect").PerformClick()
            Assert.Null(Answer(Sub() Item(form, "itemConnect").PerformClick()))
            ' The port captured before disconnecting is open again, so reconnecting reuses the
            ' same SerialPort object.
            Assert.True(line.IsOpen)
            Assert.Equal("   Status: CONNECTED", Status(form, "lblStatus"))
        End Using
    End Sub

    <Fact>
    Public Sub Disconnect_ClosesThePortAndRestoresTheLayout()
        Using form As frmMain = Connected()
            ' A ticked box shows that disconnecting also clears the ticks, not only disables them.
            Find(form, "chkBox2").Checked = True
            Item(form, "itemDisconnect").PerformClick()

            Assert.False(SerialPort(form).IsOpen)
            Assert.Equal("   Status: Disconnected", Status(form, "lblStatus"))
            Assert.True(Find(form, "cboPort").Enabled And Find(form, "txtDelayTX").Enabled And Item(form, "itemConnect").Enabled)
            Assert.False(Find(form, "chkBox2").Checked Or Find(form, "chkBox2").Enabled Or Find(form, "Slider2").Enabled Or Find(form, "btnOn").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ServoEnable_FollowsTheCheckboxesAndOptions()
        Using form As frmMain = Connected()
            Find(form, "chkBox4").Checked = True
            ' Only the ticked servo's slider is enabled, and CBool is needed because Find returns
            ' Object.
            Assert.Equal({False, False, False, True, False, False, False, False}, Enumerable.Range(1, 8).Select(Function(i) CBool(Find(form, "Slider" & i).Enabled)))
            ' The buttons override the checkboxes in both directions.
            Find(form, "btnAllEnabled").PerformClick()
            Assert.All(Enumerable.Range(1, 8), Sub(i) Assert.True(Find(form, "Slider" & i).Enabled))
            Find(form, "btnAllDisabled").PerformClick()
            Assert.All(Enumerable.Range(1, 8), Sub(i) Assert.False(Find(form, "Slider" & i).Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub MoveServo_SendsIndexThenPulse()
        Using form As frmMain = Connected()
            Find(form, "chkBox3").Checked = True
            ' ControllerPrints counts SERVO_LOG lines before the scroll and waits up to 15 s for
            ' one more; ServoBoard prints one line per index and pulse pair, so this proves index
            ' 3 went first.
            Dim printed As String() = ControllerPrints(1, Sub() Scroll(Find(form, "Slider3"), 20))

            Assert.Equal({"servo 3 pulse 20"}, printed)
            ' The TX line is a tab, then the index, two spaces and the pulse.
            Assert.Contains("TX : " & vbTab & "3  20", Find(form, "rtbDisplay").Text)
            Assert.Equal({"3", "20"}, {Find(form, "txtIndex").Text, Find(form, "txtPulse").Text})
            ' The asserted points (10 gives 45°, 15 gives 0° and 20 gives −45°) fit (15 − pulse) ×
            ' 9 degrees.
            Assert.Equal("    Servo 3 position = -45°", Status(form, "lblPosition"))
            Assert.Equal("   Left", Status(form, "lblDirection"))
        End Using
    End Sub

    <Fact>
    Public Sub AllCentered_SendsEveryServoToFifteen()
        ' A TX delay of 10 keeps the eight sends quick.
        Using form As frmMain = Connected("10")
            Find(form, "btnAllEnabled").PerformClick()
            ' Setting Value without Scroll sends nothing, yet it gives centring a slider away from
            ' 15 to move.
            Find(form, "Slider5").Value = 25
            Dim printed As String() = ControllerPrints(8, Sub() Find(form, "btnAllCentered").PerformClick())

            Assert.Equal(Enumerable.Repeat(15, 8), Sliders(form))
            ' The lines run from servo 8 down to servo 1, so the sends go in reverse index order.
            Assert.Equal(Enumerable.Range(1, 8).Reverse().Select(Function(i) "servo " & i & " pulse 15"), printed)
            ' StartsWith passes only if the newest message sits at the top of the display.
            Assert.StartsWith("...moving all servos to central position", Find(form, "rtbDisplay").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveConfiguration_WritesEightSliders()
        Dim fileName As String = NewFileName()
        Using form As frmMain = Connected()
            For i As Integer = 1 To 8
                ' This gives each slider 4 + i, so slider 1 holds 5 and slider 8 holds 12, without
                ' sending anything.
                Find(form, "Slider" & i).Value = 4 + i
            Next
            Answer(Sub() Find(form, "btnSave").PerformClick(), fileName)
        End Using
        Assert.Equal({"5", "6", "7", "8", "9", "10", "11", "12"}, File.ReadAllLines(fileName))
    End Sub

    <Fact>
    Public Sub LoadConfiguration_MovesTheServosToTheFile()
        Dim fileName As String = NewFileName()
        ' Servo i gets 26 − i, so servo 1 gets 25 and servo 8 gets 18.
        File.WriteAllLines(fileName, {"25", "24", "23", "22", "21", "20", "19", "18"})
        Using form As frmMain = Connected("10")
            ' Nesting starts the count before the dialog opens, and the wait begins only after
            ' Answer returns.
            Dim printed As String() = ControllerPrints(8, Sub() Answer(Sub() Find(form, "btnLoad").PerformClick(), fileName))

            Assert.Equal({25, 24, 23, 22, 21, 20, 19, 18}, Sliders(form))
            Assert.Equal(Enumerable.Range(1, 8).Reverse().Select(Function(i) "servo " & i & " pulse " & (26 - i)), printed)
            Assert.StartsWith("...moving all servos to last configuration saved", Find(form, "rtbDisplay").Text)

            ' Two lines cannot fill eight sliders, so loading must end in the error message.
            File.WriteAllLines(fileName, {"25", "24"})
            Assert.Equal("Data reading error", Answer(Sub() Find(form, "btnLoad").PerformClick(), fileName))
        End Using
    End Sub

    <Fact>
    Public Sub Loop_ResendsUntilOff()
        Using form As frmMain = Connected("5")
            ' 24 lines are three rounds of eight, and the first and third being equal shows that
            ' the same values are resent.
            Dim printed As String() = ControllerPrints(24, Sub() Find(form, "btnOn").PerformClick())
            Assert.Equal(printed.Take(8), printed.Skip(16).Take(8))
            Assert.StartsWith("...starting loop", Find(form, "rtbDisplay").Text)
            ' While looping, On, the servo boxes and Disconnect are locked.
            Assert.False(Find(form, "btnOn").Enabled Or Find(form, "chkBox1").Enabled Or Item(form, "itemDisconnect").Enabled)

            Find(form, "btnOff").PerformClick()
            ' The first pause lets sends already under way land, and the second shows that no new
            ' line appears.
            Threading.Thread.Sleep(500)
            Dim after As Integer = ControllerLines().Length
            Threading.Thread.Sleep(500)
            Assert.Equal(after, ControllerLines().Length)
            Assert.StartsWith("...loop stopped", Find(form, "rtbDisplay").Text)
            Assert.True(Find(form, "btnOn").Enabled And Find(form, "chkBox1").Enabled And Item(form, "itemDisconnect").Enabled)
            Assert.False(Find(form, "btnOff").Enabled)
        End Using

        ' An empty TX delay, then the window closed while the loop runs.
        Dim emptyDelay As frmMain = Connected("")
        ' 32 lines are four rounds, so an empty delay still loops.
        Assert.True(ControllerPrints(32, Sub() Find(emptyDelay, "btnOn").PerformClick()).Length >= 32)
        ' The private ExtThread is read before exiting, so the thread can still be watched after
        ' the form is gone.
        Dim loopThread As Threading.Thread = GetType(frmMain).GetField("ExtThread", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(emptyDelay)
        Item(emptyDelay, "itemExit").PerformClick()
        ' WaitFor gives the loop thread up to 15 s to end after the window closes.
        WaitFor(Function() Not loopThread.IsAlive)
        Assert.False(loopThread.IsAlive)
    End Sub

    <Fact>
    Public Sub Receive_ShowsTheControllersAnswer()
        Using form As frmMain = Connected()
            Dim line As IO.Ports.SerialPort = SerialPort(form)
            ' Discarding earlier replies leaves only the answer to this move waiting.
            line.DiscardInBuffer()
            Find(form, "chkBox6").Checked = True
            Scroll(Find(form, "Slider6"), 7)
            ' ServoBoard echoes each pair, so two bytes mean the reply to 6 and 7 has arrived.
            WaitFor(Function() line.BytesToRead >= 2)

            Dim hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
            ' SerialDataReceivedEventArgs has no public constructor, so it is built through
            ' reflection, and OnDataReceived is raised by hand so the handler runs now on this
            ' thread.
            Dim args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), hidden, Nothing, {SerialData.Chars}, Nothing)
            GetType(IO.Ports.SerialPort).GetMethod("OnDataReceived", hidden, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing).Invoke(line, {args})

            Assert.Contains("RX :  " & vbTab & "6  7  ", Find(form, "rtbDisplay").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearBuffers_EmptiesTheBoxesAndIsOfferedOnlyWithText()
        Using form As frmMain = Connected()
            ' Before any move the display is empty, so clearing is not offered.
            Assert.False(Item(form, "itemClearBuffers").Enabled)
            Find(form, "chkBox1").Checked = True
            Scroll(Find(form, "Slider1"), 16)
            Assert.True(Item(form, "itemClearBuffers").Enabled)

            Item(form, "itemClearBuffers").PerformClick()
            Assert.Equal({"", "", ""}, {Find(form, "rtbDisplay").Text, Find(form, "txtIndex").Text, Find(form, "txtPulse").Text})
            Assert.False(Item(form, "itemClearBuffers").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub About_OpensAndOkCloses()
        Using form As frmMain = Open()
            Item(form, "itemAbout").PerformClick()
            ' Single fails unless exactly one About window is open.
            Dim about As frmAbout = Application.OpenForms.OfType(Of frmAbout).Single()
            Assert.Equal("Eight Servos Controller v1.0.0", about.Controls("lblTitle").Text)
            CType(about.Controls("btnOK"), Button).PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of frmAbout))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesThePortAndTheWindow()
        ' Exit disposes the form, so the port is captured first and no Using is needed.
        Dim form As frmMain = Connected()
        Dim line As IO.Ports.SerialPort = SerialPort(form)
        Item(form, "itemExit").PerformClick()
        Assert.False(line.IsOpen)
        Assert.True(form.IsDisposed)
    End Sub

End Class
