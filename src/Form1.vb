Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Serial data arrives on a worker thread and is parsed into R, G and B there; Timer1 reads those
''' fields on the UI thread.
''' </summary>
Public Class Form1

    'More global variables
    Private _msg As String
    Private R As String
    Private G As String
    Private B As String
    Private iR As String
    Private iG As String
    Private iB As String
    Private indata As String
    Private IsConnected As Boolean


    ' Form load procedure: Get the list of available COM ports and enter them into ComboBox
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Get all available ports and add them to ComboBox
        For Each port As String In SerialPort.GetPortNames()
            Ports.Items.Add(port)
        Next
        'Make first item in ComboBox the selected one
        If (Ports.Items.Count > 0) Then Ports.SelectedIndex = 0
        'Set up default settings
        IsConnected = False
        Status.Text = "Disconnected"
        Status.BackColor = Color.MistyRose
        Button1.Enabled = True
        Button2.Enabled = False
    End Sub


    'BUTTON DISCONNECT: If connected properly, just close COM port and update statuses
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If SerialPort1.IsOpen Then
            Try
                SerialPort1.Close()
            Catch ex As Exception
                ' Show any errors that ports throws
                MsgBox(ex.Message)
            End Try

            ' The status is reset even when Close threw.
            IsConnected = False
            Status.Text = "Disconnected"
            Status.BackColor = Color.MistyRose
            Button1.Enabled = True
            Button2.Enabled = False
        End If
    End Sub


    'BUTTON CONNECT: If disconnected, just open COM port stored in ComboBox & update statuses
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Not SerialPort1.IsOpen Then
            Try
                SerialPort1.PortName = Ports.SelectedItem
                SerialPort1.Open()
            Catch ex As Exception
                ' Show any errors that ports throws, and stay disconnected
                MsgBox(ex.Message)
                Exit Sub
            End Try
            IsConnected = True
            Status.Text = "Connected"
            Status.BackColor = Color.LightGreen
            Button1.Enabled = False
            Button2.Enabled = True
        End If

    End Sub

    'DISPLAY DATA: If data arrives through the port
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try

            Dim Dataindicator As Integer 'a marker to find first location of "R="
            Dim newdata As String = "" 'temp variable

            newdata = SerialPort1.ReadExisting()  'capture existing input

            ' ReadExisting may return only part of a frame, so pieces build up in indata until a
            ' full frame is present.
            indata = indata & newdata  'append to global variable 'indata' 

            ' If "R=" is absent, InStr returns 0 and the buffer is kept until a frame follows.
            Dataindicator = InStr(indata, "R=")  ' Find beginning of data stream starting with R=

            ' InStr is 1-based and Substring is 0-based. With indata = "R=123 G=456 B=789...",
            ' Dataindicator is 1, and the digits start at 2, 8 and 14. indata is cleared only
            ' after a parse.
            If Dataindicator > 0 AndAlso indata.Length > Dataindicator + 18 Then  ' Ensure that the length of complete data stream has been received

                R = indata.Substring(Dataindicator + 1, 3)
                G = indata.Substring(Dataindicator + 7, 3)
                B = indata.Substring(Dataindicator + 13, 3)
                indata = "" 'clear data buffer so that we're ready for the next incoming data
            End If

            _msg = newdata     ' save incoming bytes from port; DisplayData hands them to the other thread
            _msg = _msg.Replace(vbCr, "")  'In order to display a message, we can't have a CR in it
            DisplayData(_msg)
        Catch ex As Exception

        End Try

    End Sub

    'Delegates and controllers. This starts the process of putting data to screen
    <STAThread()> Private Sub DisplayData(ByVal msg As String)
        ' The controls may only be touched on the UI thread, so the append is marshalled there,
        ' with the text it is to show.
        DisplayWindow.BeginInvoke(New Action(Of String)(AddressOf DoDisplay), msg)
    End Sub

    'Invoke control. This is where the data actually gets put to the screen
    Private Sub DoDisplay(ByVal msg As String)
        DisplayWindow.AppendText(msg)
        DisplayWindow.ScrollToCaret()
    End Sub

    'EVERY TIMER TICK: Display latest data & process
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RL.Text = R
        GL.Text = G
        BL.Text = B
        Try
            ' A value or multiplier that is not a number leaves the final values and the swatch as
            ' they were.
            iR = CInt(R) * CInt(RM.Text)
            iG = CInt(G) * CInt(GM.Text)
            iB = CInt(B) * CInt(BM.Text)
            RF.Text = iR
            GF.Text = iG
            BF.Text = iB
            ' Above 255 (for example 200 × 2 = 400) the swatch shows the channel at its full 255.
            Label6.BackColor = Color.FromArgb(Math.Min(CInt(iR), 255), Math.Min(CInt(iG), 255), Math.Min(CInt(iB), 255))
        Catch ex As Exception

        End Try
    End Sub

    'Open link to Sunrom website
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.sunrom.com/p-1049.html")
    End Sub
End Class
