' Lets the user keep the serial-port fields and the two delay values in a plain text file, and
' keeps the form's controls in step with whether SerialPort1 is open. Save_Settings writes seven
' lines in the same order that Load_Settings reads them back: port, baud rate, parity, format,
' stop bits, TX delay, RX delay. The Setting field and the status bar label are rebuilt from the
' five RS232 combo boxes whenever one of them changes and after each connect attempt.
' itemConnect_Click calls comm_Open first and then chooses the connected or disconnected layout
' only from SerialPort1.IsOpen afterwards.
Option Explicit On
Imports System.IO.Ports
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "---INTERNAL MEMBER DECLARATIONS---"

#Region "  Load/Save Functions"

    ''' <summary>
    ''' Reads every line of the chosen file into a list and then copies the first seven, in the
    ''' order Save_Settings writes them, into the RS232 combo boxes and the delay text boxes;
    ''' cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub Load_Settings()
        Dim myOpenDialog As New System.Windows.Forms.OpenFileDialog
        If myOpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim r As StreamReader = New StreamReader(myOpenDialog.FileName)
            Dim line As String = ""
            Dim items As New ArrayList
            ' line starts as an empty string so the loop runs at least once; ReadLine returns
            ' Nothing only at end of file, so blank lines are kept as empty items and count toward
            ' the seven.
            While Not line Is Nothing
                line = r.ReadLine()
                If Not line Is Nothing Then
                    items.Add(line)
                End If
            End While
            r.Close()
            ' A file of fewer than seven lines changes none of the fields. Lines beyond the seventh
            ' are ignored.
            If items.Count < 7 Then
                MsgBox("Data reading error", vbCritical)
                Exit Sub
            End If
            ' Each value goes in unchecked, so a combo box can end up showing text that is not one
            ' of its list items.
            cboPort.Text = items(0)
            cboBaudrate.Text = items(1)
            cboParity.Text = items(2)
            cboFormat.Text = items(3)
            cboStopbit.Text = items(4)
            txtDelayTX.Text = items(5)
            txtDelayRX.Text = items(6)
        End If
    End Sub

    ''' <summary>
    ''' settings(6) declares seven elements, indexes 0 to 6, one for each line that Load_Settings
    ''' expects.
    ''' </summary>
    Private Sub Save_Settings()
        Dim settings(6) As String
        settings(0) = cboPort.Text
        settings(1) = cboBaudrate.Text
        settings(2) = cboParity.Text
        settings(3) = cboFormat.Text
        settings(4) = cboStopbit.Text
        settings(5) = txtDelayTX.Text
        settings(6) = txtDelayRX.Text
        Dim mySaveDialog As New System.Windows.Forms.SaveFileDialog
        ' If the dialog is cancelled, the values gathered above are discarded and no file is
        ' written.
        If mySaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' The writer overwrites any existing file with one value per line; an error while
                ' opening or writing is shown in a message box instead of being raised.
                Using w As StreamWriter = New StreamWriter(mySaveDialog.FileName)
                    For i As Integer = 0 To settings.Length - 1
                        w.WriteLine(settings(i))
                    Next
                    w.Close()
                End Using
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Joins only the five serial fields with commas, for example "COM1,9600,None,8,1", leaving out
    ''' the delays, and shows the result in the status bar.
    ''' </summary>
    Private Sub Update_Setting()
        Setting = cboPort.Text & "," & cboBaudrate.Text & "," & cboParity.Text & "," & cboFormat.Text & "," & cboStopbit.Text
        lblSetting.Text = "RS232 Setting: " & Setting
    End Sub

