' Drives sixteen on/off outputs over a serial port from a Windows form. Toggling any of the
' sixteen check boxes builds a short text command and passes it to Command_process.
' Command_process opens the port on first use through COM_Open, using the name picked in
' Cmb_ComNo, which Active_COM fills at load. It then writes the command and waits for a short
' reply through ReceiveSerialData. SerialPort1 is shared by all of them: it stays open between
' commands and is closed only when the form closes, and any failed step shows a message box and
' returns False.
Imports System.ComponentModel

Public Class Form1


    'Namespase追加

    Public Shared Sub Sleep(ByVal Milliseconds As Integer)
        System.Threading.Thread.Sleep(Milliseconds)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' The command is "S", one character naming the box, then 1 when checked or 0 when
        ' unchecked, ended by CR/LF. Checking box 1 sends "S11"; the other fifteen handlers follow
        ' the same pattern.
        Dim ON_Command As String = "S11" + vbCrLf
        Dim OFF_Command As String = "S10" + vbCrLf
        If CheckBox1.Checked Then
            ' The Boolean result is dropped, so the box keeps its new state whether or not the
            ' send succeeded.
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Dim ON_Command As String = "S21" + vbCrLf
        Dim OFF_Command As String = "S20" + vbCrLf
        If CheckBox2.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Dim ON_Command As String = "S31" + vbCrLf
        Dim OFF_Command As String = "S30" + vbCrLf
        If CheckBox3.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        Dim ON_Command As String = "S41" + vbCrLf
        Dim OFF_Command As String = "S40" + vbCrLf
        If CheckBox4.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        Dim ON_Command As String = "S51" + vbCrLf
        Dim OFF_Command As String = "S50" + vbCrLf
        If CheckBox5.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        Dim ON_Command As String = "S61" + vbCrLf
        Dim OFF_Command As String = "S60" + vbCrLf
        If CheckBox6.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        Dim ON_Command As String = "S71" + vbCrLf
        Dim OFF_Command As String = "S70" + vbCrLf
        If CheckBox7.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        Dim ON_Command As String = "S81" + vbCrLf
        Dim OFF_Command As String = "S80" + vbCrLf
        If CheckBox8.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        Dim ON_Command As String = "S91" + vbCrLf
        Dim OFF_Command As String = "S90" + vbCrLf
        If CheckBox9.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If

    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        ' From box 10 on, the naming character continues with letters: A for box 10 through G for
        ' box 16, so checking box 12 sends "SC1".
        Dim ON_Command As String = "SA1" + vbCrLf
        Dim OFF_Command As String = "SA0" + vbCrLf
        If CheckBox10.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        Dim ON_Command As String = "SB1" + vbCrLf
        Dim OFF_Command As String = "SB0" + vbCrLf
        If CheckBox11.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        Dim ON_Command As String = "SC1" + vbCrLf
        Dim OFF_Command As String = "SC0" + vbCrLf
        If CheckBox12.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        Dim ON_Command As String = "SD1" + vbCrLf
        Dim OFF_Command As String = "SD0" + vbCrLf
        If CheckBox13.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        Dim ON_Command As String = "SE1" + vbCrLf
        Dim OFF_Command As String = "SE0" + vbCrLf
        If CheckBox14.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged
        Dim ON_Command As String = "SF1" + vbCrLf
        Dim OFF_Command As String = "SF0" + vbCrLf
        If CheckBox15.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged
        Dim ON_Command As String = "SG1" + vbCrLf
        Dim OFF_Command As String = "SG0" + vbCrLf
        If CheckBox16.Checked Then
            Call Command_process(ON_Command)
        Else
            Call Command_process(OFF_Command)
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The result is not used, so the form opens even when no port is listed.
        Call Active_COM()
    End Sub

    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' The port is opened only by the first command, so it may never have been opened when the
        ' form closes.
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If

    End Sub

    'ComPort　Check
    '    THEN　Leftup_ComboBox()
    'RETRUN OK/NG

    Private Function Active_COM() As Boolean
        Dim Ret As Boolean = False
        ' Clearing first stops the list from holding duplicate names if this runs more than once.
        Cmb_ComNo.Items.Clear()

        'シリアルポート名の一覧を取得する
        '（フレームワークのバージョンが2.0以降である必要があります）
        For Each COMname As String In My.Computer.Ports.SerialPortNames
            'ComboBox1に追加
            Cmb_ComNo.Items.Add(COMname)
        Next
        ' No item is selected here, so the user must pick a port before COM_Open will accept a
        ' command.
        If Cmb_ComNo.Items.Count = 0 Then
            MsgBox("有効なCOMポートがありません", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)

        Else
            Ret = True
        End If

        Return Ret

    End Function
    'Command Send & Recive
    '           Openに成功した場合　送信受信
    '　　　　　　COM_Open()

    'IN sSend   送信データ（文字列）

    'EXIT True
    '     False

    Private Function Command_process(ByRef sSend As String) As Boolean
        ' COM_Open returns True at once when the port is already open, so only the first command
        ' pays for the open and its 500 ms wait.
        If Not COM_Open() Then
            Exit Function
        End If
        ' Dropping stale bytes before writing means the reply read afterwards comes after this
        ' command, not from an earlier exchange.
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        Try
            SerialPort1.Write(sSend)
        Catch ex As Exception
            MsgBox("コマンド送信エラー", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Function
        End Try
        ' Gives the device 20 ms to answer; the read that follows still waits up to the 1000 ms
        ' ReadTimeout if nothing has arrived yet.
        Sleep(20)


        If Not ReceiveSerialData() Then
            Exit Function
        End If

        Return True

    End Function

    'COM port open

    Private Function COM_Open() As Boolean
        ' COM1 is refused as well as an empty choice, even when COM1 appears in the list.
        If Cmb_ComNo.Text = "COM1" Or Cmb_ComNo.Text = "" Then
            MsgBox("COM番号エラー　有効なCOMを選択してください", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Function
        End If

        Try

            ' Once open, the port keeps the name it was opened with; choosing another entry later
            ' has no effect, since nothing here closes the port before the form closes.
            If SerialPort1.IsOpen Then
                Return True
            End If
            SerialPort1.PortName = Cmb_ComNo.Text
            SerialPort1.Open()
            ' These settings are applied after Open, and they hold for every later read and write
            ' on the port.
            SerialPort1.ReadTimeout = 1000
            SerialPort1.WriteTimeout = 500
            SerialPort1.NewLine = vbCrLf
            SerialPort1.BaudRate = 115200
            SerialPort1.DiscardInBuffer()
            SerialPort1.DiscardOutBuffer()

            ' Waits 500 ms after opening before the first command is written.
            Sleep(500)


        Catch ex As Exception
            ' Open throws when the port cannot be opened, for example when it does not exist or is
            ' already in use; the exception's own message is shown.
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

        Return True
    End Function


    'COM Receive

    Private Function ReceiveSerialData() As Boolean
        ' The upper bound is 4, so the buffer holds 5 bytes.
        Dim receiveData(4) As Byte               '受信データ配列
        Try
            ' Read returns as soon as at least one byte is available, taking up to 5, so a shorter
            ' reply also counts as success and the bytes are never checked. Only a timeout is
            ' caught here; any other exception goes up to the caller.
            SerialPort1.Read(receiveData, 0, receiveData.Length)
        Catch ex As TimeoutException
            MsgBox("COM受信タイムオーバー", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Function
        End Try


        Return True
    End Function
End Class
