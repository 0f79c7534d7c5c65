Imports System.Linq
Imports System.Reflection
Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches frmMain the way a user does and reads back what it shows, what the controller
''' stand-in printed ($SERVO_LOG) and what was written to files.
''' </summary>
Friend Module Driver

    Friend ReadOnly Port As String = Environment.GetEnvironmentVariable("SERVO_PORT")

    Friend Function Open() As frmMain
        Dim form As New frmMain()
        form.Show()
        Return form
    End Function

    Friend Function Connected(Optional ByVal delayTX As String = "100") As frmMain
        Dim form As frmMain = Open()
        Find(form, "txtDelayTX").Text = delayTX
        Assert.Null(Answer(Sub() Item(form, "itemConnect").PerformClick()))
        Return form
    End Function

    Friend Function Find(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function

    Friend Function Item(ByVal form As Form, ByVal name As String) As ToolStripItem
        For Each menu As ToolStripMenuItem In form.MainMenuStrip.Items
            If menu.DropDownItems.ContainsKey(name) Then Return menu.DropDownItems(name)
        Next
        Return Nothing
    End Function

    Friend Function Status(ByVal form As Form, ByVal name As String) As String
        Return CType(Find(form, "StatusStrip1"), StatusStrip).Items(name).Text
    End Function

    Friend Function SerialPort(ByVal form As frmMain) As IO.Ports.SerialPort
        Return GetType(frmMain).GetProperty("SerialPort1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>Moves a slider as a drag or a click on it does: a new value, then its Scroll event.</summary>
    Friend Sub Scroll(ByVal slider As TrackBar, ByVal value As Integer)
        slider.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slider, {EventArgs.Empty})
    End Sub

    Friend Function Sliders(ByVal form As Form) As Integer()
        Return Enumerable.Range(1, 8).Select(Function(i) CType(Find(form, "Slider" & i), TrackBar).Value).ToArray()
    End Function

    Friend Function ControllerLines() As String()
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("SERVO_LOG"))
    End Function

    ''' <summary>The lines the controller prints from now on, once there are at least count of them.</summary>
    Friend Function ControllerPrints(ByVal count As Integer, ByVal action As Action) As String()
        Dim before As Integer = ControllerLines().Length
        action()
        WaitFor(Function() ControllerLines().Length >= before + count)
        Return ControllerLines().Skip(before).ToArray()
    End Function

    Friend Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(15)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Friend Function NewFileName() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
    End Function

    ''' <summary>
    ''' Answers the modal windows while action runs, as a user would: types fileName into a file
    ''' dialog and presses Save or Open, until a message box opens, which it reads and closes.
    ''' Returns the message box's text.
    ''' </summary>
    Friend Function Answer(ByVal action As Action, Optional ByVal fileName As String = Nothing) As String
        Dim message As String = Nothing
        Dim ticker As New Timer With {.Interval = 200}
        AddHandler ticker.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) Not TypeOf f Is frmMain)
                If dialog Is Nothing Then Return
                Dim textField As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If textField IsNot Nothing Then
                    ticker.Stop()
                    message = textField.GetValue(dialog)
                    dialog.Close()
                Else
                    Dim controls As Control() = dialog.Controls.Cast(Of Control).ToArray()
                    controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                    controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                End If
            End Sub
        ticker.Start()
        action()
        ticker.Dispose()
        Return message
    End Function

End Module
