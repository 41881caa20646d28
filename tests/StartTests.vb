Public Class StartTests

    <Fact>
    Public Sub MainFormOpensWithTitleAndIcon()
        Dim form As WindowsApplication1.Form1 = WindowsApplication1.My.MyProject.Forms.Form1
        form.Show()
        Assert.True(form.Visible)
        Assert.Equal("Microsoft NET. Framework - Checker", form.Text)
        Assert.Equal(16, form.Icon.Width)
        form.Close()
    End Sub

End Class
