Imports PG2007Agent

''' <summary>
''' The agent: its checks and the agent file, the servers file, and its settings dialog.
''' </summary>
Public Class AgentTests
    Implements IDisposable

    ReadOnly Settings As PG2007Agent.My.MySettings = PG2007Agent.My.MySettings.Default
    ReadOnly Temp As String = TempFolder()
    ReadOnly Pages As New PageServer
    Dim frmAgent As frmMain

    ''' <summary>
    ''' Reset comes first so values changed or saved by an earlier test do not carry over; the
    ''' servers file and agent file are then pointed into this test's own temp folder before the
    ''' form is fetched.
    ''' </summary>
    Sub New()
        Settings.Reset()
        Settings.InputFile = Path.Combine(Temp, "Servers.txt")
        Settings.AgentFile = Path.Combine(Temp, "AgentData.txt")
        frmAgent = PG2007Agent.My.MyProject.Forms.frmMain
    End Sub

    ''' <summary>
    ''' Disposing the default form instance makes the next test's constructor get a new one from
    ''' My.MyProject.Forms, so each test starts with a fresh agent window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        frmAgent.Dispose()
        Pages.Dispose()
    End Sub

    <Fact>
    Public Sub ChecksWriteTheirMeasuredTimesToTheAgentFile()
        ' Slot 1 pings localhost, slot 2 reads a page on the local server and slot 3 points at a
        ' port where nothing listens; the 200 ms checks and 300 ms writes keep the waits short.
        Settings.Server1 = "localhost"
        Settings.Server2 = Pages.Url
        Settings.Server2Type = "HTTP"
        Settings.Server3 = ClosedUrl()
        Settings.Server3Type = "HTTP"
        Settings.TestInterval = 200
        Settings.AgentWriteInterval = 300
        ' The window's worker reports back through the context of a program's message loop, not
        ' through the one xunit gives the test.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        frmAgent.Show()

        ' The agent file is polled until it has 20 lines and its third line, the closed port's
        ' slot, reads -2; the joined lines go into the failure message if the wait runs out.
        Dim arrLines() As String = Nothing
        Assert.True(WaitFor(Function()
                                arrLines = File.ReadAllLines(Settings.AgentFile)
                                Return arrLines.Length = 20 AndAlso arrLines(2) = "-2"
                            End Function), "agent file: " & Join(arrLines, "|"))
        ' Every slot starts at 0, so the file is read again once the checks have surely run.
        WaitFor(Function() False, 700)
        arrLines = File.ReadAllLines(Settings.AgentFile)
        ' Only non-negative times are required for the first two slots, since measured times vary
        ' from run to run. The source is expected to be "Settings File" because no servers file
        ' was written.
        Assert.True(CInt(arrLines(0)) >= 0, "ICMP localhost: " & arrLines(0))
        Assert.True(CInt(arrLines(1)) >= 0, "HTTP page: " & arrLines(1))
        Assert.Equal("Settings File", frmAgent.strSource)
    End Sub

    <Fact>
    Public Sub AServersFileOverridesTheSettingsSlotBySlot()
        ' The first line sets slot 1 to the loopback address labelled Loopback, while the line
        ' with empty fields and the line without commas are expected to leave slots 2 and 3 with
        ' their default labels.
        File.WriteAllLines(Settings.InputFile, {"127.0.0.1,Loopback,http", ",,", "bad line"})
        frmAgent.LoadSettings()

        ' Once the servers file is used, strSource is expected to hold its path.
        Assert.Equal(Settings.InputFile, frmAgent.strSource)
        Assert.Equal("1. Loopback: 0", frmAgent.lstResults.Items(0))
        Assert.Equal("2. Host 2: 0", frmAgent.lstResults.Items(1))
        Assert.Equal("3. Host 3: 0", frmAgent.lstResults.Items(2))
    End Sub

    <Fact>
    Public Sub SaveStoresTheSettingsAndReloadsTheMainForm()
        ' The grid is expected to hold 20 rows, one per slot; cell 2 of row 0 holds slot 1's
        ' label.
        Dim dlgSetup As New frmSetup
        dlgSetup.Show()
        Assert.Equal(20, dlgSetup.DataGridView1.Rows.Count)
        dlgSetup.txtPingInterval.Text = "750"
        dlgSetup.DataGridView1.Rows(0).Cells(2).Value = "Saved label"
        ' Pressing OK is expected to open exactly one modal window, which the timer closes; the
        ' dialog then ends up disposed and the main form's list shows the new label.
        Dim lstShown As List(Of Form) = WhileModal(Sub() dlgSetup.btnOK.PerformClick(), Sub(frmBox) frmBox.Close())

        Assert.Equal(1, lstShown.Count)
        Assert.True(dlgSetup.IsDisposed)
        Assert.Equal("1. Saved label: 0", frmAgent.lstResults.Items(0))
        ' Reload reads back the stored values, so the checks prove that Save wrote them and did
        ' not just change them in memory.
        Settings.Reload()
        Assert.Equal(750, Settings.TestInterval)
        Assert.Equal("Saved label", Settings.Label1)
    End Sub

    <Fact>
    Public Sub DefaultsResetsTheSavedSettings()
        ' TTL 9 is saved first so that the reset has a stored value to replace.
        Settings.TTL = 9
        Settings.Save()
        Dim dlgSetup As New frmSetup
        dlgSetup.Show()
        ' The confirmation is answered by its Yes button; both the TTL box and the stored TTL are
        ' then expected back at 64.
        WhileModal(Sub() dlgSetup.btnDefault.PerformClick(), Sub(frmBox) Answer(frmBox, "Yes"))

        Assert.Equal("64", dlgSetup.txtPingTTL.Text)
        Settings.Reload()
        Assert.Equal(64, Settings.TTL)
        dlgSetup.Dispose()
    End Sub

    <Fact>
    Public Sub ANonNumericIntervalShowsTheMessageAndKeepsTheDialogOpen()
        Dim dlgSetup As New frmSetup
        dlgSetup.Show()
        ' "soon" cannot be read as a number, so one message box is expected, the dialog stays open
        ' and the write interval keeps 5000, its value after Reset.
        dlgSetup.txtWInterval.Text = "soon"
        Dim lstShown As List(Of Form) = WhileModal(Sub() dlgSetup.btnOK.PerformClick(), Sub(frmBox) frmBox.Close())

        Assert.Equal(1, lstShown.Count)
        Assert.False(dlgSetup.IsDisposed)
        Assert.Equal(5000, Settings.AgentWriteInterval)
        dlgSetup.Dispose()
    End Sub

    <Fact>
    Public Sub TestWriteWritesTheAgentFile()
        Dim dlgSetup As New frmSetup
        dlgSetup.Show()
        ' TabPage1 is selected before the click; the agent file is then expected to start with the
        ' test text and Label5 to show the file path followed by " - OK".
        dlgSetup.TabControl1.SelectedTab = dlgSetup.TabPage1
        dlgSetup.btnAgentTest.PerformClick()

        Assert.StartsWith("Test from Settings Test button - ", File.ReadAllText(Settings.AgentFile))
        Assert.Equal(Settings.AgentFile & " - OK", dlgSetup.Label5.Text)
        dlgSetup.Dispose()
    End Sub

End Class
