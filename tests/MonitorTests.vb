Imports PingGraph2007

''' <summary>
''' The monitor: its start-up and window commands, the checks of each type, the sensor file, the
''' Properties dialog's Save, and the display and failure log rules of the Timer1 tick.
''' </summary>
Public Class MonitorTests
    Implements IDisposable

    ''' <summary>
    ''' The monitor's default settings object is shared by every test, so the constructor resets it
    ''' and points the sensor, agent and log files into a fresh temp folder.
    ''' </summary>
    ReadOnly Settings As PingGraph2007.My.MySettings = PingGraph2007.My.MySettings.Default
    ReadOnly Temp As String = TempFolder()
    ReadOnly Pages As New PageServer
    Dim frmMonitor As frmMain

    Sub New()
        Settings.Reset()
        Settings.InputFile = Path.Combine(Temp, "Sensors.txt")
        Settings.AgentFile = Path.Combine(Temp, "AgentData.txt")
        Settings.LogFile = Path.Combine(Temp, "Failures.log")
        ' Short 200 ms test and agent intervals keep the tests' waits brief.
        Settings.TestInterval = 200
        Settings.AgentInterval = 200
        frmMonitor = PingGraph2007.My.MyProject.Forms.frmMain
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The check threads are stopped before the form is disposed, and the disposed default
        ' instance lets the next test's constructor get a new frmMain.
        frmMonitor.StopThreads()
        frmMonitor.Dispose()
        Pages.Dispose()
    End Sub

    ''' <summary>
    ''' Points slot N at a page that returns the given text, such as "150".
    ''' </summary>
    Private Sub SetPage(ByVal intSlot As Integer, ByVal strBody As String)
        ' Settings is indexed by property name, so SetPage(3, "150") sets Server3 to the page URL
        ' ending in 150 and Server3Type to HTTP; the page server answers with that path text.
        Settings("Server" & intSlot) = Pages.Url & strBody
        Settings("Server" & intSlot & "Type") = "HTTP"
    End Sub

    <Fact>
    Public Sub TheProgramsStartOpensTheWindowWithItsPanelsAndLabels()
        ' Slot 1's label is set before start so the first upper label can be matched against it,
        ' while slot 20 keeps its default name.
        Settings.Label1 = "First host"
        Dim appMonitor As New PingGraph2007.My.MyApplication
        Dim intPanels As Integer
        Dim strUpper As String = "", strLower As String = ""
        ' Run blocks until the main window closes, so a one-second timer started beforehand reads
        ' the window's picture boxes and labels from inside the program's message loop and then
        ' closes it.
        Dim tmrLook As New Timer With {.Interval = 1000}
        AddHandler tmrLook.Tick, Sub()
                                     tmrLook.Stop()
                                     frmMonitor = PingGraph2007.My.MyProject.Forms.frmMain
                                     intPanels = frmMonitor.Controls.OfType(Of PictureBox)().Count()
                                     strUpper = frmMonitor.Label21.Text & "|" & frmMonitor.Label40.Text
                                     strLower = frmMonitor.Label1.Text
                                     frmMonitor.Close()
                                 End Sub
        tmrLook.Start()
        appMonitor.Run(New String() {})

        ' The window is expected to hold 20 picture boxes, Label21 and Label40 the first and
        ' twentieth names, and Label1 a whole number of milliseconds.
        Assert.Equal(20, intPanels)
        Assert.Equal("First host|Host 20", strUpper)
        Assert.Matches("^\d+ ms$", strLower)
    End Sub

    <Fact>
    Public Sub TheWindowCommandsOpenPropertiesToggleMaximizeAndClose()
        ' Xvfb has no window manager to carry out a shown window's maximize, so the toggle is
        ' checked before the window is shown.
        frmMonitor.MaximizeToolStripMenuItem.PerformClick()
        Assert.Equal(FormWindowState.Maximized, frmMonitor.WindowState)
        frmMonitor.MaximizeToolStripMenuItem.PerformClick()
        Assert.Equal(FormWindowState.Normal, frmMonitor.WindowState)

        frmMonitor.Show()
        ' Button1 and the Properties menu item are each expected to open exactly one modal window,
        ' a frmSetup, which the timer closes.
        For Each cmdProperties As Action In {Sub() frmMonitor.Button1.PerformClick(), Sub() frmMonitor.PropertiesToolStripMenuItem.PerformClick()}
            Dim lstShown As List(Of Form) = WhileModal(cmdProperties, Sub(frmDialog) frmDialog.Close())
            Assert.IsType(Of frmSetup)(lstShown.Single())
        Next

        ' Button3 is expected to close the window, leaving it disposed.
        frmMonitor.Button3.PerformClick()
        Assert.True(frmMonitor.IsDisposed)
    End Sub

    <Fact>
    Public Sub EachSlotIsCheckedByItsType()
        ' Slot 2 reads a page that returns 150, and slot 3 takes its time from the agent file's
        ' third line, 77.
        SetPage(2, "150")
        Settings.Server3Type = "AGENT"
        File.WriteAllLines(Settings.AgentFile, {"1", "2", "77"})
        ' A poll while the agent holds the file leaves it to the next poll.
        Using objAgentWrite As New FileStream(Settings.AgentFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            frmMonitor.LoadAgentData()
        End Using
        frmMonitor.Show()

        Assert.True(WaitFor(Function() frmMonitor.Label2.Text = "150 ms" AndAlso frmMonitor.Label3.Text = "77 ms"), _
                    frmMonitor.Label2.Text & "|" & frmMonitor.Label3.Text)
        ' Every slot starts at 0 ms, so the ICMP slot is read once its check has surely run.
        WaitFor(Function() False, 600)
        Assert.Matches("^\d+ ms$", frmMonitor.Label1.Text)
        ' No sensor file exists, so the source is expected to be "Settings File".
        Assert.Equal("Settings File", frmMonitor.strSource)
    End Sub

    <Fact>
    Public Sub ASensorFileOverridesTheHostsAndAMalformedOneShowsTheMessage()
        ' The first line renames slot 1, the empty line leaves slot 2 as Host 2, and the third
        ' line's lower-case http is expected to be stored as HTTP for slot 3.
        File.WriteAllLines(Settings.InputFile, {"127.0.0.1,From file,icmp", "", "localhost,Third,http"})
        frmMonitor.LoadSettings()
        Assert.Equal(Settings.InputFile, frmMonitor.strSource)
        Assert.Equal("From file|Host 2|Third", frmMonitor.Label21.Text & "|" & frmMonitor.Label22.Text & "|" & frmMonitor.Label23.Text)
        Assert.Equal("HTTP", Settings.Server3Type)

        ' A line holding only a host is malformed: loading is expected to show one message and
        ' fall back to the settings, with strSource back at "Settings File".
        File.WriteAllLines(Settings.InputFile, {"localhost"})
        Dim lstShown As List(Of Form) = WhileModal(Sub() frmMonitor.LoadSettings(), Sub(frmBox) frmBox.Close())
        Assert.Equal(1, lstShown.Count)
        Assert.Equal("Settings File", frmMonitor.strSource)
        ' The file is closed again, so the user can mend it as the message asks.
        File.WriteAllLines(Settings.InputFile, {"localhost,Mended,icmp"})
        ' Loading again after the file is mended picks up the new label.
        frmMonitor.LoadSettings()
        Assert.Equal("Mended", frmMonitor.Label21.Text)
    End Sub

    <Fact>
    Public Sub SaveInPropertiesRestartsTheChecksWithTheNewHosts()
        ' Slot 1 is first seen at 150 ms, so the later 300 ms reading proves the checks restarted
        ' with the new URL.
        SetPage(1, "150")
        frmMonitor.Show()
        Assert.True(WaitFor(Function() frmMonitor.Label1.Text = "150 ms"), frmMonitor.Label1.Text)

        Dim dlgSetup As New frmSetup
        dlgSetup.Show()
        Assert.Equal(20, dlgSetup.DataGridView1.Rows.Count)
        ' Column 1 of row 0 holds slot 1's host, replaced here with the page that returns 300.
        dlgSetup.DataGridView1.Rows(0).Cells(1).Value = Pages.Url & "300"
        dlgSetup.btnOK.PerformClick()

        Assert.True(WaitFor(Function() frmMonitor.Label1.Text = "300 ms"), frmMonitor.Label1.Text)
        ' Reload confirms the new URL was stored and not just shown.
        Settings.Reload()
        Assert.Equal(Pages.Url & "300", Settings.Server1)
    End Sub

    <Fact>
    Public Sub TheDisplayShowsEachRangeTimeoutAndErrorInItsColour()
        ' Bodies 5, 100, 200, 500 and 900 each fall in a different range, 0 is expected to show as
        ' Timeout, and slot 7's closed port as Error.
        Dim arrBodies() As String = {"5", "100", "200", "500", "900", "0"}
        For X As Integer = 1 To 6
            SetPage(X, arrBodies(X - 1))
        Next
        Settings.Server7 = ClosedUrl()
        Settings.Server7Type = "HTTP"
        frmMonitor.Show()
        Dim arrTexts() As String = {"5 ms", "100 ms", "200 ms", "500 ms", "900 ms", "Timeout", "Error"}
        Assert.True(WaitFor(Function() Enumerable.Range(1, 7).All(Function(X) frmMonitor.Controls("Label" & X).Text = arrTexts(X - 1))))

        ' The bottom-right pixel of each graph is expected in its range's line colour, the timeout
        ' colour, or for the error slot the graph background colour.
        Dim arrExpected() As Color = {Settings.Line1Col, Settings.Line2Col, Settings.Line3Col, Settings.Line4Col, Settings.Line5Col, Settings.TimeoutColor, Settings.GraphBColor}
        For X As Integer = 1 To 7
            Dim bmpGraph As Bitmap = CType(CType(frmMonitor.Controls("PictureBox" & X), PictureBox).Image, Bitmap)
            Dim colBottom As Color = bmpGraph.GetPixel(bmpGraph.Width - 1, bmpGraph.Height - 1)
            Assert.Equal(arrExpected(X - 1).ToArgb(), colBottom.ToArgb())
        Next
        ' The timeout graph's top-right pixel is also expected in the timeout colour.
        Dim bmpTimeout As Bitmap = CType(frmMonitor.PictureBox6.Image, Bitmap)
        Assert.Equal(Settings.TimeoutColor.ToArgb(), bmpTimeout.GetPixel(bmpTimeout.Width - 1, 0).ToArgb())
        ' The 900 ms label is expected in LLabelsColor, while the Timeout and Error labels take
        ' their own colours.
        Assert.Equal(Settings.LLabelsColor, frmMonitor.Label5.ForeColor)
        Assert.Equal(Settings.TimeoutColor, frmMonitor.Label6.ForeColor)
        Assert.Equal(Settings.ErrorColor, frmMonitor.Label7.ForeColor)
    End Sub

    <Fact>
    Public Sub TimeoutsAreCountedUntilTheHostAnswers()
        ' A body of 0 reads as a timeout, so slot 1's entry in arrFailedTimes, read through
        ' reflection, is expected to count up to at least 3.
        SetPage(1, "0")
        frmMonitor.Show()
        Dim arrFailed() As Integer = Nothing
        Assert.True(WaitFor(Function()
                                arrFailed = PrivateField(frmMonitor, "arrFailedTimes")
                                Return arrFailed(1) >= 3
                            End Function))

        ' After the reload slot 1 answers in 5 ms, and its timeout count is then expected back at
        ' 0.
        SetPage(1, "5")
        frmMonitor.LoadSettings()
        Assert.True(WaitFor(Function() frmMonitor.Label1.Text = "5 ms"))
        Assert.Equal(0, arrFailed(1))
    End Sub

    <Fact>
    Public Sub WithLogSpikesEachChangeIsLogged()
        ' With LogSpikes each status change of a logged slot is written: slot 1 answers, slot 2
        ' times out and slot 3 starts on an OK page.
        Settings.SaveLog = True
        Settings.LogSpikes = True
        SetPage(1, "5")
        SetPage(2, "0")
        SetPage(3, "5")
        Settings.LogS1 = True
        Settings.LogS2 = True
        Settings.LogS3 = True
        frmMonitor.Show()
        ' A fresh status is the error status, so the error is logged once it follows an OK.
        Assert.True(WaitFor(Function() File.Exists(Settings.LogFile) AndAlso File.ReadAllText(Settings.LogFile).Contains(Settings.Server3 & ", Test OK, ")))
        ' Slot 3 is then pointed at a closed port and reloaded, so its change from OK is expected
        ' to log an Access Error line.
        Settings.Server3 = ClosedUrl()
        frmMonitor.LoadSettings()

        Dim strLog As String = ""
        ' The log is read again until all three kinds of line appear; strLog shows what was found
        ' if the wait runs out.
        Assert.True(WaitFor(Function()
                                strLog = File.ReadAllText(Settings.LogFile)
                                Return strLog.Contains(Settings.Server1 & ", Test OK, ") AndAlso _
                                       strLog.Contains(Settings.Server2 & ", Test Failed, ") AndAlso _
                                       strLog.Contains(Settings.Server3 & ", Access Error, ")
                            End Function), strLog)
    End Sub

    <Fact>
    Public Sub WithoutLogSpikesATimeoutIsLoggedOnlyPastLogFailedTimes()
        Settings.SaveLog = True
        ' A limit of 1000 is far beyond the timeouts slot 1 can reach in these waits, so only slot
        ' 2's Test OK is expected, with no Test Failed line.
        Settings.LogFailedTimes = 1000
        SetPage(1, "0")
        SetPage(2, "5")
        Settings.LogS1 = True
        Settings.LogS2 = True
        frmMonitor.Show()

        Assert.True(WaitFor(Function() File.Exists(Settings.LogFile) AndAlso File.ReadAllText(Settings.LogFile).Contains(", Test OK, ")))
        ' Pumping for 1.5 s gives slot 1 time to time out repeatedly before the log is checked.
        WaitFor(Function() False, 1500)
        Assert.DoesNotContain("Test Failed", File.ReadAllText(Settings.LogFile))

        ' Lowering the limit to 2 while the form runs is expected to let slot 1's counted timeouts
        ' pass it and log its failure.
        Settings.LogFailedTimes = 2
        Assert.True(WaitFor(Function() File.ReadAllText(Settings.LogFile).Contains(Settings.Server1 & ", Test Failed, ")))
    End Sub

End Class
