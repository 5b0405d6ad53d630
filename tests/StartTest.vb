<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTest

    ' Starts the main form the way My.MyApplication.Main does, and shows it.
    Friend Shared Function StartForm() As WindowsApplication1.DAEnetIP3_Demo
        Dim app As New WindowsApplication1.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form As WindowsApplication1.DAEnetIP3_Demo = app.GetType().GetProperty("MainForm", flags).GetValue(app)
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsSixGroups()
        Dim form = StartForm()
        Try
            Assert.Equal("DAEnetIP3 SOIP Demo", form.Text)
            Dim titles = form.Controls.OfType(Of GroupBox)().Select(Function(g) g.Text).ToList()
            For Each title In {"Set Digital Outputs", "Get Digital Outputs", "Analog Inputs", "Digital Inputs", "Settings", "Log"}
                Assert.Single(titles, Function(t) t.StartsWith(title))
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
