Imports System.Collections.Concurrent
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' One test's run of the program: the gauge stand-in started on a free loopback port and fed
''' through its standard input, and Form1 shown as the program shows it, driven through its
''' controls. The DLL stand-in is loaded by Form1's Declare statements, as in the program.
''' </summary>
Friend NotInheritable Class GaugeSession
    Implements IDisposable

    Public ReadOnly Form As New Form1()
    Public ReadOnly Port As Integer = FreePort()
    Private ReadOnly Gauge As Process
    Private ReadOnly Output As New BlockingCollection(Of String)

    Public Sub New()
        Dim Info As New ProcessStartInfo("python3", "-u gauge.py " & Port) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True,
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        Gauge = Process.Start(Info)
        AddHandler Gauge.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Output.Add(e.Data)
        Gauge.BeginOutputReadLine()
        Expect("listening on 127.0.0.1:" & Port)
        Form.Show()
        Control(Of TextBox)("TextBox2").Text = Port.ToString
    End Sub

    ' Form1 reads the port as a Short, so the port is looked for below 32768.
    Private Shared Function FreePort() As Integer
        For Candidate = 20000 To 32000
            Dim Listener As New TcpListener(IPAddress.Loopback, Candidate)
            Try
                Listener.Start()
                Listener.Stop()
                Return Candidate
            Catch ex As SocketException
            End Try
        Next
        Throw New InvalidOperationException("no free port")
    End Function

    ''' <summary>A line typed at the gauge's operator input.</summary>
    Public Sub Operate(Line As String)
        Gauge.StandardInput.WriteLine(Line)
        Gauge.StandardInput.Flush()
    End Sub

    ''' <summary>Waits for the gauge to print Line ("connected", "disconnected").</summary>
    Public Sub Expect(Line As String)
        Dim Got As String = Nothing
        Do
            Assert.True(Output.TryTake(Got, 5000), "the gauge did not print " & Line)
        Loop Until Got = Line
    End Sub

    Public Function Control(Of T As Control)(Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    Public Function Text(Name As String) As String
        Return Control(Of Control)(Name).Text
    End Function

    Public Sub Click(Name As String)
        Control(Of Button)(Name).PerformClick()
    End Sub

    ''' <summary>Runs the message loop, and so Timer1, until Condition holds or Milliseconds pass.</summary>
    Public Function Pump(Condition As Func(Of Boolean), Optional Milliseconds As Integer = 5000) As Boolean
        Dim Deadline = Date.Now.AddMilliseconds(Milliseconds)
        Do Until Condition() OrElse Date.Now > Deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return Condition()
    End Function

    Public Sub Connect()
        Click("Start_Stop")
        Expect("connected")
    End Sub

    ''' <summary>Clicks a button that Form1 answers with a MsgBox; closes it and returns its text.</summary>
    Public Function ClickRefused(Name As String) As String
        Dim Message As String = Nothing
        Dim Closer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Closer.Tick,
            Sub()
                For Each Open As Form In Application.OpenForms
                    If Open IsNot Form Then
                        Message = CStr(Open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Open))
                        Closer.Stop()
                        Open.Close()
                        Exit For
                    End If
                Next
            End Sub
        Closer.Start()
        Try
            Click(Name)
        Finally
            Closer.Dispose()
        End Try
        Return Message
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        Gauge.Kill()
        Gauge.Dispose()
    End Sub

End Class
