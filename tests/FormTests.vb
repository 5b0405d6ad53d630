' Each use of the window, on the real form against the board stand-in.
Public Class FormTests

    <Fact>
    Public Sub OpenAndCloseThePortAndClosingTheWindowClosesIt()
        ' An empty argument string still starts the board, with its input byte and all eight
        ' counts at 0.
        Using link As New Link("")
            link.Open()
            link.Form.bnClose.PerformClick()
            Assert.Contains("Com Port closed", link.Form.rtLog.Text)
            ' Reopening works only because the close button released the port; Open throws while a
            ' writer is still held.
            link.Open()
            link.Form.Close()
            ' Closing the window must close the port too, so a later Write finds no writer and
            ' throws.
            Assert.Throws(Of InvalidOperationException)(Sub() link.Form.SerialPort1.Write("00BVG=?;"))
        End Using
    End Sub

    <Fact>
    Public Sub TickingOneOutputSendsItsHexDigit()
        Using link As New Link("")
            link.Open()
            link.Form.cbDO12.Checked = True
            link.Form.cbDO12.Checked = False
            ' DO 12 goes out as hex digit C; the board gets frames in order, so once the clearing
            ' frame has arrived the setting one is already there.
            Assert.True(Link.WaitFor(Function() link.BoardGot("Got: 00ASC=0;")))
            Assert.True(link.BoardGot("Got: 00ASC=1;"))
            Assert.Contains("Send: 00ASC=1;", link.Form.rtLog.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SetAllSendsHighByteFirstAndTicksSendNothing()
        Using link As New Link("")
            link.Form.cbDOAtATime.Checked = True
            ' Before the port is opened, Set ends in a message box and no frame is logged.
            Assert.True(link.ClickToMessageBox(link.Form.bnSetDO))
            Assert.DoesNotContain("Send:", link.Form.rtLog.Text)
            link.Open()
            link.Form.cbDO0.Checked = True
            link.Form.cbDO9.Checked = True
            link.Form.cbDO15.Checked = True
            link.Form.bnSetDO.PerformClick()
            ' Bits 0, 9 and 15 give 0x0001 + 0x0200 + 0x8000 = 8201, four hex digits with the high
            ' byte first.
            Assert.True(Link.WaitFor(Function() link.BoardGot("Got: 00ASG=8201;")))
            ' The ready line plus this one Got line: the ticks sent nothing, and a set frame draws
            ' no reply, so there is no Sent line.
            Assert.Equal(2, link.BoardLines.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GetDOTicksTheOutputsTheBoardHolds()
        Using link As New Link("")
            Assert.True(link.ClickToMessageBox(link.Form.bnGetDO))
            link.Open()
            link.Form.cbDO0.Checked = True
            link.Form.cbDO9.Checked = True
            ' The two ticks left bits 0 and 9 set on the board, so its ASG reply is 0201.
            link.Form.bnGetDO.PerformClick()
            Assert.True(Link.WaitFor(Function() link.Form.cbDOState9.Checked))
            Dim ticked = link.Form.GroupBox2.Controls.OfType(Of CheckBox)().Where(Function(c) c.Checked).Select(Function(c) c.Text)
            Assert.Equal({"DO 0", "DO 9"}, ticked.OrderBy(Function(t) t).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub GetDITicksBitNToDIn()
        ' A5 is 1010 0101 in binary, so bits 0, 2, 5 and 7 are set.
        Using link As New Link("A5")
            Assert.True(link.ClickToMessageBox(link.Form.bnGetDI))
            link.Open()
            link.Form.bnGetDI.PerformClick()
            Assert.True(Link.WaitFor(Function() link.Form.cbDI7.Checked))
            Dim ticked = link.Form.GroupBox4.Controls.OfType(Of CheckBox)().Where(Function(c) c.Checked).Select(Function(c) c.Text)
            Assert.Equal({"DI 0", "DI 2", "DI 5", "DI 7"}, ticked.OrderBy(Function(t) t).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub GetAIShowsCountsThenVolts()
        ' The first value is the input byte; the next eight are the counts for AI0 to AI7, so AI3
        ' is 512 and AI7 is 1023.
        Using link As New Link("00 0 0 0 512 0 0 0 1023")
            link.Open()
            link.Form.bnGetAI.PerformClick()
            Assert.True(Link.WaitFor(Function() link.Form.labAinVal7.Text = "1023"))
            Assert.Equal("512", link.Form.labAinVal3.Text)
            Assert.Equal(512, link.Form.pbAin3.Value)
            link.Form.cbVin.Checked = True
            link.Form.bnGetAI.PerformClick()
            Assert.True(Link.WaitFor(Function() link.Form.labAinVal7.Text.Trim() = "2.5"))
            ' 1023 counts show as 2.5, so 512 counts give 512 × 2.5 / 1023 ≈ 1.251; the bar keeps
            ' the raw count.
            Assert.Equal(1.251, Val(link.Form.labAinVal3.Text), 3)
            Assert.Equal(512, link.Form.pbAin3.Value)
        End Using
    End Sub

    <Fact>
    Public Sub EveryFrameIsLoggedAndClearEmptiesTheLog()
        Using link As New Link("3C")
            link.Open()
            link.Form.bnGetDI.PerformClick()
            Assert.True(Link.WaitFor(Function() link.Form.rtLog.Text.Contains("Received: 00BVG=3C;")))
            Assert.Contains("Send: 00BVG=?;", link.Form.rtLog.Text)
            link.Form.bnClearLog.PerformClick()
            Assert.Equal("", link.Form.rtLog.Text)
        End Using
    End Sub

End Class
