' Shows and edits values held by a remote controller, reached through Control_ functions that all
' take connection 0 and mostly characteristic 1. Start_Stop opens the connection with the typed
' host and port, reveals the edit groups and starts Timer1; pressing it again, or closing the
' form, ends it. While Timer1 runs, each tick refreshes the value labels when CheckBox1 is ticked,
' then appends pending triggered values to ListBox1. The Set buttons send one typed value back
' each. The Start_Stop caption, "Start" or "Stop", is the only record of whether a connection is
' open, and every handler that needs to know tests it.
Imports System.Text
Public Class Form1

    ''' <summary>
    ''' Gives the form and every value label one shared background and the labels one shared text
    ''' colour. It hides the groups and CheckBox1, so nothing can be edited or polled before Start
    ''' succeeds.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbMeaval.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbMeaval.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbNom.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbNom.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbOSG.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbOSG.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbOEG.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbOEG.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbUEG.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbUEG.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbUSG.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbUSG.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbMaster1.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbMaster1.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbMaster2.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbMaster2.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbUnit.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbUnit.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbCharName.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbCharName.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbR1.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbR1.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbRi18.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbRi18.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbTestOrder.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbTestOrder.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbTestScheme.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbTestScheme.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        lbTestStep.BackColor = Color.FromArgb(&HF0, &HE9, &HD0)
        lbTestStep.ForeColor = Color.FromArgb(&HC8, &H0, &H0)
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False
        GroupBox4.Visible = False
        GroupBox5.Visible = False
        GroupBox6.Visible = False
        GroupBox7.Visible = False
        CheckBox1.Visible = False
    End Sub

    ''' <summary>
    ''' A "Stop" caption means a connection is open, so it is closed and polling stops. With "Start"
    ''' nothing was opened and Control_DeInit is not called.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Start_Stop.Text = "Stop" Then
            Control_DeInit(0)
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles on the caption. The Start path changes no control until Control_Init has returned.
    ''' Codes 1 and 2 leave the form idle; any other code, 0 included, is taken as connected.
    ''' </summary>
    Private Sub Start_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Stop.Click
        Dim ReturnValue As Short
        If Start_Stop.Text = "Start" Then
            ' A port that is not a number or is above 32767 is refused before Control_Init is
            ' called.
            Dim Port As Short
            If Not Short.TryParse(TextBox2.Text, Port) Then MsgBox("Wrong TCP-Port") : Exit Sub
            ReturnValue = Control_Init(0, TextBox1.Text, Port)
            Select Case ReturnValue
                Case 1 : MsgBox("Connection could not be created") : Exit Sub
                Case 2 : MsgBox("Wrong Hostname / IP-Address") : Exit Sub
            End Select
            Start_Stop.Text = "Stop"
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            GroupBox1.Visible = True
            GroupBox2.Visible = True
            GroupBox3.Visible = True
            GroupBox4.Visible = True
            GroupBox5.Visible = True
            GroupBox6.Visible = True
            GroupBox7.Visible = True
            CheckBox1.Visible = True
            ' Ticking CheckBox1 makes the first ticks fill the labels at once; the user can untick
            ' it to poll only triggered values.
            CheckBox1.Checked = True
            ' Rows left from an earlier session are dropped.
            ListBox1.Items.Clear()
            ' The timer is enabled last, so ticks begin only after the connection is open and the
            ' controls are shown.
            Timer1.Enabled = True
        Else
            ' The Stop path returns the UI to idle and closes the connection. The DeInit return
            ' code is not checked, so the form goes idle whatever it returns.
            Start_Stop.Text = "Start"
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            GroupBox1.Visible = False
            GroupBox2.Visible = False
            GroupBox3.Visible = False
            GroupBox4.Visible = False
            GroupBox5.Visible = False
            GroupBox6.Visible = False
            GroupBox7.Visible = False
            CheckBox1.Visible = False
            Control_DeInit(0)
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Every read follows one pattern: a return of 0 shows the value, and
    ''' anything else shows "Error" with the code, e.g. a return of 3 shows "Error 3". One failed
    ''' read leaves the other labels unaffected.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One buffer serves every text read. Each label copies it right after its own call, before
        ' the next call reuses it.
        Dim TextBuffer As New StringBuilder(100)
        Dim Value As Double
        Dim ReturnValue As Short
        Dim CharNo As Short
        ' L likewise carries each Single read in turn and is copied before the next read
        ' overwrites it.
        Dim L As Single
        If CheckBox1.Checked = True Then
            ReturnValue = Control_GetActCharValue(0, 1, Value)
            If ReturnValue = 0 Then
                lbMeaval.Text = Value.ToString
            Else
                lbMeaval.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_Nominal(0, 1, L)
            If ReturnValue = 0 Then
                lbNom.Text = L.ToString
            Else
                lbNom.Text = "Error " & ReturnValue.ToString
            End If
            ' OSG, OEG, UEG and USG are the German abbreviations of USL, UCL, LCL and LSL.
            ReturnValue = Control_Get_USL(0, 1, L)
            If ReturnValue = 0 Then
                lbOSG.Text = L.ToString
            Else
                lbOSG.Text = "Error " & ReturnValue.ToString
            End If
            ReturnValue = Control_Get_UCL(0, 1, L)
            If ReturnValue = 0 Then
                lbOEG.Text = L.ToString
            Else
                lbOEG.Text = "Error " & ReturnValue.ToString
            End If
            ReturnValue = Control_Get_LCL(0, 1, L)
            If ReturnValue = 0 Then
                lbUEG.Text = L.ToString
            Else
                lbUEG.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_LSL(0, 1, L)
            If ReturnValue = 0 Then
                lbUSG.Text = L.ToString
            Else
                lbUSG.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_Master1(0, 1, L)
            If ReturnValue = 0 Then
                lbMaster1.Text = L.ToString
            Else
                lbMaster1.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_Master2(0, 1, L)
            If ReturnValue = 0 Then
                lbMaster2.Text = L.ToString
            Else
                lbMaster2.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_CharUnit(0, 1, TextBuffer)
            If ReturnValue = 0 Then
                lbUnit.Text = TextBuffer.ToString
            Else
                lbUnit.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_CharName(0, 1, TextBuffer)
            If ReturnValue = 0 Then
                lbCharName.Text = TextBuffer.ToString
            Else
                lbCharName.Text = "Error " & ReturnValue.ToString
            End If

            ' Register 1 is read as a Double, like the value in lbMeaval, while the limits and
            ' masters are read as Single.
            ReturnValue = Control_GetRegister(0, 1, Value)
            If ReturnValue = 0 Then
                lbR1.Text = Value.ToString
            Else
                lbR1.Text = "Error " & ReturnValue.ToString
            End If

            ' Reads set 18, entry 0, the same pair that SetRi18_Click writes.
            ReturnValue = Control_Read_RIDataSet(0, 18, 0, TextBuffer)
            If ReturnValue = 0 Then
                lbRi18.Text = TextBuffer.ToString
            Else
                lbRi18.Text = "Error " & ReturnValue.ToString
            End If

            ' Test order, scheme and step are read without a characteristic index.
            ReturnValue = Control_Get_ActTestOrder(0, TextBuffer)
            If ReturnValue = 0 Then
                lbTestOrder.Text = TextBuffer.ToString
            Else
                lbTestOrder.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_ActTestScheme(0, TextBuffer)
            If ReturnValue = 0 Then
                lbTestScheme.Text = TextBuffer.ToString
            Else
                lbTestScheme.Text = "Error " & ReturnValue.ToString
            End If

            ReturnValue = Control_Get_ActTestStep(0, TextBuffer)
            If ReturnValue = 0 Then
                lbTestStep.Text = TextBuffer.ToString
            Else
                lbTestStep.Text = "Error " & ReturnValue.ToString
            End If
        End If

        ' This loop drains every pending triggered value on each tick and stops at the first
        ' nonzero return. A row reads for example "C1   /   0.005".
        While Control_Get_GTrigVal(0, CharNo, Value) = 0
            ' CharNo starts at 0, and each row shows whatever CharNo and Value hold after the
            ' call.
            ListBox1.Items.Add("C" & CharNo.ToString & "   /   " & Value.ToString)
            ' Selecting the newest row keeps the list scrolled to the latest value.
            ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        End While
    End Sub

    Private Sub SetR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetR1.Click
        ' The return code is ignored, as in all the Set handlers. Values are parsed with the
        ' current culture; text that is not a number is refused with a message.
        Dim Value As Double
        If Not Double.TryParse(tbR1.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_SetRegister(0, 1, Value)
    End Sub

    ''' <summary>
    ''' Sends the text as typed, empty text included, with no parsing and no check of the result.
    ''' </summary>
    Private Sub TestOrderChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestOrderChange.Click
        Control_ChangeTestOrder(0, tbTestOrder.Text)
    End Sub

    ''' <summary>
    ''' Nominal, limits and masters are parsed as Single to match the Single reads in Timer1_Tick.
    ''' Each is sent to characteristic 1 of connection 0. The label is not updated here, only by a
    ''' later tick.
    ''' </summary>
    Private Sub SetNom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetNom.Click
        Dim Value As Single
        If Not Single.TryParse(tbNom.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_Nominal(0, 1, Value)
    End Sub

    ''' <summary>
    ''' The OSG box feeds Control_Set_USL, so each edit box pairs with the function its label is
    ''' read from.
    ''' </summary>
    Private Sub SetOSG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOSG.Click
        Dim Value As Single
        If Not Single.TryParse(tbOSG.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_USL(0, 1, Value)
    End Sub

    Private Sub SetOEG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOEG.Click
        Dim Value As Single
        If Not Single.TryParse(tbOEG.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_UCL(0, 1, Value)
    End Sub

    Private Sub SetUEG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetUEG.Click
        Dim Value As Single
        If Not Single.TryParse(tbUEG.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_LCL(0, 1, Value)
    End Sub

    Private Sub SetUSG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetUSG.Click
        Dim Value As Single
        If Not Single.TryParse(tbUSG.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_LSL(0, 1, Value)
    End Sub

    Private Sub SetMaster1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetMaster1.Click
        Dim Value As Single
        If Not Single.TryParse(tbMaster1.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_Master1(0, 1, Value)
    End Sub

    Private Sub SetMaster2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetMaster2.Click
        Dim Value As Single
        If Not Single.TryParse(tbMaster2.Text, Value) Then MsgBox("Wrong Value") : Exit Sub
        Control_Set_Master2(0, 1, Value)
    End Sub

    ''' <summary>
    ''' Unit text is sent unchecked, like the test order.
    ''' </summary>
    Private Sub SetUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetUnit.Click
        Control_Set_CharUnit(0, 1, tbUnit.Text)
    End Sub

    Private Sub SetRi18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetRi18.Click
        ' Writes set 18, entry 0 with the raw text, the counterpart of the read shown in lbRi18.
        Control_Set_RIDataSet(0, 18, 0, tbRi18.Text)
    End Sub


End Class
