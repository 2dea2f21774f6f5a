<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class WindowTests

    <Fact>
    Public Sub MainForm_ShowsWithoutException()
        Using form As New MainForm()
            form.Show()
            Application.DoEvents()
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ConsentManagerForm_ShowsWithoutException()
        Using form As New ConsentManagerForm()
            form.Show()
            Application.DoEvents()
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
