' The rules the jobs rest on: how replies are cut into frames, and the errors of Open.
Public Class RuleTests

    <Fact>
    Public Sub ReplySplitOverTwoReadsAndTwoRepliesInOneReadAreEachHandledOnceWhole()
        Using link As New Link(Nothing)
            link.Open()
            link.Send("00BVG=8")
            Assert.False(Link.WaitFor(Function() link.Form.rtLog.Text.Contains("Received"), 500))
            link.Send("1;00BVG=02;00CV3=512;")
            Assert.True(Link.WaitFor(Function() link.Form.labAinVal3.Text = "512"))
            Dim received = link.Form.rtLog.Lines.Where(Function(l) l.StartsWith("Received")).ToArray()
            Assert.Equal({"Received: 00BVG=81;", "Received: 00BVG=02;", "Received: 00CV3=512;"}, received)
            Assert.True(link.Form.cbDI1.Checked)
            Assert.False(link.Form.cbDI7.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub OpenErrorsEndInAMessageBoxNotAnOpenPort()
        Using link As New Link("")
            link.Form.tfComBaud.Text = "fast"
            Assert.True(link.ClickToMessageBox(link.Form.bnOpen))
            link.Form.tfComBaud.Text = "9600"
            link.Form.tfComName.Text = link.Port & ".missing"
            Assert.True(link.ClickToMessageBox(link.Form.bnOpen))
            Assert.DoesNotContain("Com Port opened", link.Form.rtLog.Text)
            link.Form.tfComName.Text = link.Port
            link.Open()
            Assert.True(link.ClickToMessageBox(link.Form.bnOpen))
            Assert.Single(link.Form.rtLog.Lines, "Com Port opened")
        End Using
    End Sub

End Class
