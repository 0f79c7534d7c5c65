Imports System.IO.Ports
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'serial port parameters

    Public Delegate Sub myDelegate() 'for crossthreading purposes

    'open serial port function
    Private Function comm_Open() As Boolean
        Try
            SerialPort1.PortName = cboPort.Text
            SerialPort1.BaudRate = cboBaudrate.Text
            ' Text matching none of these leaves the previous parity in place.
            If cboParity.Text = "Even" Then
                SerialPort1.Parity = Parity.Even
            ElseIf cboParity.Text = "Odd" Then
                SerialPort1.Parity = Parity.Odd
            ElseIf cboParity.Text = "None" Then
                SerialPort1.Parity = Parity.None
            ElseIf cboParity.Text = "Mark" Then
                SerialPort1.Parity = Parity.Mark
            ElseIf cboParity.Text = "Space" Then
                SerialPort1.Parity = Parity.Space
            End If
            SerialPort1.DataBits = cboFormat.Text
            SerialPort1.StopBits = cboStopbit.Text
            ' Example: an RX delay of 50 gives a read timeout of 100 ms.
            SerialPort1.ReadTimeout = Val(txtDelayRX.Text) * 2 'to prevent data loss

            ' Open throws on a port that is already open, so close it first to reapply the
            ' settings.
            If SerialPort1.IsOpen Then SerialPort1.Close()
            SerialPort1.Open()
            Return True
        Catch ex As Exception
            MsgBox(cboPort.Text & " Port access denied", MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    'write bytes subroutine
    Public Sub RS232_SendData_Int(ByVal message As String)
        Dim Txt As [Byte]() = {0, 0}
        ' The value must fit 0 to 255. Otherwise the conversion to Byte throws here, before the
        ' Try, and the exception goes to the caller.
        Txt(1) = Val(message)

        'write data to serial port
        Try
            ' Each call sends one byte, Txt(1), so an index and a position reach the controller as
            ' two separate one-byte writes.
            SerialPort1.Write(Txt, 1, 1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
        End Try
    End Sub


    'Receive data loop
    'this function is executed automatically by events. The frequency of occurance will be affected by read timeout & delay
    Private Sub DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' DataReceived runs on a worker thread. Invoke runs updateRTB on the UI thread and waits
        ' for it to finish.
        rtbDisplay.Invoke(New myDelegate(AddressOf updateRTB))
    End Sub

    Public Sub updateRTB()
        Try
            With rtbDisplay
                .SelectionColor = Color.Blue
                .AppendText("RX :  " & vbTab)
                For i = 1 To 2
                    ' Each event reads exactly two bytes. ReadByte blocks up to ReadTimeout, and a
                    ' timeout lands in the Catch.
                    .AppendText(SerialPort1.ReadByte() & "  ")
                    Thread.Sleep(Val(txtDelayRX.Text))
                Next
                .AppendText(vbCr & vbCr)
                .ScrollToCaret()
            End With
        Catch ex As Exception
            MsgBox("Data reading error", MsgBoxStyle.Critical)
            SerialPort1.DiscardInBuffer()
        End Try
    End Sub

    'delay function to ease synchronization
    Private Sub Delay()
        Timer1.Enabled = True
        ' A timer takes no interval below 1 ms, so an empty or zero TX delay sets 1.
        Timer1.Interval = Math.Max(1, Val(txtDelayTX.Text))
        Timer1.Start()
        Thread.Sleep(Val(txtDelayTX.Text))
        ' Runs queued window messages once, so button clicks get through between passes over the
        ' sliders.
        Application.DoEvents()
        Timer1.Enabled = False
    End Sub

    'loop function
    Private Sub Servos_Loop_On()
        'disable GUI buttons
        itemDisconnect.Enabled = False
        Disable_All_Sliders()
        UnCheck_All_Checkboxes()
        Disable_All_Checkboxes()
        btnAllEnabled.Enabled = False
        btnAllDisabled.Enabled = False
        btnAllCentered.Enabled = False
        btnLoad.Enabled = False
        btnSave.Enabled = False
        btnOn.Enabled = False
        btnOff.Enabled = True

        'clear display
        rtbDisplay.Clear()
        With rtbDisplay
            .SelectionColor = Color.DimGray
            .AppendText("...starting loop" & vbCr & vbCr)
            .ScrollToCaret()
        End With

        ' This loop has no exit condition. The form keeps handling clicks only through the
        ' DoEvents call in Delay.
        Do
            'KEEP ALL SERVOS ON LOOP
            'send to servo shield
            Dim objCtrl As Control
            For Each objCtrl In boxController.Controls
                If TypeOf objCtrl Is TrackBar Then
                    CType(objCtrl, TrackBar).Value = CType(objCtrl, TrackBar).Value 'a little deceiving, but works somehow! It forces the position of trackbar to refresh
                    ' Sends the slider's Tag first, then its position. The controller relies on
                    ' this index-then-position pairing, so the order must not change.
                    RS232_SendData_Int(objCtrl.Tag)
                    Thread.Sleep(Val(txtDelayTX.Text))
                    RS232_SendData_Int(CType(objCtrl, TrackBar).Value)
                    Thread.Sleep(Val(txtDelayTX.Text))
                    txtIndex.Clear()
                    txtPulse.Clear()
                    tltSliderValue.SetToolTip(objCtrl, CType(objCtrl, TrackBar).Value)
                End If
            Next
            Delay()
            ' Drops any bytes still waiting to be sent before the next pass starts.
            SerialPort1.DiscardOutBuffer() 'clear out buffer
        Loop
    End Sub
End Class
