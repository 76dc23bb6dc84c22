' The jobs of Form1, run on the form as the program creates it, with stubs/sensor as the device.
' The tests share one class, so that xunit runs them one at a time.
Public Class FormTests
    Implements IDisposable

    Private Const Port As String = "/dev/ttyUSB9"
    Private Const NonPublic = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
    Private ReadOnly _sensor As Process
    Private ReadOnly _form As Form

    Public Sub New()
        ' The device is started through sh with the port path; its standard input is redirected so
        ' Send can feed it lines and closing that input ends it.
        _sensor = Process.Start(New ProcessStartInfo("sh", "sensor " & Port) With {
            .UseShellExecute = False, .RedirectStandardInput = True,
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
        ' The form fills its port list when it is created, so the device file must exist first or
        ' the port-list test would not find it.
        WaitFor(Function() IO.File.Exists(Port))
        ' As My.Application.Run does: OnCreateMainForm gives the main form, which is then shown.
        Dim app = Activator.CreateInstance(GetType(Color_Sensor_Display.Form1).Assembly.GetType("Color_Sensor_Display.My.MyApplication"), True)
        ' OnCreateMainForm and MainForm are not public, so both are reached by reflection with the
        ' NonPublic flags.
        app.GetType().GetMethod("OnCreateMainForm", NonPublic).Invoke(app, Nothing)
        _form = app.GetType().GetProperty("MainForm", NonPublic).GetValue(app)
        _form.Show()
    End Sub

    ''' <summary>
    ''' Closing the sensor's input ends the device, and the wait is bounded at five seconds so a
    ''' hung device cannot stall the run.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Close()
        _form.Dispose()
        _sensor.StandardInput.Close()
        _sensor.WaitForExit(5000)
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' The search takes in nested containers and takes the first match; with no match indexing
        ' throws, and the Control is converted to T at run time, so a wrong type throws
        ' InvalidCastException.
        Return _form.Controls.Find(name, True)(0)
    End Function

    ' Pumps the form's messages, as Timer1 and the marshalled display need, until the condition holds.
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        ' After ten seconds the condition is given up and a TimeoutException fails the test; the
        ' short sleep keeps the loop from spinning.
        Dim deadline = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Timer1 sets RL first on every tick, whatever follows.
    Private Sub WaitForTick()
        ' Any text other than this marker after the wait proves at least one tick has run.
        Find(Of Label)("RL").Text = "tick"
        WaitFor(Function() Find(Of Label)("RL").Text <> "tick")
    End Sub

    Private Sub Connect()
        Find(Of ComboBox)("Ports").SelectedItem = Port
        Find(Of Button)("Button1").PerformClick()
    End Sub

    Private Sub Send(line As String)
        _sensor.StandardInput.WriteLine(line)
        _sensor.StandardInput.Flush()
    End Sub

    Private Sub AssertStatus(connected As Boolean)
        Assert.Equal(If(connected, "Connected", "Disconnected"), Find(Of Label)("Status").Text)
        Assert.Equal(If(connected, Color.LightGreen, Color.MistyRose), Find(Of Label)("Status").BackColor)
        ' Button1 is enabled only while disconnected and Button2 only while connected.
        Assert.Equal(Not connected, Find(Of Button)("Button1").Enabled)
        Assert.Equal(connected, Find(Of Button)("Button2").Enabled)
    End Sub

    <Fact>
    Public Sub StartListsThePortsAndShowsDisconnected()
        Dim ports = Find(Of ComboBox)("Ports")
        Assert.Equal("Color Sensor Data Display", _form.Text)
        ' The list holds the same names, in the same order, that GetPortNames gives, and the first
        ' one is selected.
        Assert.Equal(IO.Ports.SerialPort.GetPortNames(), ports.Items.Cast(Of String)())
        Assert.Contains(Port, ports.Items.Cast(Of String)())
        Assert.Equal(0, ports.SelectedIndex)
        AssertStatus(False)
    End Sub

    <Fact>
    Public Sub ConnectThenDisconnect()
        Connect()
        AssertStatus(True)
        Find(Of Button)("Button2").PerformClick()
        AssertStatus(False)
    End Sub

    <Fact>
    Public Sub FramesShowWithoutCarriageReturnAndAreParsedOnceMoreTextFollowsAndNoiseIsNot()
        Dim display = Find(Of RichTextBox)("DisplayWindow"), noise = "noise on the line, no marker"
        Connect()
        Send(noise)
        ' The display shows the noise exactly, so the line ending sent after it is not shown.
        WaitFor(Function() display.Text = noise)
        Send("120 45 200")
        ' The frame 120 45 200 is shown as R=120 G=045 B=200, each value padded to three digits
        ' and followed by a line feed.
        WaitFor(Function() display.Text = noise & "R=120 G=045 B=200" & vbLf)
        WaitForTick()
        ' After one frame and a tick the red label is still empty, so a frame is parsed only once
        ' more text follows it, which the second send gives.
        Assert.Equal("", Find(Of Label)("RL").Text)
        Send("120 45 200")
        WaitFor(Function() Find(Of Label)("RL").Text = "120")
        Assert.Equal("045", Find(Of Label)("GL").Text)
        Assert.Equal("200", Find(Of Label)("BL").Text)
        Assert.DoesNotContain(vbCr, display.Text)
    End Sub

    <Fact>
    Public Sub MultipliersGiveFinalValuesAndSwatchWhichIsFullAbove255AndKeptWhileAMultiplierIsEmpty()
        Find(Of TextBox)("RM").Text = "2"
        Connect()
        Send("120 45 200")
        Send("120 45 200")
        ' With a red multiplier of 2, 120 becomes 240, while green and blue stay at 45 and 200.
        WaitFor(Function() Find(Of TextBox)("RF").Text = "240")
        Assert.Equal("45", Find(Of TextBox)("GF").Text)
        Assert.Equal("200", Find(Of TextBox)("BF").Text)
        Assert.Equal(Color.FromArgb(240, 45, 200), Find(Of Label)("Label6").BackColor)
        Find(Of TextBox)("RM").Text = ""
        ' While the multiplier is empty, a tick leaves the last final value and swatch in place.
        WaitForTick()
        Assert.Equal("240", Find(Of TextBox)("RF").Text)
        Find(Of TextBox)("RM").Text = "3"
        WaitFor(Function() Find(Of TextBox)("RF").Text = "360")
        ' With 3, red becomes 360, and the swatch takes 255 for it since a colour channel cannot
        ' exceed that.
        Assert.Equal(Color.FromArgb(255, 45, 200), Find(Of Label)("Label6").BackColor)
    End Sub

    <Fact>
    Public Sub ConnectToAPortThatIsGoneShowsWhyAndStaysDisconnected()
        _sensor.StandardInput.Close()
        ' The port is gone only once the device file has vanished.
        WaitFor(Function() Not IO.File.Exists(Port))
        Dim shown = 0
        ' The message box runs a loop of its own, in which this timer closes it.
        Using closer As New Timer With {.Interval = 50, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        ' The open forms are copied first because closing one
                                        ' changes the collection being enumerated.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot _form).ToList()
                                            shown += 1
                                            box.Close()
                                        Next
                                    End Sub
            ' The timer lives through Connect, so it can close the message box that blocks inside
            ' that call.
            Connect()
        End Using
        Assert.NotEqual(0, shown)
        AssertStatus(False)
    End Sub

    <Fact>
    Public Sub LinkOpensTheProductPageInTheBrowser()
        Dim script = IO.Path.GetTempFileName(), opened = script & ".url"
        IO.File.WriteAllText(script, "echo ""$1"" > " & opened)
        ' xdg-open runs the command in BROWSER with the address, so this script writes it to the
        ' file.
        Environment.SetEnvironmentVariable("BROWSER", "sh " & script)
        Dim link = Find(Of LinkLabel)("LinkLabel1")
        ' OnLinkClicked is protected, so it is invoked by reflection with the first link, raising
        ' LinkClicked as a click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        WaitFor(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened) <> "")
        ' echo ends the written text with a line feed.
        Assert.Equal("http://www.sunrom.com/p-1049.html" & vbLf, IO.File.ReadAllText(opened))
    End Sub
End Class
