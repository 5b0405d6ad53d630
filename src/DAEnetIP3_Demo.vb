''' <summary>
''' Implements a serial-port control panel that talks to an addressed device using short ASCII
''' commands, each starting with the address typed in tfSerAddr and ending with ";". Outputs 0-15
''' are driven either one at a time, as each cbDO box changes, or all together through bnSetDO,
''' depending on cbDOAtATime. Query buttons send requests for analog channels, digital inputs and
''' the output word. Replies arrive on the port's receive thread, are gathered in strCurrCommand,
''' split at each ";" and posted to the UI thread, where ProcessCommand parses them by fixed
''' character positions and updates the display. bnOpen must open the port first, otherwise every
''' write throws and the error appears in a message box.
''' </summary>
Public Class DAEnetIP3_Demo
    Dim buffLen As Integer
    ''' <summary>
    ''' Receive buffer that persists across DataReceived events: it holds any trailing partial reply
    ''' until its ";" arrives in a later chunk.
    ''' </summary>
    Dim strCurrCommand As String


    ''' <summary>
    ''' Sends "&lt;addr&gt;AS&lt;id&gt;=1;" or "=0;" for one output, e.g. address "01", id "A",
    ''' checked gives "01ASA=1;". The id is always one character, so outputs 10-15 arrive as hex
    ''' digits A-F.
    ''' </summary>
    Private Sub SetSingleRelay(ByVal RelayN As String, ByRef State As Boolean)

        Dim strSetRelay As String

        Try
            ' In batched mode a box change only stages the bit, and setAllRelays sends all sixteen
            ' later.
            If cbDOAtATime.Checked = False Then
                If State = True Then
                    strSetRelay = tfSerAddr.Text & "AS" & RelayN & "=1;"
                Else
                    strSetRelay = tfSerAddr.Text & "AS" & RelayN & "=0;"
                End If
                SerialPort1.Write(strSetRelay)
                rtLog.AppendText("Send: " & strSetRelay & vbCrLf)
                ' Pauses 100 ms after each write, so back-to-back commands reach the device at
                ' least that far apart.
                System.Threading.Thread.Sleep(100)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Packs the sixteen output boxes into two bytes and sends them in a single "ASG=" command.
    ''' Dat1 holds outputs 0-7 (bit n = cbDOn), Dat2 holds outputs 8-15 (bit n = cbDO(n+8)). Both
    ''' start at zero, so the And-mask branches leave the value unchanged and only the Or branches
    ''' add bits.
    ''' </summary>
    Private Sub setAllRelays()

        Dim Dat1, Dat2 As Byte
        Dim iDat0, iDat1 As String

        Dim StrToSend As String

        Dat1 = 0
        Dat2 = 0

        If cbDO7.Checked = True Then
            Dat1 = Dat1 Or &H80
        Else
            Dat1 = Dat1 And &H7F
        End If
        If cbDO6.Checked = True Then
            Dat1 = Dat1 Or &H40
        Else
            Dat1 = Dat1 And &HBF
        End If
        If cbDO5.Checked = True Then
            Dat1 = Dat1 Or &H20
        Else
            Dat1 = Dat1 And &HDF
        End If
        If cbDO4.Checked = True Then
            Dat1 = Dat1 Or &H10
        Else
            Dat1 = Dat1 And &HEF
        End If
        If cbDO3.Checked = True Then
            Dat1 = Dat1 Or &H8
        Else
            Dat1 = Dat1 And &HF7
        End If
        If cbDO2.Checked = True Then
            Dat1 = Dat1 Or &H4
        Else
            Dat1 = Dat1 And &HFB
        End If
        If cbDO1.Checked = True Then
            Dat1 = Dat1 Or &H2
        Else
            Dat1 = Dat1 And &HFD
        End If
        If cbDO0.Checked = True Then
            Dat1 = Dat1 Or &H1
        Else
            Dat1 = Dat1 And &HFE
        End If

        If cbDO15.Checked = True Then
            Dat2 = Dat2 Or &H80
        Else
            Dat2 = Dat2 And &H7F
        End If
        If cbDO14.Checked = True Then
            Dat2 = Dat2 Or &H40
        Else
            Dat2 = Dat2 And &HBF
        End If
        If cbDO13.Checked = True Then
            Dat2 = Dat2 Or &H20
        Else
            Dat2 = Dat2 And &HDF
        End If
        If cbDO12.Checked = True Then
            Dat2 = Dat2 Or &H10
        Else
            Dat2 = Dat2 And &HEF
        End If
        If cbDO11.Checked = True Then
            Dat2 = Dat2 Or &H8
        Else
            Dat2 = Dat2 And &HF7
        End If
        If cbDO10.Checked = True Then
            Dat2 = Dat2 Or &H4
        Else
            Dat2 = Dat2 And &HFB
        End If
        If cbDO9.Checked = True Then
            Dat2 = Dat2 Or &H2
        Else
            Dat2 = Dat2 And &HFD
        End If
        If cbDO8.Checked = True Then
            Dat2 = Dat2 Or &H1
        Else
            Dat2 = Dat2 And &HFE
        End If

        ' Hex gives no leading zero, so values under 16 are padded, which keeps each byte exactly
        ' two digits wide and the field four digits long.
        iDat0 = Hex(Dat1)
        If Dat1 < 16 Then
            iDat0 = "0" & iDat0
        End If

        iDat1 = Hex(Dat2)
        If Dat2 < 16 Then
            iDat1 = "0" & iDat1
        End If

        ' The high byte comes first, e.g. cbDO0 and cbDO9 checked gives Dat1 = &H01 and Dat2 =
        ' &H02, so the command is "<addr>ASG=0201;". ProcessCommand reads "ASG" replies back in
        ' this same order.
        StrToSend = tfSerAddr.Text & "ASG=" & iDat1 & iDat0 & ";"

        Try
            SerialPort1.Write(StrToSend)
            rtLog.AppendText("Send: " & StrToSend & vbCrLf)
            System.Threading.Thread.Sleep(100)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends eight requests, "CV0=?;" to "CV7=?;", about 800 ms in total. The answers are read
    ''' later by DataReceived and ProcessCommand, not here. Because the Try encloses the loop, a
    ''' failed write skips all remaining channels.
    ''' </summary>
    Private Sub GetAI()

        Try
            Dim iChan As Integer
            Dim StrTmp As String

            For iChan = 0 To 7

                ' Str puts a leading space before non-negative numbers (Str(3) is " 3"), so Mid
                ' from position 2 takes the digit itself. This only works for single-digit
                ' channels.
                StrTmp = tfSerAddr.Text & "CV" & Mid(Str(iChan), 2, 1) & "=?;"

                SerialPort1.Write(StrTmp)
                rtLog.AppendText("Send: " & StrTmp & vbCrLf)
                System.Threading.Thread.Sleep(100)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Requests the digital input byte. ProcessCommand's "BVG" branch decodes the reply.
    ''' </summary>
    Private Sub GetDI()

        Dim StrTmp As String

        StrTmp = tfSerAddr.Text & "BVG=?;"
        Try
            SerialPort1.Write(StrTmp)
            rtLog.AppendText("Send: " & StrTmp & vbCrLf)
            System.Threading.Thread.Sleep(100)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Requests the current output word. ProcessCommand's "ASG" branch decodes the reply into the
    ''' cbDOState boxes.
    ''' </summary>
    Private Sub GetDO()

        Dim StrTmp As String

        StrTmp = tfSerAddr.Text & "ASG=?;"
        Try
            SerialPort1.Write(StrTmp)
            rtLog.AppendText("Send: " & StrTmp & vbCrLf)
            System.Threading.Thread.Sleep(100)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub bnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnOpen.Click
        Try
            SerialPort1.PortName = tfComName.Text
            ' Val returns 0 for non-numeric text, and SerialPort rejects a non-positive baud rate.
            ' Both that error and an error from opening an already-open port land in the Catch.
            SerialPort1.BaudRate = Val(tfComBaud.Text)

            SerialPort1.Open()
            rtLog.AppendText("Com Port opened" & vbCrLf)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cbDO0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO0.CheckedChanged

        SetSingleRelay("0", cbDO0.Checked)

    End Sub

    Private Sub cbDO1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO1.CheckedChanged

        SetSingleRelay("1", cbDO1.Checked)

    End Sub

    Private Sub cbDO2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO2.CheckedChanged

        SetSingleRelay("2", cbDO2.Checked)

    End Sub

    Private Sub cbDO3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO3.CheckedChanged

        SetSingleRelay("3", cbDO3.Checked)

    End Sub

    Private Sub cbDO4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO4.CheckedChanged

        SetSingleRelay("4", cbDO4.Checked)

    End Sub

    Private Sub cbDO5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO5.CheckedChanged

        SetSingleRelay("5", cbDO5.Checked)

    End Sub

    Private Sub cbDO6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO6.CheckedChanged

        SetSingleRelay("6", cbDO6.Checked)

    End Sub

    Private Sub cbDO7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO7.CheckedChanged

        SetSingleRelay("7", cbDO7.Checked)

    End Sub

    Private Sub cbDO8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO8.CheckedChanged

        SetSingleRelay("8", cbDO8.Checked)

    End Sub

    Private Sub cbDO9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO9.CheckedChanged

        SetSingleRelay("9", cbDO9.Checked)

    End Sub

    ''' <summary>
    ''' From output 10 on, the id is passed as a hex digit so the "AS&lt;id&gt;=" command keeps a
    ''' single-character id.
    ''' </summary>
    Private Sub cbDO10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO10.CheckedChanged

        SetSingleRelay("A", cbDO10.Checked)

    End Sub

    Private Sub cbDO11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO11.CheckedChanged

        SetSingleRelay("B", cbDO11.Checked)

    End Sub

    Private Sub cbDO12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO12.CheckedChanged

        SetSingleRelay("C", cbDO12.Checked)

    End Sub

    Private Sub cbDO13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO13.CheckedChanged

        SetSingleRelay("D", cbDO13.Checked)

    End Sub

    Private Sub cbDO14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO14.CheckedChanged

        SetSingleRelay("E", cbDO14.Checked)

    End Sub

    Private Sub cbDO15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDO15.CheckedChanged

        SetSingleRelay("F", cbDO15.Checked)

    End Sub

    Private Sub bnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnClearLog.Click
        rtLog.Clear()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub labAinVal5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labAinVal5.Click

    End Sub

    Private Sub bnGetDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnGetDO.Click
        GetDO()
    End Sub

    ''' <summary>
    ''' Acts only in batched mode, because in the other mode each box change has already sent its
    ''' own command.
    ''' </summary>
    Private Sub bnSetDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnSetDO.Click

        If cbDOAtATime.Checked Then
            setAllRelays()
        End If

    End Sub

    ' The DataReceived event arrives on a different thread, so we need to 
    ' marshal it back to the UI thread before modifying the TextBox.
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' ii is a 1-based scan position in strCurrCommand, and strCommand collects characters up
        ' to the next ";".
        Dim ii As Integer = 1
        Dim strCommand As String = ""

        ' ReadExisting returns whatever has arrived so far, which may end mid-reply, so the text
        ' is appended rather than assigned.
        strCurrCommand += SerialPort1.ReadExisting
        ' The loop runs only while a complete ";"-terminated frame remains. Leftover text stays
        ' buffered, e.g. "01CV3=512;01BV" yields one frame and leaves "01BV".
        Do While InStr(strCurrCommand, ";") > 0
            Dim strSingleChar As String = Mid(strCurrCommand, ii, 1)
            strCommand += strSingleChar
            If strSingleChar = ";" Then
                ProcessCommand(strCommand)
                ' Removes the finished frame from the front of the buffer. ii is then pulled back
                ' by the frame length and the following increment returns it to 1, the start of
                ' the new buffer.
                strCurrCommand = strCurrCommand.Remove(0, Len(strCommand))
                ii = ii - Len(strCommand)
                strCommand = ""
            End If

            ii = ii + 1
        Loop
    End Sub

    ''' <summary>
    ''' Same signature as ProcessCommand, so the method can post itself to the UI thread.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal [text] As String)
    ''' <summary>
    ''' Entry point for one complete frame. It is first called on the receive thread and re-runs
    ''' itself on the UI thread. Parsing assumes a two-character address, so the reply tag starts at
    ''' position 3 and the value at position 7.
    ''' </summary>
    Private Sub ProcessCommand(ByVal [text] As String)

        ' InvokeRequired compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.rtLog.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf ProcessCommand)
            ' BeginInvoke queues the call without waiting, so the receive thread never blocks a
            ' Close; the UI thread still handles frames one at a time and in arrival order.
            Me.BeginInvoke(d, New Object() {[text]})
        Else
            ' From here on the code runs on the UI thread, so controls may be updated directly.
            Dim valText As String, valByte As Byte

            ' Analog reply, e.g. "01CV3=512;": position 5 is the channel, and Mid(text, 7, Len-7)
            ' takes "512" without the trailing ";".
            If Mid(text, 3, 1) = "C" Then
                If cbVin.Checked = True Then
                    valText = Mid(text, 7, Len(text) - 7)
                    ' Scales the raw count so that 1023 maps to the full range chosen in
                    ' cmbVinRange, e.g. 512 with range 5 gives about 2.5024. Str adds a leading
                    ' space to the label text.
                    valText = Str(Val(valText) * (Val(cmbVinRange.Text) / 1023))
                Else
                    valText = Mid(text, 7, Len(text) - 7)
                End If

                Select Case Val(Mid(text, 5, 1))

                    Case 0
                        ' The progress bar always gets the raw count, not the scaled value. The
                        ' count must lie within the bar's Minimum..Maximum, otherwise the Value
                        ' setter throws.
                        pbAin0.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal0.Text = valText
                    Case 1
                        pbAin1.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal1.Text = valText
                    Case 2
                        pbAin2.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal2.Text = valText
                    Case 3
                        pbAin3.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal3.Text = valText
                    Case 4
                        pbAin4.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal4.Text = valText
                    Case 5
                        pbAin5.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal5.Text = valText
                    Case 6
                        pbAin6.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal6.Text = valText
                    Case 7
                        pbAin7.Value = Val(Mid(text, 7, Len(text) - 7))
                        labAinVal7.Text = valText
                End Select
            End If

            ' Digital input reply, e.g. "01BVG=A5;": the two hex digits give &HA5, which checks
            ' inputs 7, 5, 2 and 0 and clears the rest.
            If Mid(text, 3, 3) = "BVG" Then

                valText = Mid(text, 7, Len(text) - 7)
                ' The "&H" prefix makes Val parse the text as hexadecimal.
                valByte = Val("&H" & valText)

                If (valByte And &H80) = 0 Then
                    cbDI7.Checked = False
                Else
                    cbDI7.Checked = True
                End If
                If (valByte And &H40) = 0 Then
                    cbDI6.Checked = False
                Else
                    cbDI6.Checked = True
                End If
                If (valByte And &H20) = 0 Then
                    cbDI5.Checked = False
                Else
                    cbDI5.Checked = True
                End If
                If (valByte And &H10) = 0 Then
                    cbDI4.Checked = False
                Else
                    cbDI4.Checked = True
                End If
                If (valByte And &H8) = 0 Then
                    cbDI3.Checked = False
                Else
                    cbDI3.Checked = True
                End If
                If (valByte And &H4) = 0 Then
                    cbDI2.Checked = False
                Else
                    cbDI2.Checked = True
                End If
                If (valByte And &H2) = 0 Then
                    cbDI1.Checked = False
                Else
                    cbDI1.Checked = True
                End If
                If (valByte And &H1) = 0 Then
                    cbDI0.Checked = False
                Else
                    cbDI0.Checked = True
                End If
            End If

            ' Output reply in the same four-digit layout setAllRelays sends, e.g. "0201":
            ' characters 3-4 ("01") are outputs 0-7 and characters 1-2 ("02") are outputs 8-15.
            ' The result goes to the cbDOState boxes and not the cbDO boxes, whose CheckedChanged
            ' handlers would send relay commands.
            If Mid(text, 3, 3) = "ASG" Then

                Dim valText2 As String

                valText = Mid(text, 7, Len(text) - 7)
                valText2 = Mid(valText, 3, 2)
                valByte = Val("&H" & valText2)

                If (valByte And &H80) = 0 Then
                    cbDOState7.Checked = False
                Else
                    cbDOState7.Checked = True
                End If
                If (valByte And &H40) = 0 Then
                    cbDOState6.Checked = False
                Else
                    cbDOState6.Checked = True
                End If
                If (valByte And &H20) = 0 Then
                    cbDOState5.Checked = False
                Else
                    cbDOState5.Checked = True
                End If
                If (valByte And &H10) = 0 Then
                    cbDOState4.Checked = False
                Else
                    cbDOState4.Checked = True
                End If
                If (valByte And &H8) = 0 Then
                    cbDOState3.Checked = False
                Else
                    cbDOState3.Checked = True
                End If
                If (valByte And &H4) = 0 Then
                    cbDOState2.Checked = False
                Else
                    cbDOState2.Checked = True
                End If
                If (valByte And &H2) = 0 Then
                    cbDOState1.Checked = False
                Else
                    cbDOState1.Checked = True
                End If
                If (valByte And &H1) = 0 Then
                    cbDOState0.Checked = False
                Else
                    cbDOState0.Checked = True
                End If

                ' Rebuilds valText before taking the first digit pair, the high byte for outputs
                ' 8-15.
                valText = Mid(text, 7, Len(text) - 7)
                valText2 = Mid(valText, 1, 2)
                valByte = Val("&H" & valText2)

                If (valByte And &H80) = 0 Then
                    cbDOState15.Checked = False
                Else
                    cbDOState15.Checked = True
                End If
                If (valByte And &H40) = 0 Then
                    cbDOState14.Checked = False
                Else
                    cbDOState14.Checked = True
                End If
                If (valByte And &H20) = 0 Then
                    cbDOState13.Checked = False
                Else
                    cbDOState13.Checked = True
                End If
                If (valByte And &H10) = 0 Then
                    cbDOState12.Checked = False
                Else
                    cbDOState12.Checked = True
                End If
                If (valByte And &H8) = 0 Then
                    cbDOState11.Checked = False
                Else
                    cbDOState11.Checked = True
                End If
                If (valByte And &H4) = 0 Then
                    cbDOState10.Checked = False
                Else
                    cbDOState10.Checked = True
                End If
                If (valByte And &H2) = 0 Then
                    cbDOState9.Checked = False
                Else
                    cbDOState9.Checked = True
                End If
                If (valByte And &H1) = 0 Then
                    cbDOState8.Checked = False
                Else
                    cbDOState8.Checked = True
                End If

            End If

            ' Every frame is logged after parsing, whether or not its tag matched a branch.
            rtLog.AppendText("Received: " & text & vbCrLf)

        End If

    End Sub

    Private Sub DAEnetIP3_Demo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts the receive buffer empty before any port is opened.
        strCurrCommand = ""
    End Sub

    Private Sub bnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnClose.Click
        Try
            SerialPort1.Close()
            rtLog.AppendText("Com Port closed" & vbCrLf)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DAEnetIP3_Demo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Releases the port when the window closes, so it is not left open after the form is gone.
        SerialPort1.Close()

    End Sub

    ''' <summary>
    ''' Only sends the query; the input boxes change when the reply is processed.
    ''' </summary>
    Private Sub bnGetDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnGetDI.Click
        GetDI()
    End Sub

    ''' <summary>
    ''' Only sends the eight channel queries; bars and labels change as each reply is processed.
    ''' </summary>
    Private Sub bnGetAI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnGetAI.Click
        GetAI()
    End Sub
End Class
