' Stand-in for the I/O board: a console program that answers the form's frames on one end of a
' socat pty pair. It keeps the 16 output bits; the digital input byte (hex) and the eight analog
' counts come from its command line, all 0 when not given.
' Usage: Board <device> [DI byte] [AI0 count] .. [AI7 count]
Module Board

    Private outputs As Integer
    Private inputs As Integer
    Private ReadOnly analog(7) As Integer

    Sub Main(ByVal args() As String)
        If args.Length > 1 Then inputs = Convert.ToInt32(args(1), 16)
        For channel As Integer = 0 To Math.Min(args.Length - 3, 7)
            analog(channel) = CInt(args(channel + 2))
        Next
        Using reader As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, 1),
              writer As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite, 1)
            Dim pending As String = ""
            Dim buffer(255) As Byte
            Console.WriteLine("Board ready on " & args(0))
            Do
                Dim count As Integer
                Try
                    count = reader.Read(buffer, 0, buffer.Length)
                Catch ex As IO.IOException
                    Exit Do ' the other end of the pty pair is gone
                End Try
                If count = 0 Then Exit Do
                pending &= Text.Encoding.ASCII.GetString(buffer, 0, count)
                Dim frameEnd As Integer = pending.IndexOf(";")
                Do While frameEnd >= 0
                    Dim frame As String = pending.Substring(0, frameEnd + 1)
                    pending = pending.Substring(frameEnd + 1)
                    Console.WriteLine("Got: " & frame)
                    Dim reply As String = Answer(frame)
                    If reply IsNot Nothing Then
                        Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(reply)
                        writer.Write(bytes, 0, bytes.Length)
                        writer.Flush()
                        Console.WriteLine("Sent: " & reply)
                    End If
                    frameEnd = pending.IndexOf(";")
                Loop
            Loop
        End Using
    End Sub

    ' Frames are <2-char address><command>=<value>; and each reply begins with the same address.
    ' Returns Nothing for a frame that takes no reply.
    Private Function Answer(ByVal frame As String) As String
        Dim equals As Integer = frame.IndexOf("=")
        If frame.Length < 4 OrElse equals < 3 Then Return Nothing
        Dim address As String = frame.Substring(0, 2)
        Dim command As String = frame.Substring(2, equals - 2)
        Dim value As String = frame.Substring(equals + 1, frame.Length - equals - 2)
        If command = "ASG" Then
            If value = "?" Then Return address & "ASG=" & outputs.ToString("X4") & ";"
            outputs = Convert.ToInt32(value, 16)
        ElseIf command.Length = 3 AndAlso command.StartsWith("AS") Then
            Dim bit As Integer = 1 << Convert.ToInt32(command.Substring(2), 16)
            outputs = If(value = "1", outputs Or bit, outputs And Not bit)
        ElseIf command = "BVG" AndAlso value = "?" Then
            Return address & "BVG=" & inputs.ToString("X2") & ";"
        ElseIf command.Length = 3 AndAlso command.StartsWith("CV") AndAlso value = "?" Then
            Return address & command & "=" & analog(CInt(command.Substring(2))) & ";"
        End If
        Return Nothing
    End Function

End Module
