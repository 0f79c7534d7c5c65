' A Windows Forms front end drives hobby servos over a serial port, with one TrackBar per servo
' inside boxController. Each servo update is sent as a pair of integers: the control's Tag as the
' index, then its Value as the pulse, with a pause of txtDelayTX milliseconds after each. Slider
' scrolls send one pair, while centering, loading a saved file and pressing Off walk every
' TrackBar and send a pair for each. btnOn starts Servos_Loop_On on the thread held in ExtThread,
' and Off and form closing abort that same thread. Save and load keep the eight slider values in a
' text file, one per line.
Imports System.IO
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless the port is open, so a second click or a never-opened port leaves the UI
    ''' unchanged. Sliders keep their positions and are not disabled here.
    ''' </summary>
    Private Sub itemDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDisconnect.Click
        'Close the COM port in case it was open (incase of refresh ports)
        If SerialPort1.IsOpen = True Then
            ' Pending received bytes are dropped before closing, so nothing left from this session
            ' is still queued in the port when it is next opened.
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()

            txtIndex.Clear()
            txtIndex.Enabled = False
            txtPulse.Clear()
            txtPulse.Enabled = False
            txtDelayTX.Enabled = True
            txtDelayTX.BackColor = Color.White
            txtDelayRX.Enabled = True
            txtDelayRX.BackColor = Color.White

            itemLoadSettings.Enabled = True
            itemSaveSettings.Enabled = True
            itemConnect.Enabled = True
            itemDisconnect.Enabled = False

            ' The port comboboxes become editable again for the next connect, and every servo
            ' checkbox is cleared and locked until a new connection enables it.
            Enable_All_Comboboxes()
            UnCheck_All_Checkboxes()
            Disable_All_Checkboxes()
            btnAllEnabled.Enabled = False
            btnAllDisabled.Enabled = False
            btnAllCentered.Enabled = False

            btnLoad.Enabled = False
            btnSave.Enabled = False
            btnOn.Enabled = False
            btnOff.Enabled = False

            lblStatus.Text = "   Status: Disconnected"
        End If
    End Sub

    ''' <summary>
    ''' Only the on-screen text is cleared; the serial port's own input and output buffers are not
    ''' touched.
    ''' </summary>
    Private Sub itemClearBuffers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemClearBuffers.Click
        txtIndex.Clear()
        txtPulse.Clear()
        rtbDisplay.Clear()
    End Sub

    Private Sub itemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemAbout.Click
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Only direct children of boxController are visited, so a TrackBar placed inside a nested
    ''' panel within it would stay enabled.
    ''' </summary>
    Private Sub Disable_All_Sliders()
        Dim Cur_Control As Control
        For Each Cur_Control In Me.boxController.Controls
            'Proceed only trackbar controls
            If TypeOf Cur_Control Is TrackBar Then
                Cur_Control.Enabled = False
            End If
        Next Cur_Control
    End Sub

    ''' <summary>
    ''' Sets every TrackBar to Center_Pulse and sends each one's index and pulse. Everything runs on
    ''' the calling UI thread, so the form is blocked for two TX delays per TrackBar.
    ''' </summary>
    Private Sub Center_All_Sliders()
        Dim Cur_Control As Control
        Try
            rtbDisplay.Clear()
            With rtbDisplay
                .SelectionColor = Color.DimGray
                .AppendText("...moving all servos to central position  " & vbCr & vbCr)
                .ScrollToCaret()
            End With

            For Each Cur_Control In Me.boxController.Controls
                'Proceed only trackbar controls
                If TypeOf Cur_Control Is TrackBar Then
                    ' Setting Value from code does not raise the Scroll event, so the per-slider
                    ' handlers do not fire here; this loop sends the pair itself.
                    DirectCast(Cur_Control, TrackBar).Value = Center_Pulse
                    RS232_SendData_Int(Cur_Control.Tag)

                    ' Val reads the leading number of the text, so "100" pauses 100 ms, "12abc"
                    ' pauses 12 ms and non-numeric text pauses 0 ms.
                    Thread.Sleep(Val(txtDelayTX.Text))

                    RS232_SendData_Int(Center_Pulse)

                    Thread.Sleep(Val(txtDelayTX.Text))

                    txtIndex.Clear()
                    txtPulse.Clear()
                    tltSliderValue.SetToolTip(Cur_Control, DirectCast(Cur_Control, TrackBar).Value)
                End If
            Next Cur_Control
        Catch ex As Exception
            ' Any exception, such as Center_Pulse falling outside a TrackBar's Minimum..Maximum,
            ' ends the loop here, and TrackBars already handled keep their new value.
            MsgBox("Data reading error", vbCritical)
        End Try
    End Sub

    'Subroutine to Save servos parameters into text file
    Private Sub Save_Servos_Configuration()
        ' Upper bound 7 gives eight elements, indices 0 to 7, one per slider.
        Dim Values_Array(7) As Integer

        'Store into array
        Values_Array(0) = Slider1.Value
        Values_Array(1) = Slider2.Value
        Values_Array(2) = Slider3.Value
        Values_Array(3) = Slider4.Value
        Values_Array(4) = Slider5.Value
        Values_Array(5) = Slider6.Value
        Values_Array(6) = Slider7.Value
        Values_Array(7) = Slider8.Value

        'Create a save file box to store the text file
        Dim SaveFileBox As New SaveFileDialog
        If SaveFileBox.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                ' Writes the file as one integer per line, Slider1 first and Slider8 last, which
                ' is the order Load_Servos_Configuration reads back.
                Using SaveValues As New StreamWriter(SaveFileBox.FileName)
                    Dim i As Integer

                    For i = 0 To Values_Array.Length - 1
                        'Write the values
                        SaveValues.WriteLine(Values_Array(i))
                    Next

                    'Close the stream handle
                    SaveValues.Close()
                End Using
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    'Subroutine to upload the servo parameters back to the slider to restore last configuration
    Private Sub Load_Servos_Configuration()
        Dim Cur_Control As Control
        Dim Values_Array As ArrayList

        'Create an open file box to store the txt file
        Dim Open_FileBox As New OpenFileDialog
        If Open_FileBox.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' All lines are read into the list before any is parsed, so the file is closed before
            ' the sliders change.
            Dim FileReader As New StreamReader(Open_FileBox.FileName)
            Dim ReadLine As String = ""

            Values_Array = New ArrayList

            Do
                ReadLine = FileReader.ReadLine
                If Not ReadLine Is Nothing Then
                    Values_Array.Add(ReadLine)
                End If
            Loop Until ReadLine Is Nothing
            FileReader.Close()

            Try
                'Retrieve parameter values from file and store into slider values
                Slider1.Value = Val(Values_Array.Item(0))
                Slider2.Value = Val(Values_Array.Item(1))
                Slider3.Value = Val(Values_Array.Item(2))
                Slider4.Value = Val(Values_Array.Item(3))
                Slider5.Value = Val(Values_Array.Item(4))
                Slider6.Value = Val(Values_Array.Item(5))
                Slider7.Value = Val(Values_Array.Item(6))
                Slider8.Value = Val(Values_Array.Item(7))

                rtbDisplay.Clear()
                With rtbDisplay
                    .SelectionColor = Color.DimGray
                    .AppendText("...moving all servos to last configuration saved" & vbCr & vbCr)
                    .ScrollToCaret()
                End With
                ' Sending starts only after all eight values are assigned, so a bad file stops
                ' before any servo is moved.
                For Each Cur_Control In Me.boxController.Controls
                    'Proceed only trackbar controls
                    If TypeOf Cur_Control Is TrackBar Then
                        DirectCast(Cur_Control, TrackBar).Value = DirectCast(Cur_Control, TrackBar).Value
                        ' The protocol is the same as in Center_All_Sliders: the Tag goes first,
                        ' then the pulse, with a TX delay after each.
                        RS232_SendData_Int(Cur_Control.Tag)

                        Thread.Sleep(Val(txtDelayTX.Text))

                        RS232_SendData_Int(DirectCast(Cur_Control, TrackBar).Value)

                        Thread.Sleep(Val(txtDelayTX.Text))

                        txtIndex.Clear()
                        txtPulse.Clear()
                        tltSliderValue.SetToolTip(Cur_Control, DirectCast(Cur_Control, TrackBar).Value)
                    End If
                Next Cur_Control
            Catch ex As Exception
                MsgBox("Data reading error", vbCritical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the shared Index and Pulse fields, shows them, sends them and logs a TX line. For
    ''' example, Tag 3 and Value 1500 log "TX :", a tab, then "3  1500". Servo_Position is called
    ''' last, after both fields hold this slider's values. The two sleeps block the UI thread on
    ''' every Scroll event.
    ''' </summary>
    Private Sub Slider1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slider1.Scroll
        Index = Slider1.Tag
        Pulse = Slider1.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider1, Slider1.Value)

        Servo_Position()
    End Sub

    ''' <summary>
    ''' Repeats the Slider1 sequence for Slider2, as do the handlers for Slider3 to Slider8, so any
    ''' change to the send order or log format has to be made in all eight.
    ''' </summary>
    Private Sub Slider2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider2.Scroll
        Index = Slider2.Tag
        Pulse = Slider2.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider2, Slider2.Value)

        Servo_Position()
    End Sub

    Private Sub Slider3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider3.Scroll
        Index = Slider3.Tag
        Pulse = Slider3.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider3, Slider3.Value)

        Servo_Position()
    End Sub

    Private Sub Slider4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider4.Scroll
        Index = Slider4.Tag
        Pulse = Slider4.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider4, Slider4.Value)

        Servo_Position()
    End Sub

    Private Sub Slider5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider5.Scroll
        Index = Slider5.Tag
        Pulse = Slider5.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider5, Slider5.Value)

        Servo_Position()
    End Sub

    Private Sub Slider6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider6.Scroll
        Index = Slider6.Tag
        Pulse = Slider6.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider6, Slider6.Value)

        Servo_Position()
    End Sub

    Private Sub Slider7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider7.Scroll
        Index = Slider7.Tag
        Pulse = Slider7.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider7, Slider7.Value)

        Servo_Position()
    End Sub

    ''' <summary>
    ''' This handler is the last of the eight identical handlers, and each one differs only in the
    ''' slider it reads.
    ''' </summary>
    Private Sub Slider8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider8.Scroll
        Index = Slider8.Tag
        Pulse = Slider8.Value
        txtIndex.Text = Index
        txtPulse.Text = Pulse

        RS232_SendData_Int(Index)
        Thread.Sleep(Val(txtDelayTX.Text))
        RS232_SendData_Int(Pulse)
        Thread.Sleep(Val(txtDelayTX.Text))

        With rtbDisplay
            .SelectionColor = Color.Black
            .AppendText("TX : " & vbTab & Index & "  " & Pulse & vbCr)
            .ScrollToCaret()
        End With

        tltSliderValue.SetToolTip(Slider8, Slider8.Value)

        Servo_Position()
    End Sub

    Private Sub btnAllEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllEnabled.Click
        Check_All_Checkboxes()
    End Sub

    Private Sub btnAllDisabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllDisabled.Click
        UnCheck_All_Checkboxes()
    End Sub

    Private Sub btnAllCentered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllCentered.Click
        Center_All_Sliders()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Load_Servos_Configuration()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Save_Servos_Configuration()
    End Sub

    ''' <summary>
    ''' Each click creates a new thread and overwrites ExtThread, so Off and FormClosing can abort
    ''' only the thread started most recently.
    ''' </summary>
    Private Sub btnOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOn.Click
        ' Define thread ExtThread to run routine Servos_Loop_On
        ExtThread = New Thread(AddressOf Servos_Loop_On)
        ExtThread.Start()
    End Sub

    ''' <summary>
    ''' Assumes ExtThread was started by btnOn. After stopping it, the handler resends every
    ''' TrackBar's current position so the servos match the sliders, then unlocks the controls that
    ''' the loop had left disabled.
    ''' </summary>
    Private Sub btnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOff.Click
        Dim Cur_Control As Control

        ' The loop thread is stopped first and its queued output dropped after, so the positions
        ' sent below are not held behind earlier writes.
        ExtThread.Abort()
        SerialPort1.DiscardOutBuffer()
        'Send the current slider positions to the servos
        For Each Cur_Control In Me.boxController.Controls
            'Proceed only trackbar controls
            If TypeOf Cur_Control Is TrackBar Then
                DirectCast(Cur_Control, TrackBar).Value = DirectCast(Cur_Control, TrackBar).Value

                RS232_SendData_Int(Cur_Control.Tag)

                Thread.Sleep(Val(txtDelayTX.Text))

                RS232_SendData_Int(DirectCast(Cur_Control, TrackBar).Value)

                Thread.Sleep(Val(txtDelayTX.Text))

                txtIndex.Clear()
                txtPulse.Clear()
                tltSliderValue.SetToolTip(Cur_Control, DirectCast(Cur_Control, TrackBar).Value)
            End If
        Next Cur_Control

        ' Delay runs after the last pair is sent and before any control is unlocked.
        Delay()
        itemDisconnect.Enabled = True
        Enable_All_Checkboxes()
        btnAllEnabled.Enabled = True
        btnAllDisabled.Enabled = True
        btnAllCentered.Enabled = True
        btnLoad.Enabled = True
        btnSave.Enabled = True
        btnOn.Enabled = True
        btnOff.Enabled = False

        ' The log is wiped, so the TX lines from the resend above do not stay on screen.
        rtbDisplay.Clear()
        With rtbDisplay
            .SelectionColor = Color.DimGray
            .AppendText("...loop stopped" & vbCr & vbCr)
            .ScrollToCaret()
        End With

    End Sub

    ''' <summary>
    ''' Fills the port settings lists and picks the defaults. It throws when no serial port exists,
    ''' and the caller relies on that.
    ''' </summary>
    Private Sub Set_Port_Default()
        'Setup default port value for RS232 configuration
        comm = IO.Ports.SerialPort.GetPortNames()
        Dim i As Integer
        ' With no ports, GetPortNames returns an empty array and UBound is -1, so the loop is
        ' skipped. Items(0) below then throws, and the later defaults, including both delays, are
        ' never set.
        For i = 0 To UBound(comm, 1)
            cboPort.Items.Add(comm(i))
        Next
        cboBaudrate.Items.Add(110)
        cboBaudrate.Items.Add(300)
        cboBaudrate.Items.Add(600)
        cboBaudrate.Items.Add(1200)
        cboBaudrate.Items.Add(2400)
        cboBaudrate.Items.Add(4800)
        cboBaudrate.Items.Add(9600)
        cboBaudrate.Items.Add(14400)
        cboBaudrate.Items.Add(19200)
        cboBaudrate.Items.Add(28800)
        cboBaudrate.Items.Add(38400)
        cboBaudrate.Items.Add(56000)
        cboBaudrate.Items.Add(57600)
        cboBaudrate.Items.Add(115200)
        cboParity.Items.Add("Even")
        cboParity.Items.Add("Odd")
        cboParity.Items.Add("None")
        cboParity.Items.Add("Mark")
        cboParity.Items.Add("Space")
        cboFormat.Items.Add(5)
        cboFormat.Items.Add(6)
        cboFormat.Items.Add(7)
        cboFormat.Items.Add(8)
        cboStopbit.Items.Add(1)
        cboStopbit.Items.Add(2)

        ' Setting Sorted after adding still sorts the list, so with "COM3" and "COM1" the default
        ' becomes "COM1". The sort compares strings, so "COM10" comes before "COM2".
        cboPort.Sorted = True
        cboPort.Text = cboPort.Items(0) 'Setup click for first port as default port
        cboBaudrate.Text = cboBaudrate.Items(8) 'Setup click for baudrate 19200
        cboParity.Text = cboParity.Items(2) 'Setup click for Non parity
        cboFormat.Text = cboFormat.Items(3) 'Setup click for 8 bit data format
        cboStopbit.Text = cboStopbit.Items(0) 'Setup click for 1 stopbit
        ' The integer is stored as the text "100", which the send routines read back through Val
        ' on every send.
        txtDelayTX.Text = 100 'Setup delay time
        txtDelayRX.Text = 10 'Setup delay time
    End Sub

#Region "Form Open and Close"
    ''' <summary>
    ''' Any failure in Set_Port_Default is reported as missing ports and loading continues.
    ''' Update_Setting and the disabling of controls still run, so the form opens in the
    ''' disconnected state either way.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Set_Port_Default()
        Catch ex As Exception
            MsgBox("No Serial Ports have been found", MsgBoxStyle.Information, "Info")
        End Try

        Update_Setting()

        lblStatus.Text = "   Status: Disconnected"

        'Group disabler
        txtIndex.Enabled = False
        txtPulse.Enabled = False
        itemLoadSettings.Enabled = True
        itemSaveSettings.Enabled = True
        itemDisconnect.Enabled = False
        itemClearBuffers.Enabled = False

        Disable_All_Checkboxes()
        Disable_All_Sliders()

        btnAllEnabled.Enabled = False
        btnAllDisabled.Enabled = False
        btnAllCentered.Enabled = False

        btnLoad.Enabled = False
        btnSave.Enabled = False
        btnOn.Enabled = False
        ' Off starts disabled here. FormClosing reads its Enabled state to decide whether a loop
        ' thread exists to abort.
        btnOff.Enabled = False

        'Disable cross thread call checking
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>
    ''' Stops any running loop thread, then shuts the port if it is open, so closing the window
    ''' leaves neither a thread nor an open port behind.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A running servo loop is stopped as Off stops it, so it does not outlive the window.
        If btnOff.Enabled Then ExtThread.Abort()
        'If user terminate program, close serial port before killing the program
        If SerialPort1.IsOpen = True Then
            ' Both buffers are emptied before Close, so queued outgoing servo commands are dropped
            ' rather than sent while the program exits.
            SerialPort1.DiscardOutBuffer()
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
        End If
    End Sub
#End Region

End Class
