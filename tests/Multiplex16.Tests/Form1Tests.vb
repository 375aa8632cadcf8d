''' <summary>
''' Tests Form1 by toggling its relay checkboxes against a FarEnd pseudo-terminal and checking the
''' bytes that reach it, the message boxes shown and the state of SerialPort1. Messages runs each
''' action with a timer that closes and records every message box, so modal boxes never block the
''' test.
''' </summary>
Public Class Form1Tests

    ' Runs action, closing each message box that it opens; returns their texts (Mono's message box
    ' keeps its text in msgbox_text).
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' ToList copies the open forms first, because closing a box changes
                    ' Application.OpenForms during the loop.
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    Private Shared Function ShownForm() As Form1
        Dim form As New Form1()
        ' Show goes through Messages so that any box shown while the form starts is closed and
        ' discarded.
        Messages(AddressOf form.Show)
        Return form
    End Function

    <Fact>
    Public Sub Start_ListsTheBoardPort()
        Using form As Form1 = ShownForm()
            ' BOARD_PORT must name a port that the form lists.
            Assert.Contains(Environment.GetEnvironmentVariable("BOARD_PORT"), form.Cmb_ComNo.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub Switching_SendsEachCommandAndReadsTheReply()
        Using far As New FarEnd(answers:=True), form As Form1 = ShownForm()
            form.Cmb_ComNo.Text = far.Port
            Assert.Empty(Messages(Sub()
                                      form.CheckBox1.Checked = True
                                      ' CheckBox12 maps to channel C, the twelfth character of 1
                                      ' to 9 then A to G, so it sends SC1 and then SC0.
                                      form.CheckBox12.Checked = True
                                      form.CheckBox12.Checked = False
                                  End Sub))
            Assert.Equal("S11" & vbCrLf & "SC1" & vbCrLf & "SC0" & vbCrLf, far.Received())
        End Using
    End Sub

    <Fact>
    Public Sub NoPortChosen_ShowsTheComNumberErrorAndSendsNothing()
        Using form As Form1 = ShownForm()
            For Each comNo As String In {"", "COM1"}
                form.Cmb_ComNo.Text = comNo
                ' Inverting the box means every pass changes its state.
                Assert.Equal({"COM番号エラー　有効なCOMを選択してください"}, Messages(Sub() form.CheckBox2.Checked = Not form.CheckBox2.Checked))
                Assert.False(form.SerialPort1.IsOpen)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PortThatCannotOpen_ShowsWhyAndTheNextTickTriesAgain()
        Using far As New FarEnd(answers:=True), form As Form1 = ShownForm()
            form.Cmb_ComNo.Text = far.Port & "-missing"
            ' That path does not exist, so opening fails with one box.
            Assert.Single(Messages(Sub() form.CheckBox3.Checked = True))
            form.Cmb_ComNo.Text = far.Port
            Assert.Empty(Messages(Sub() form.CheckBox3.Checked = False))
            ' Only S30 arrives, so the failed attempt sent nothing and the later toggle opened the
            ' real port.
            Assert.Equal("S30" & vbCrLf, far.Received())
        End Using
    End Sub

    <Fact>
    Public Sub SilentBoard_ShowsTheReceiveTimeout()
        Using far As New FarEnd(answers:=False), form As Form1 = ShownForm()
            form.Cmb_ComNo.Text = far.Port
            ' cat never answers, so only the timeout box appears, though the command still
            ' arrives.
            Assert.Equal({"COM受信タイムオーバー"}, Messages(Sub() form.CheckBox16.Checked = True))
            Assert.Equal("SG1" & vbCrLf, far.Received())
        End Using
    End Sub

    <Fact>
    Public Sub Closing_ClosesTheOpenPort()
        Using far As New FarEnd(answers:=True), form As Form1 = ShownForm()
            form.Cmb_ComNo.Text = far.Port
            Assert.Empty(Messages(Sub() form.CheckBox1.Checked = True))
            Assert.True(form.SerialPort1.IsOpen)
            ' It starts True so that the assertion also fails if FormClosed never runs.
            Dim openWhenClosed As Boolean = True
            AddHandler form.FormClosed, Sub() openWhenClosed = form.SerialPort1.IsOpen
            form.Close()
            Assert.False(openWhenClosed)
        End Using
    End Sub
End Class
