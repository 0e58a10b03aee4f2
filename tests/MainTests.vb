''' <summary>
''' Checks the main form's startup text and layout, which URL ordering opens in trial and full
''' modes, and that ordering with no browser on the path does not throw. The tests share the default
''' form instance from My.Forms and the global IS_TRIAL_VERSION flag, so any test that changes
''' either restores it in Finally. Browser launches are observed through a log file that WaitForLine
''' polls.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub StartShowsMainWindowLaidOutByINIT_OBRILIN()
        Dim f As Main = Global.Generate_Word_List.My.Forms.Main
        f.Show()
        Try
            Assert.Equal("Generate Word List [Demo]", f.Text)
            Assert.True(f.ORDERBUTTON.Visible)
            Assert.Equal(APP_SHORT_DESC, f.lblShortDesc.Text)
            Assert.Equal("Copyright " & Now.Year & " © Example Software", f.lblCopyright.Text)

            Assert.Equal(New Rectangle(10, 350, f.ClientSize.Width - 20, 40), f.Panel1.Bounds)
            Assert.Equal(10, f.lblCopyright.Left)
            Assert.Equal(f.Panel1.Width - f.lblURL.Width - 10, f.lblURL.Left)
            Assert.Equal(CInt(20 - f.lblCopyright.Height / 2), f.lblCopyright.Top)
            Assert.Equal(New Point(10, 3), f.ICO.Location)
            Assert.Equal(New Point(f.ICO.Right + 7, 7), f.lblTITLE.Location)
            Assert.Equal(New Point(f.ICO.Right + 8, f.lblTITLE.Bottom - 2), f.lblShortDesc.Location)
            Assert.Equal(New Point(f.ClientSize.Width - f.ORDERBUTTON.Width - 13, 13), f.ORDERBUTTON.Location)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OrderNowOpensOrderingUrlAndFullVersionHidesIt()
        Dim log As String = IO.Path.GetTempFileName()
        ' The path climbs four folders from the test output directory to the stub, and the test
        ' expects each URL it opens as one line in the BROWSER_LOG file.
        Environment.SetEnvironmentVariable("BROWSER", IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/browser")))
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Dim f As Main = Global.Generate_Word_List.My.Forms.Main
        Try
            f.Show()
            f.ORDERBUTTON.PerformClick()
            Assert.Equal("http://www.shop-sample.example/order/generate-word-list", WaitForLine(log, 0))

            ' Switching to full mode and re-running INIT_OBRILIN must change the title, hide the
            ' button and send OPEN_ORDERING_URL to the product page.
            IS_TRIAL_VERSION = False
            INIT_OBRILIN()
            Assert.Equal("Generate Word List", f.Text)
            Assert.False(f.ORDERBUTTON.Visible)
            OPEN_ORDERING_URL()
            Assert.Equal("http://www.shop-sample.example/products/generate-word-list", WaitForLine(log, 1))
        Finally
            IS_TRIAL_VERSION = True
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OrderNowWithoutBrowserReturnsQuietly()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' With no browser findable, the test passes only if ORDER_NOW lets no exception escape.
        Environment.SetEnvironmentVariable("PATH", "/nonexistent")
        Try
            ORDER_NOW(Nothing, EventArgs.Empty)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    Private Function WaitForLine(ByVal file As String, ByVal index As Integer) As String
        ' Polls up to 100 times, 100 ms apart, about ten seconds; index is zero-based, and Nothing
        ' is returned if that line never appears.
        For i As Integer = 1 To 100
            Dim lines() As String = IO.File.ReadAllLines(file)
            If lines.Length > index Then Return lines(index)
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

End Class