#End Region

    ''''''''''''''''''''''''''''''''''''''''''
    'This function is used to calculate the servo position
    ''''''''''''''''''''''''''''''''''''''''''
    Private Sub Servo_Position()
        ' txtPulse.Text is converted implicitly to a number, so it must hold numeric text; each
        ' pulse step away from Center_Pulse counts as 9 degrees, for example Center_Pulse 150 and
        ' a pulse of 140 give (150 - 140) * 9 = 90.
        Servo_pos = (Center_Pulse - txtPulse.Text) * 9
        lblPosition.Text = "    Servo " & Index & " position = " & Servo_pos & "°"

        ' The sign picks the label: a pulse below Center_Pulse gives a positive angle and "Right",
        ' equal gives "Center", and above gives "Left".
        If Servo_pos > 0 Then
            lblDirection.Text = "   Right"
        ElseIf Servo_pos = 0 Then
            lblDirection.Text = "   Center"
        ElseIf Servo_pos < 0 Then
            lblDirection.Text = "   Left"
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''
    'This function allow to detect if there is text displayed in the RX textbox
    ''''''''''''''''''''''''''''''''''''''''''
    Private Sub rtbDisplay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDisplay.TextChanged
        ' The clear-buffers menu item is available only while the receive display holds some text.
        If rtbDisplay.Text <> "" Then
            itemClearBuffers.Enabled = True
        Else
            itemClearBuffers.Enabled = False
        End If
    End Sub

    Private Sub Enable_All_Comboboxes()
        ' Only direct children of boxRS232 are visited, so a combo box placed inside a nested
        ' container in the group is not changed.
        For Each item As Control In boxRS232.Controls
            If TypeOf item Is ComboBox Then
                item.Enabled = True
            End If
        Next
    End Sub

    Private Sub Disable_All_Comboboxes()
        For Each item As Control In boxRS232.Controls
            If TypeOf item Is ComboBox Then
                item.Enabled = False
            End If
        Next
    End Sub

    Private Sub cboPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPort.SelectedIndexChanged
        Update_Setting()
    End Sub

    Private Sub cboBaudrate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBaudrate.SelectedIndexChanged
        Update_Setting()
    End Sub

    Private Sub cboParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboParity.SelectedIndexChanged
        Update_Setting()
    End Sub

    Private Sub cboFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFormat.SelectedIndexChanged
        Update_Setting()
    End Sub

    Private Sub cboStopbit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStopbit.SelectedIndexChanged
        Update_Setting()
    End Sub

    ''' <summary>
    ''' As with the combo box helpers, only CheckBox controls that sit directly in boxController are
    ''' affected.
    ''' </summary>
    Private Sub Enable_All_Checkboxes()
        For Each item As Control In boxController.Controls
            If TypeOf item Is CheckBox Then
                item.Enabled = True
            End If
        Next
    End Sub

    Private Sub Disable_All_Checkboxes()
        For Each item As Control In boxController.Controls
            If TypeOf item Is CheckBox Then
                item.Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Setting Checked raises CheckedChanged when the value actually changes, so any of chkBox1 to
    ''' chkBox8 in this group also enables or disables its slider through the handlers below.
    ''' </summary>
    Private Sub Check_All_Checkboxes()
        For Each item As Control In boxController.Controls
            If TypeOf item Is CheckBox Then
                DirectCast(item, CheckBox).Checked = True
            End If
        Next
    End Sub

    Private Sub UnCheck_All_Checkboxes()
        For Each item As Control In boxController.Controls
            If TypeOf item Is CheckBox Then
                DirectCast(item, CheckBox).Checked = False
            End If
        Next
    End Sub

    Private Sub chkBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox1.CheckedChanged
        ' Each slider is usable only while its own check box is ticked, so a disabled check box
        ' still leaves its slider in whatever state it had.
        If chkBox1.Checked Then
            Slider1.Enabled = True
        Else
            Slider1.Enabled = False
        End If
    End Sub

    Private Sub chkBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox2.CheckedChanged
        If chkBox2.Checked Then
            Slider2.Enabled = True
        Else
            Slider2.Enabled = False
        End If
    End Sub

    Private Sub chkBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox3.CheckedChanged
        If chkBox3.Checked Then
            Slider3.Enabled = True
        Else
            Slider3.Enabled = False
        End If
    End Sub

    Private Sub chkBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox4.CheckedChanged
        If chkBox4.Checked Then
            Slider4.Enabled = True
        Else
            Slider4.Enabled = False
        End If
    End Sub

    Private Sub chkBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox5.CheckedChanged
        If chkBox5.Checked Then
            Slider5.Enabled = True
        Else
            Slider5.Enabled = False
        End If
    End Sub

    Private Sub chkBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox6.CheckedChanged
        If chkBox6.Checked Then
            Slider6.Enabled = True
        Else
            Slider6.Enabled = False
        End If
    End Sub

    Private Sub chkBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox7.CheckedChanged
        If chkBox7.Checked Then
            Slider7.Enabled = True
        Else
            Slider7.Enabled = False
        End If
    End Sub

    Private Sub chkBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBox8.CheckedChanged
        If chkBox8.Checked Then
            Slider8.Enabled = True
        Else
            Slider8.Enabled = False
        End If
    End Sub

    Private Sub itemLoadSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemLoadSettings.Click
        Load_Settings()
    End Sub

    Private Sub itemSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSaveSettings.Click
        Save_Settings()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''
    'This will close the RS232 port if it is opened and close the application
    ''''''''''''''''''''''''''''''''''''''''''
    Private Sub itemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemExit.Click
        ' Pending data in both buffers is dropped before the port is closed, so nothing queued is
        ' sent on exit.
        If (SerialPort1.IsOpen) Then
            SerialPort1.DiscardOutBuffer()
            SerialPort1.DiscardInBuffer()
            SerialPort1.Close()
        End If
        Me.Close()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''
    'This will open the RS232 port with the user settings
    ''''''''''''''''''''''''''''''''''''''''''
    Private Sub itemConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemConnect.Click
        ' The branch below depends only on IsOpen after this call, so a failed open leaves the
        ' form in its disconnected layout.
        comm_Open()
        If (SerialPort1.IsOpen) Then
            'System firmware changes
            txtIndex.Enabled = True
            txtPulse.Enabled = True

            ' While connected the delay boxes are locked and given the form's background colour so
            ' they look read-only; the disconnected branch turns them white again.
            txtDelayTX.Enabled = False
            txtDelayTX.BackColor = Me.BackColor
            txtDelayRX.Enabled = False
            txtDelayRX.BackColor = Me.BackColor

            'Menu ToolStrip control changes
            itemLoadSettings.Enabled = False
            ' Loading or saving settings is blocked while the port is open, which stops a loaded
            ' file from changing the port fields under an open connection.
            itemSaveSettings.Enabled = False
            itemConnect.Enabled = False
            itemDisconnect.Enabled = True

            'Comboboxes inside the RS232 option group will be disabled while the serial port is opened
            Disable_All_Comboboxes()

            'Checkboxes inside the Controller servo group will be enabled when the serial port is opened
            Enable_All_Checkboxes()

            'The following buttons in the controller servo group will be enabled when the serial port is opened
            btnAllEnabled.Enabled = True
            btnAllDisabled.Enabled = True
            btnAllCentered.Enabled = True
            btnLoad.Enabled = True
            btnSave.Enabled = True
            btnOn.Enabled = True

            'Displaying the serial port setting in the Status bar
            Setting = cboPort.Text & "," & cboBaudrate.Text & "," & cboParity.Text & "," & cboFormat.Text & "," & cboStopbit.Text
            lblSetting.Text = "RS232 Setting: " & Setting

            'Displaying the serial port Status in Status bar
            lblStatus.Text = "   Status: CONNECTED"
        Else

            'System firmware changes
            txtIndex.Enabled = False
            ' Disconnected layout: the reverse of the connected branch, with the firmware fields
            ' and servo buttons off and the RS232 and delay fields editable again.
            txtPulse.Enabled = False

            txtDelayTX.Enabled = True
            txtDelayTX.BackColor = Color.White
            txtDelayRX.Enabled = True
            txtDelayRX.BackColor = Color.White

            'Menu ToolStrip control changes
            itemLoadSettings.Enabled = True
            itemSaveSettings.Enabled = True
            itemConnect.Enabled = True
            itemDisconnect.Enabled = False

            'Comboboxes inside the RS232 option group will be enabled when the serial port is closed
            Enable_All_Comboboxes()

            'Checkboxes inside the Controller servo group will be disabled when the serial port is closed
            Disable_All_Checkboxes()

            'The following buttons in the controller servo group will be disabled when the serial port is closed
            btnAllEnabled.Enabled = False
            btnAllDisabled.Enabled = False
            btnAllCentered.Enabled = False
            btnLoad.Enabled = False
            btnSave.Enabled = False
            btnOn.Enabled = False

            'Displaying the serial port setting and the Status bar
            Setting = cboPort.Text & "," & cboBaudrate.Text & "," & cboParity.Text & "," & cboFormat.Text & "," & cboStopbit.Text
            lblSetting.Text = "RS232 Setting: " & Setting

            'Displaying the serial port status in Status Bar
            lblStatus.Text = "   Status: Disconnected"
        End If
    End Sub
#End Region

End Class
