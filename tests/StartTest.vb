<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTest

    <Fact>
    Public Sub StartOpensTheWindowWithItsSixGroups()
        Dim form = Link.StartForm()
        Try
            Assert.Equal("DAEnetIP3 SOIP Demo", form.Text)
            Dim titles = form.Controls.OfType(Of GroupBox)().Select(Function(g) g.Text).ToList()
            For Each title In {"Set Digital Outputs", "Get Digital Outputs", "Analog Inputs", "Digital Inputs", "Settings", "Log"}
                ' Each title must match exactly one group by prefix, so a group whose text goes on
                ' after the title still counts.
                Assert.Single(titles, Function(t) t.StartsWith(title))
            Next
        Finally
            ' Closes the shown form even when an assertion fails.
            form.Close()
        End Try
    End Sub

End Class
