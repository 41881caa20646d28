''' <summary>
''' Tests the main form through its shared default instance from My.Forms. The first test checks
''' that the form shows with the expected title and a 16-pixel-wide icon. The second points Mono at
''' an empty temporary registry and seeds framework setup keys, then clicks the button and compares
''' the list rows. Both tests close the form at the end.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub MainFormOpensWithTitleAndIcon()
        Dim form As WindowsApplication1.Form1 = WindowsApplication1.My.MyProject.Forms.Form1
        form.Show()
        Assert.True(form.Visible)
        Assert.Equal("Microsoft NET. Framework - Checker", form.Text)
        Assert.Equal(16, form.Icon.Width)
        form.Close()
    End Sub

    <Fact>
    Public Sub CheckVersionsListsInstalledVersionsOnce()
        ' Mono keeps the registry in files under MONO_REGISTRY_PATH, read at its first use.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()))
        Dim ndp As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP")
        Dim v2 As RegistryKey = ndp.CreateSubKey("v2.0.50727")
        v2.SetValue("Version", "2.0.50727.4927")
        v2.SetValue("SP", 2)
        v2.SetValue("Install", 1)
        For Each edition As String In {"client", "full"}
            Dim v4 As RegistryKey = ndp.CreateSubKey("v4\" & edition)
            v4.SetValue("Version", "4.0.30319")
            v4.SetValue("Install", 1)
        Next
        ' Only the full edition gets SP, so only its expected row ends with SP0.
        ndp.CreateSubKey("v4\full").SetValue("SP", 0)
        ndp.CreateSubKey("CDF").SetValue("Install", 1)
        ' Install is 0 here, and no v1.1 row appears in the expected list.
        Dim notInstalled As RegistryKey = ndp.CreateSubKey("v1.1.4322")
        notInstalled.SetValue("Version", "1.1.4322.573")
        notInstalled.SetValue("Install", 0)

        Dim form As WindowsApplication1.Form1 = WindowsApplication1.My.MyProject.Forms.Form1
        form.Show()
        ' Cells are joined with "|" below, so an entry without "|" is an item with a single cell.
        Dim expected As String() = {
            "Microsoft NET. Framework v4 client  4.0.30319",
            "Microsoft NET. Framework v4 full  4.0.30319  SP0",
            "Microsoft NET. Framework|v2.0.50727  2.0.50727.4927  SP2||",
            "Microsoft NET. Framework|v4  ||"}
        ' The second click must give the same rows, so a repeated check must not add duplicates.
        For click As Integer = 1 To 2
            form.Button1.PerformClick()
            Dim rows As New List(Of String)
            For Each row As ListViewItem In form.ListView1.Items
                rows.Add(String.Join("|", row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(cell) cell.Text)))
            Next
            ' Ordinal sorting makes the comparison independent of the order in which items were
            ' added.
            rows.Sort(StringComparer.Ordinal)
            Assert.Equal(expected, rows)
        Next
        form.Close()
    End Sub

End Class
