' Stand-in for the 16-channel relay multiplexer board that Multiplex16 drives; these machines
' have none. It reads commands on standard input a line at a time: "S", the channel (1 to 9, then
' A to G), 1 for on or 0 for off. A valid command switches that relay and is answered at once with
' the same 5 bytes (command and CRLF); standard error then shows the relays that are on.
Module RelayBoard
    Sub Main()
        Dim relays(15) As Boolean
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Dim line As String = Console.ReadLine()
        Do While line IsNot Nothing
            line = line.Replace(vbCr, "")
            If Text.RegularExpressions.Regex.IsMatch(line, "^S[1-9A-G][01]$") Then
                relays("123456789ABCDEFG".IndexOf(line(1))) = (line(2) = "1"c)
                Dim reply As Byte() = Text.Encoding.ASCII.GetBytes(line & vbCrLf)
                output.Write(reply, 0, reply.Length)
                output.Flush()
                Console.Error.WriteLine(String.Join(" ", Enumerable.Range(1, 16).Where(Function(n) relays(n - 1)).Select(Function(n) "RY" & n)))
            Else
                Console.Error.WriteLine("ignored: " & line)
            End If
            line = Console.ReadLine()
        Loop
    End Sub
End Module
