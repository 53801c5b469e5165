Imports System.Net
Imports System.Net.NetworkInformation
Imports System.IO

''' <summary>
''' The agent's window. It tests the twenty host slots by their type and writes their latest
''' results to the agent file, which the monitor reads for its AGENT hosts.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' "Settings File" when the hosts come from the settings, otherwise the servers file's name.
    ''' </summary>
    Public strSource As String
    Public bolNetAccess As Boolean

    ''' <summary>
    ''' Host, label and type per slot, indexed 1 to 20.
    ''' </summary>
    Dim arrServers(20), arrLabels(20), arrTypes(20) As String
    ''' <summary>
    ''' Latest result per slot 1 to 20: milliseconds, -1 timeout, -2 any other failure.
    ''' </summary>
    Dim arrResults(20) As Integer
    Dim bytBuffer(31) As Byte
    Dim POptions As PingOptions
    Dim intTimeout, intHTTPTimeout As Integer

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bolNetAccess = TestConnection()
        LoadSettings()
        tmrTest.Start()
        tmrWrite.Start()
        tmrReload.Start()
    End Sub

    Public Function TestConnection() As Boolean
        Return My.Computer.Network.IsAvailable()
    End Function

    ''' <summary>
    ''' Reads the hosts from the settings, lets the servers file override them slot by slot, and
    ''' applies the intervals and the check options.
    ''' </summary>
    Public Sub LoadSettings()
        Dim strSourcePath As String
        For X As Integer = 1 To 20
            arrServers(X) = My.Settings("Server" & X)
            arrLabels(X) = My.Settings("Label" & X)
            arrTypes(X) = UCase(My.Settings("Server" & X & "Type"))
        Next

        strSource = "Settings File"
        ' A bare file name, with no directory part, lies in the program folder.
        If Trim(Path.GetDirectoryName(My.Settings.InputFile)) = "" Then
            strSourcePath = Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.InputFile
        Else
            strSourcePath = My.Settings.InputFile
        End If
        If File.Exists(strSourcePath) Then
            ' Line N, in the form host,label,type, overrides slot N.
            Dim arrLines() As String = File.ReadAllLines(strSourcePath)
            For X As Integer = 1 To Math.Min(20, arrLines.Length)
                Dim arrItems() As String = Split(arrLines(X - 1), ",")
                If arrItems.Length >= 3 AndAlso Trim(arrItems(0)) <> "" Then
                    arrServers(X) = Trim(arrItems(0))
                    arrLabels(X) = Trim(arrItems(1))
                    arrTypes(X) = UCase(Trim(arrItems(2)))
                End If
            Next
            strSource = My.Settings.InputFile
        End If

        POptions = New PingOptions(My.Settings.TTL, My.Settings.NoFragment)
        intTimeout = My.Settings.Timeout
        intHTTPTimeout = My.Settings.HTTPTimeout
        tmrTest.Interval = My.Settings.TestInterval
        tmrWrite.Interval = My.Settings.AgentWriteInterval
        tmrReload.Interval = My.Settings.RefreshInterval
        ShowResults()
    End Sub

    ''' <summary>
    ''' Returns the time in ms, -1 on a timeout and -2 on any other failure.
    ''' </summary>
    Private Function CheckServer(ByVal strServer As String, ByVal strType As String) As Integer
        If Not bolNetAccess Then Return -2
        Try
            Select Case strType
                Case "ICMP"
                    Using objPing As New Ping
                        Dim reply As PingReply = objPing.Send(strServer, intTimeout, bytBuffer, POptions)
                        If reply.Status = IPStatus.Success Then Return reply.RoundtripTime
                        If reply.Status = IPStatus.TimedOut Then Return -1
                        Return -2
                    End Using
                Case "HTTP"
                    Dim swTime As Stopwatch = Stopwatch.StartNew()
                    Dim objRequest As WebRequest = WebRequest.Create(strServer)
                    objRequest.Timeout = intHTTPTimeout
                    objRequest.GetResponse().Close()
                    Return swTime.ElapsedMilliseconds
                Case Else
                    Return -2
            End Select
        Catch ex As WebException When ex.Status = WebExceptionStatus.Timeout
            Return -1
        Catch ex As Exception
            Return -2
        End Try
    End Function

    Private Sub ShowResults()
        lstResults.Items.Clear()
        For X As Integer = 1 To 20
            lstResults.Items.Add(X & ". " & IIf(Trim(arrLabels(X)) = "", arrServers(X), arrLabels(X)) & ": " & arrResults(X))
        Next
    End Sub

    Private Sub tmrTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTest.Tick
        ' The checks run on a worker, so the window stays responsive; a tick that comes while they
        ' still run is skipped.
        If Not bgwCheck.IsBusy Then bgwCheck.RunWorkerAsync()
    End Sub

    Private Sub bgwCheck_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCheck.DoWork
        Threading.Tasks.Parallel.For(1, 21, Sub(X) arrResults(X) = CheckServer(arrServers(X), arrTypes(X)))
    End Sub

    Private Sub bgwCheck_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCheck.RunWorkerCompleted
        ShowResults()
    End Sub

    ''' <summary>
    ''' Rewrites the agent file with 20 lines, line N holding slot N's latest result.
    ''' </summary>
    Private Sub tmrWrite_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWrite.Tick
        Try
            Using objFile As StreamWriter = File.CreateText(My.Settings.AgentFile)
                For X As Integer = 1 To 20
                    objFile.WriteLine(arrResults(X))
                Next
            End Using
        Catch ex As Exception
            ' Tried again at the next interval.
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub tmrReload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReload.Tick
        LoadSettings()
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        Using dlgSetup As New frmSetup
            dlgSetup.ShowDialog()
        End Using
    End Sub

End Class
