Imports System.IO
Imports System.Reflection

Public Class SalesTests

    <Fact>
    Public Sub LinkHandsTheAddressToTheBrowser()
        ' A stubs folder four levels above the test binaries goes first on PATH so that launching
        ' a browser finds the stub, and BROWSER_LOG names the temporary file it is expected to
        ' write to.
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Dim main = ShowMain()
        main.TabControl1.SelectedTab = main.tbSales
        Application.DoEvents()

        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(main.LinkLabel1, {New LinkLabelLinkClickedEventArgs(main.LinkLabel1.Links(0))})

        ' The browser runs outside the test, so the log is polled every 100 ms for up to ten
        ' seconds before the address is compared.
        Dim waited = Stopwatch.StartNew()
        Do While File.ReadAllText(log) = "" AndAlso waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(100)
        Loop
        Assert.Equal("www.restrictorcompany.example", File.ReadAllText(log).Trim())
        ' Following the link leaves the main form open and visible.
        Assert.True(main.Visible)
        main.Close()
        File.Delete(log)
    End Sub

End Class
