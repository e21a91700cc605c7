Imports System.Linq
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test but the first opens a GaugeSession and drives Form1 only through its controls. It
''' waits on Timer1 with Pump, which runs the message loop until a condition holds or the time runs
''' out.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' The seven group boxes and CheckBox1 are hidden while disconnected and shown while connected,
    ''' so they are checked together.
    ''' </summary>
    Private Shared ReadOnly Groups As String() = {"GroupBox1", "GroupBox2", "GroupBox3", "GroupBox4", "GroupBox5", "GroupBox6", "GroupBox7", "CheckBox1"}

    ''' <summary>
    ''' Distinct collapses the eight Visible flags: {False} means all hidden, {True} all shown, and
    ''' two elements mean they disagree.
    ''' </summary>
    Private Shared Function Shown(Session As GaugeSession) As Boolean()
        Return Groups.Select(Function(Name) Session.Control(Of Control)(Name).Visible).Distinct().ToArray()
    End Function

    <Fact>
    Public Sub Start_OpensDisconnectedWithDefaults()
        ' Form1 is built without a gauge here, so only the state before any click is checked.
        Using Form As New Form1()
            Form.Show()
            Assert.Equal("Test DRALARA_ComGage_Control.DLL", Form.Text)
            Assert.Equal("127.0.0.1", Form.Controls("TextBox1").Text)
            Assert.Equal("2044", Form.Controls("TextBox2").Text)
            Assert.Equal("Start", Form.Controls("Start_Stop").Text)
            Assert.All(Groups, Sub(Name) Assert.False(Form.Controls(Name).Visible, Name))
        End Using
    End Sub

    <Fact>
    Public Sub Connect_RefusedHostOrPortKeepsTheForm_ElseShowsGroupsAndStartsTheLoop()
        Using Session As New GaugeSession()
            Session.Control(Of TextBox)("TextBox1").Text = "no such host"
            Assert.Equal("Wrong Hostname / IP-Address", Session.ClickRefused("Start_Stop"))
            Session.Control(Of TextBox)("TextBox1").Text = "127.0.0.1"
            Session.Control(Of TextBox)("TextBox2").Text = CStr(Session.Port + 1)
            Assert.Equal("Connection could not be created", Session.ClickRefused("Start_Stop"))
            ' 40000 does not fit the Short port that Control_Init takes.
            Session.Control(Of TextBox)("TextBox2").Text = "40000"
            Assert.Equal("Wrong TCP-Port", Session.ClickRefused("Start_Stop"))
            Assert.Equal("Start", Session.Text("Start_Stop"))
            Assert.Equal({False}, Shown(Session))

            Session.Control(Of TextBox)("TextBox2").Text = CStr(Session.Port)
            ' The stale entry lets the connect below be seen to empty ListBox1.
            Session.Control(Of ListBox)("ListBox1").Items.Add("old")
            Session.Connect()
            Assert.Equal("Stop", Session.Text("Start_Stop"))
            Assert.False(Session.Control(Of TextBox)("TextBox1").Enabled)
            Assert.False(Session.Control(Of TextBox)("TextBox2").Enabled)
            Assert.Equal({True}, Shown(Session))
            Assert.True(Session.Control(Of CheckBox)("CheckBox1").Checked)
            Assert.Empty(Session.Control(Of ListBox)("ListBox1").Items)
            ' Nothing has been triggered yet, so lbMeaval turning to "Error 1" shows that Timer1
            ' ticked after connecting.
            Assert.True(Session.Pump(Function() Session.Text("lbMeaval") = "Error 1"), "Timer1 does not tick")
        End Using
    End Sub

    <Fact>
    Public Sub Disconnect_StopAndClosingTheWindowCloseTheConnection()
        Using Session As New GaugeSession()
            Session.Connect()
            Session.Click("Start_Stop")
            Session.Expect("disconnected")
            Assert.Equal("Start", Session.Text("Start_Stop"))
            Assert.True(Session.Control(Of TextBox)("TextBox1").Enabled)
            Assert.Equal({False}, Shown(Session))

            Session.Connect()
            ' Closing the window without Stop must close the connection as well.
            Session.Form.Close()
            Session.Expect("disconnected")
        End Using
    End Sub

    <Fact>
    Public Sub ReadC1_ShowsWhatTheGaugeHoldsAndErrorForTheRest()
        Using Session As New GaugeSession()
            ' These lines are fed before connecting and must still be read once Form1 polls.
            Session.Operate("name 1 Bore")
            Session.Operate("trigger 1 0.25")
            Session.Connect()
            Assert.True(Session.Pump(Function() Session.Text("lbCharName") = "Bore"))
            Assert.Equal("0.25", Session.Text("lbMeaval"))
            ' Nothing set the limits, masters or unit of characteristic 1, so each of these labels
            ' shows the error code.
            For Each Name In {"lbNom", "lbOSG", "lbOEG", "lbUEG", "lbUSG", "lbMaster1", "lbMaster2", "lbUnit"}
                Assert.Equal("Error 1", Session.Text(Name))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SetC1_EachButtonWritesItsValueToTheGauge()
        ' Each key names three controls by prefix: its text box "tb", its button "Set" and its
        ' label "lb".
        Dim Values As New Dictionary(Of String, String) From {
            {"Nom", "10"}, {"OSG", "10.5"}, {"OEG", "10.25"}, {"UEG", "9.75"},
            {"USG", "9.5"}, {"Master1", "10.01"}, {"Master2", "9.99"}, {"Unit", "mm"}}
        Using Session As New GaugeSession()
            Session.Connect()
            For Each Pair In Values
                Session.Control(Of TextBox)("tb" & Pair.Key).Text = Pair.Value
                Session.Click("Set" & Pair.Key)
            Next
            ' On failure, the message lists every label as read.
            Assert.True(Session.Pump(Function() Values.All(Function(Pair) Session.Text("lb" & Pair.Key) = Pair.Value)),
                        String.Join(", ", Values.Keys.Select(Function(Key) Session.Text("lb" & Key))))
            Session.Control(Of TextBox)("tbNom").Text = ""
            Assert.Equal("Wrong Value", Session.ClickRefused("SetNom"))
        End Using
    End Sub

    <Fact>
    Public Sub RegisterR1_SetWritesIt()
        Using Session As New GaugeSession()
            Session.Connect()
            Session.Control(Of TextBox)("tbR1").Text = "12.5"
            Session.Click("SetR1")
            Assert.True(Session.Pump(Function() Session.Text("lbR1") = "12.5"), Session.Text("lbR1"))
            Session.Control(Of TextBox)("tbR1").Text = "abc"
            Assert.Equal("Wrong Value", Session.ClickRefused("SetR1"))
        End Using
    End Sub

    <Fact>
    Public Sub ReferenceDataset18_SetWritesIt()
        Using Session As New GaugeSession()
            Session.Connect()
            Session.Control(Of TextBox)("tbRi18").Text = "Batch 7 / SN 42"
            Session.Click("SetRi18")
            Assert.True(Session.Pump(Function() Session.Text("lbRi18") = "Batch 7 / SN 42"), Session.Text("lbRi18"))
        End Using
    End Sub

    <Fact>
    Public Sub TestOrder_ChangeSendsIt_SchemeAndStepAreShown()
        Using Session As New GaugeSession()
            Session.Connect()
            Session.Control(Of TextBox)("tbTestOrder").Text = "Order 9"
            Session.Click("TestOrderChange")
            ' Scheme and step come from the gauge's operator input, so the form only shows them.
            Session.Operate("scheme Scheme A")
            Session.Operate("step Step 3")
            Assert.True(Session.Pump(Function() Session.Text("lbTestOrder") = "Order 9" AndAlso
                                         Session.Text("lbTestScheme") = "Scheme A" AndAlso
                                         Session.Text("lbTestStep") = "Step 3"))
        End Using
    End Sub

    <Fact>
    Public Sub TriggeredValues_AppearOnceEachOldestFirstNewestSelected()
        Using Session As New GaugeSession()
            Session.Connect()
            Dim List = Session.Control(Of ListBox)("ListBox1")
            Session.Operate("trigger 1 0.005")
            Session.Operate("trigger 2 1.5")
            Session.Operate("trigger 1 0.007")
            ' The second Pump never succeeds and only lets Timer1 run 500 ms longer, so a repeated
            ' entry would show in the list checked next.
            Session.Pump(Function() List.Items.Count >= 3)
            Session.Pump(Function() False, 500)
            Assert.Equal({"C1   /   0.005", "C2   /   1.5", "C1   /   0.007"}, List.Items.Cast(Of String)())
            ' The newest entry, index 2, must be the selected one.
            Assert.Equal(2, List.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub CommandLoopOff_LabelsStandStillWhileTriggeredValuesArrive()
        Using Session As New GaugeSession()
            Session.Connect()
            Session.Operate("trigger 1 0.25")
            Assert.True(Session.Pump(Function() Session.Text("lbMeaval") = "0.25"))
            ' Unchecking CheckBox1 stops the label refresh, but triggered values must still reach
            ' ListBox1.
            Session.Control(Of CheckBox)("CheckBox1").Checked = False
            Session.Operate("trigger 1 0.5")
            Dim List = Session.Control(Of ListBox)("ListBox1")
            Assert.True(Session.Pump(Function() List.Items.Count = 2))
            Assert.Equal("C1   /   0.5", List.Items(1))
            ' After 300 ms of ticks, lbMeaval must still show the value from before the box was
            ' unchecked.
            Session.Pump(Function() False, 300)
            Assert.Equal("0.25", Session.Text("lbMeaval"))
        End Using
    End Sub

End Class
