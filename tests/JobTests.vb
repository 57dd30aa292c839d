Imports System.Reflection
Imports Microsoft_ISO_Downloader_1._0
Imports Program = Microsoft_ISO_Downloader_1._0.My
Imports Xunit

''' <summary>
''' xUnit creates one StandIns for all tests in this class and disposes it after the last one. The
''' ad server process and the environment variables are therefore shared, so a test that stops the
''' server must start it again.
''' </summary>
Public Class JobTests
    Implements IClassFixture(Of StandIns)

    Private ReadOnly standIns As StandIns

    Public Sub New(standIns As StandIns)
        Me.standIns = standIns
    End Sub

    ' Show raises Load, as the program's start does.
    Private Shared Function Loaded() As Form1
        Dim window As New Form1()
        window.Show()
        Return window
    End Function

    ''' <summary>
    ''' Polls every 100 ms and returns quietly after 30 seconds. A timeout then shows up as the
    ''' caller's next assertion failing, not as an exception here.
    ''' </summary>
    Private Shared Sub WaitFor(done As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(30)
        Do Until done() OrElse Now > deadline
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    <Fact>
    Public Sub Start_OpensForm1AsTheMainWindow()
        Dim application As Program.MyApplication = Nothing
        ' The entry point runs a message loop that blocks until the main form closes, so it runs
        ' on its own thread. My.Application is kept per thread, so it is read on that thread to
        ' reach the same form.
        Dim start As New Threading.Thread(
            Sub()
                application = Program.MyProject.Application
                GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
            End Sub)
        start.Start()
        WaitFor(Function() application IsNot Nothing AndAlso application.ApplicationContext.MainForm IsNot Nothing AndAlso application.ApplicationContext.MainForm.Visible)

        Dim window As Form = application.ApplicationContext.MainForm
        Assert.IsType(Of Form1)(window)
        Assert.Equal("Microsoft ISO Downloader Premium 2020 1.6", window.Text)
        ' The form belongs to the other thread, so it is closed through Invoke. Closing the main
        ' form ends the message loop, which lets Join return.
        window.Invoke(Sub() window.Close())
        Assert.True(start.Join(30000))
    End Sub

    <Fact>
    Public Sub Load_ShowsTheOsDetails()
        Using window As Form1 = Loaded()
            Assert.Equal(New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, window.Label2.Text)
            Assert.Equal("1909", window.Label5.Text)
            Assert.Equal("18363.592", window.Label7.Text)
            Assert.Equal("64 Bit", window.Label8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Load_ShowsTheBannerAndKeepsItsLink()
        Using window As Form1 = Loaded()
            ' The image is the 160x600 PNG from the ad server, and the setting holds the text the
            ' server returns for /160x600.txt.
            Assert.True(window.PictureBox2.Visible)
            Assert.Equal(New Size(160, 600), window.PictureBox2.Image.Size)
            Assert.Equal(StandIns.Link, Program.Settings.banner160x160)
        End Using
    End Sub

    <Fact>
    Public Sub Load_WithTheAdServerDown_StillShowsTheOsDetailsAndNoBanner()
        ' Stopping the shared server affects later tests, so the Finally block starts it again
        ' even when an assertion fails.
        standIns.StopAdServer()
        Try
            Using window As Form1 = Loaded()
                Assert.Equal("18363.592", window.Label7.Text)
                Assert.False(window.PictureBox2.Visible)
            End Using
        Finally
            standIns.StartAdServer()
        End Try
    End Sub

    <Fact>
    Public Sub BannerClick_OpensOnlyHttpAndHttpsLinks()
        ' OnClick is protected on Control, so it is called through reflection to raise Click on
        ' the picture box without showing the window.
        Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using window As New Form1()
            ' Each of these links must return without throwing. Any exception would come out of
            ' Invoke and fail the test.
            For Each kept As String In {"", "ftp://vendor.example/offer"}
                Program.Settings.banner160x160 = kept
                click.Invoke(window.PictureBox2, {EventArgs.Empty})
            Next

            ' Mono cannot hand a URL to a browser, so reaching Process.Start shows as Win32Exception.
            Program.Settings.banner160x160 = StandIns.Link
            ' Invoke wraps an exception thrown inside the handler in a TargetInvocationException,
            ' so the real cause is checked as its inner exception.
            Dim failure As Exception = Assert.Throws(Of TargetInvocationException)(Sub() click.Invoke(window.PictureBox2, {EventArgs.Empty}))
            Assert.IsType(Of ComponentModel.Win32Exception)(failure.InnerException)
        End Using
    End Sub

    <Fact>
    Public Sub IsoToUsb_WritesTheBundledToolAndStartsIt()
        Dim log As String = IO.Path.Combine(IO.Path.GetTempPath(), "rufus-3.8.log")
        ' Deleting the log first means any line found later comes from this click. File.Delete
        ' does nothing when the file is absent.
        IO.File.Delete(log)
        Using window As Form1 = Loaded()
            window.Button2.PerformClick()
        End Using

        ' The click writes the embedded resource to the temp folder. Comparing all the bytes
        ' checks that the copy is complete.
        Assert.Equal(Program.Resources.rufus_3_8, IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath(), "rufus-3.8.exe")))
        ' The tool runs as a separate process, so its log line may appear after the click returns.
        ' Single then requires exactly one run.
        WaitFor(Function() IO.File.Exists(log))
        Assert.EndsWith("rufus-3.8.exe", IO.File.ReadAllLines(log).Single())
    End Sub
End Class
