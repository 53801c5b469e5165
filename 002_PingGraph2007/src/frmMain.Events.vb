' Drives the main window of a monitor that graphs round-trip times for twenty numbered host slots.
' On load it sizes the shared per-slot arrays, applies the settings and reads the agent file, then
' starts twenty background check threads and three timers. The settings include a comma-separated
' host file, which overwrites the saved Server, Label and Type settings. Timer1 takes each slot's
' latest time, scrolls its graph by one bar, updates its text and flushes buffered log lines to
' the log file. Timer2 reapplies all settings so edits show up, and Timer3 re-reads the agent file
' when its write time advances, degrading its values when it stops changing. Slot N pairs
' PictureBoxN, LabelN (value) and Label(N+20) (header), and every lookup by name depends on that
' numbering.
Imports System.Timers
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports Microsoft.Win32
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records where the host list came from: LoadSettings sets it to "Settings File" and
    ''' LoadServerData replaces that with the InputFile setting only after a file has been read to
    ''' its end.
    ''' </summary>
    Public strSource As String
    ''' <summary>
    ''' Key of the last call AddToLog handled, the server text joined to the result code; a repeat
    ''' of the same key adds no log line.
    ''' </summary>
    Dim strLastLogMsg As String
    ''' <summary>
    ''' Buffer between AddToLog, which appends lines, and WriteLog, which writes and empties it on
    ''' Timer1 ticks; it is created in frmMain_Load, so neither may run before the form loads.
    ''' </summary>
    Dim arrLogLines As Collections.Generic.List(Of String)
    ''' <summary>
    ''' Write time of the agent file at the last poll; it starts as DateTime's minimum, so the first
    ''' poll of an existing file always reads it.
    ''' </summary>
    Dim dtLastAgentWrite As DateTime
    ''' <summary>
    ''' Counts agent polls in a row that found the file unchanged; each successful read resets it to
    ''' zero.
    ''' </summary>
    Dim intAgentFailures As Integer

    ''' <summary>
    ''' Sets each slot's header, Label21 to Label40 for slots 1 to 20: the friendly label when
    ''' ShowLabels is on, else the host setting itself. Called from LoadSettings and after a host
    ''' file is read, so header text follows both the option and the file.
    ''' </summary>
    Private Sub UpdateLabels()
        If My.Settings.ShowLabels = True Then
            Label21.Text = My.Settings.Label1
        Else
            Label21.Text = My.Settings.Server1
        End If
        If My.Settings.ShowLabels = True Then
            Label22.Text = My.Settings.Label2
        Else
            Label22.Text = My.Settings.Server2
        End If
        If My.Settings.ShowLabels = True Then
            Label23.Text = My.Settings.Label3
        Else
            Label23.Text = My.Settings.Server3
        End If
        If My.Settings.ShowLabels = True Then
            Label24.Text = My.Settings.Label4
        Else
            Label24.Text = My.Settings.Server4
        End If
        If My.Settings.ShowLabels = True Then
            Label25.Text = My.Settings.Label5
        Else
            Label25.Text = My.Settings.Server5
        End If
        If My.Settings.ShowLabels = True Then
            Label26.Text = My.Settings.Label6
        Else
            Label26.Text = My.Settings.Server6
        End If
        If My.Settings.ShowLabels = True Then
            Label27.Text = My.Settings.Label7
        Else
            Label27.Text = My.Settings.Server7
        End If
        If My.Settings.ShowLabels = True Then
            Label28.Text = My.Settings.Label8
        Else
            Label28.Text = My.Settings.Server8
        End If
        If My.Settings.ShowLabels = True Then
            Label29.Text = My.Settings.Label9
        Else
            Label29.Text = My.Settings.Server9
        End If
        If My.Settings.ShowLabels = True Then
            Label30.Text = My.Settings.Label10
        Else
            Label30.Text = My.Settings.Server10
        End If
        If My.Settings.ShowLabels = True Then
            Label31.Text = My.Settings.Label11
        Else
            Label31.Text = My.Settings.Server11
        End If
        If My.Settings.ShowLabels = True Then
            Label32.Text = My.Settings.Label12
        Else
            Label32.Text = My.Settings.Server12
        End If
        If My.Settings.ShowLabels = True Then
            Label33.Text = My.Settings.Label13
        Else
            Label33.Text = My.Settings.Server13
        End If
        If My.Settings.ShowLabels = True Then
            Label34.Text = My.Settings.Label14
        Else
            Label34.Text = My.Settings.Server14
        End If
        If My.Settings.ShowLabels = True Then
            Label35.Text = My.Settings.Label15
        Else
            Label35.Text = My.Settings.Server15
        End If
        If My.Settings.ShowLabels = True Then
            Label36.Text = My.Settings.Label16
        Else
            Label36.Text = My.Settings.Server16
        End If
        If My.Settings.ShowLabels = True Then
            Label37.Text = My.Settings.Label17
        Else
            Label37.Text = My.Settings.Server17
        End If
        If My.Settings.ShowLabels = True Then
            Label38.Text = My.Settings.Label18
        Else
            Label38.Text = My.Settings.Server18
        End If
        If My.Settings.ShowLabels = True Then
            Label39.Text = My.Settings.Label19
        Else
            Label39.Text = My.Settings.Server19
        End If
        If My.Settings.ShowLabels = True Then
            Label40.Text = My.Settings.Label20
        Else
            Label40.Text = My.Settings.Server20
        End If
    End Sub

    Private Sub LoadServerData()
        Dim intLines As Integer
        Dim strLine As String
        Dim strSourcePath As String
        Dim objFRS As IO.StreamReader = Nothing
        Dim arrItems() As String
        Try
            ' A setting with no folder part, such as a bare file name, gives an empty directory
            ' name and is taken as relative to the program's folder; any other value is used as
            ' given.
            If Trim(Path.GetDirectoryName(My.Settings.InputFile)) = "" Then
                strSourcePath = Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.InputFile
            Else
                strSourcePath = My.Settings.InputFile
            End If
            strLine = ""
            Dim ArrLoadedData As New ArrayList()

            ' A missing file is not an error: the saved Server, Label and Type settings stay as
            ' they were and strSource keeps its prior value.
            If File.Exists(strSourcePath) Then
                objFRS = New StreamReader(strSourcePath)

                ' Each line is "host,label,type", and line N fills slot N; lines past 20 are read
                ' but change nothing, and a blank host field leaves that slot alone. A line with
                ' fewer than three fields throws on the missing index, which ends the read in the
                ' Catch with the earlier lines' settings already stored.
                Do
                    strLine = objFRS.ReadLine
                    ' Peek is checked only after each read, so an empty file still makes one
                    ' ReadLine, which returns Nothing and adds nothing.
                    If strLine IsNot Nothing Then
                        ArrLoadedData.Add(strLine)
                        intLines += 1
                        arrItems = Split(strLine, ",")
                        Select Case intLines
                            Case 1
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server1 = Trim(arrItems(0))
                                    My.Settings.Label1 = Trim(arrItems(1))
                                    ' The type is kept trimmed and in upper case, so " icmp "
                                    ' becomes "ICMP".
                                    My.Settings.Server1Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 2
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server2 = Trim(arrItems(0))
                                    My.Settings.Label2 = Trim(arrItems(1))
                                    My.Settings.Server2Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 3
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server3 = Trim(arrItems(0))
                                    My.Settings.Label3 = Trim(arrItems(1))
                                    My.Settings.Server3Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 4
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server4 = Trim(arrItems(0))
                                    My.Settings.Label4 = Trim(arrItems(1))
                                    My.Settings.Server4Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 5
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server5 = Trim(arrItems(0))
                                    My.Settings.Label5 = Trim(arrItems(1))
                                    My.Settings.Server5Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 6
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server6 = Trim(arrItems(0))
                                    My.Settings.Label6 = Trim(arrItems(1))
                                    My.Settings.Server6Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 7
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server7 = Trim(arrItems(0))
                                    My.Settings.Label7 = Trim(arrItems(1))
                                    My.Settings.Server7Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 8
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server8 = Trim(arrItems(0))
                                    My.Settings.Label8 = Trim(arrItems(1))
                                    My.Settings.Server8Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 9
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server9 = Trim(arrItems(0))
                                    My.Settings.Label9 = Trim(arrItems(1))
                                    My.Settings.Server9Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 10
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server10 = Trim(arrItems(0))
                                    My.Settings.Label10 = Trim(arrItems(1))
                                    My.Settings.Server10Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 11
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server11 = Trim(arrItems(0))
                                    My.Settings.Label11 = Trim(arrItems(1))
                                    My.Settings.Server11Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 12
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server12 = Trim(arrItems(0))
                                    My.Settings.Label12 = Trim(arrItems(1))
                                    My.Settings.Server12Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 13
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server13 = Trim(arrItems(0))
                                    My.Settings.Label13 = Trim(arrItems(1))
                                    My.Settings.Server13Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 14
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server14 = Trim(arrItems(0))
                                    My.Settings.Label14 = Trim(arrItems(1))
                                    My.Settings.Server14Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 15
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server15 = Trim(arrItems(0))
                                    My.Settings.Label15 = Trim(arrItems(1))
                                    My.Settings.Server15Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 16
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server16 = Trim(arrItems(0))
                                    My.Settings.Label16 = Trim(arrItems(1))
                                    My.Settings.Server16Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 17
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server17 = Trim(arrItems(0))
                                    My.Settings.Label17 = Trim(arrItems(1))
                                    My.Settings.Server17Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 18
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server18 = Trim(arrItems(0))
                                    My.Settings.Label18 = Trim(arrItems(1))
                                    My.Settings.Server18Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 19
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server19 = Trim(arrItems(0))
                                    My.Settings.Label19 = Trim(arrItems(1))
                                    My.Settings.Server19Type = UCase(Trim(arrItems(2)))
                                End If
                            Case 20
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server20 = Trim(arrItems(0))
                                    My.Settings.Label20 = Trim(arrItems(1))
                                    My.Settings.Server20Type = UCase(Trim(arrItems(2)))
                                End If
                        End Select
                    End If
                Loop Until objFRS.Peek = -1
                ' Reached only when the whole file was read without error, so strSource names the
                ' file only on success.
                strSource = My.Settings.InputFile
                objFRS.Close()
                ' Refreshes the headers at once with the new labels or hosts.
                UpdateLabels()
            End If
        Catch ex As Exception
            ' Closed first, so the user can edit the file that the message names.
            If objFRS IsNot Nothing Then objFRS.Close()
            MsgBox("Exception:  " & ex.Message & vbCrLf & "Problem detected with your input file: " & My.Settings.InputFile & _
            "   " & vbCrLf & "Please edit or delete this file.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Buffers one log line for a server when its result differs from the last call's: -1 logs a
    ''' failed test, -2 an access error and any other value a success. The key holds the number
    ''' itself, so results 12 then 15 for "srv" give keys "srv12" and "srv15" and log two OK lines,
    ''' while two -1 results in a row log one.
    ''' </summary>
    Private Sub AddToLog(ByVal strServer As String, ByVal intResult As Integer)
        Try
            If strLastLogMsg = strServer & intResult Then
                'Do nothing
            Else
                Select Case intResult
                    Case -1
                        arrLogLines.Add(strServer & ", Test Failed, " & Now)
                    Case -2
                        arrLogLines.Add(strServer & ", Access Error, " & Now)
                    Case Else
                        arrLogLines.Add(strServer & ", Test OK, " & Now)
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Set in Finally so the key moves on even when adding the line throws.
            strLastLogMsg = strServer & intResult
        End Try
    End Sub

    ''' <summary>
    ''' Appends every buffered line to the log file, using the same folder rule as the input file;
    ''' File.AppendText creates the file when it does not exist.
    ''' </summary>
    Private Sub WriteLog()
        Dim strSourcePath As String
        Dim objSSW As StreamWriter
        Try
            If Trim(Path.GetDirectoryName(My.Settings.LogFile)) = "" Then
                strSourcePath = Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.LogFile
            Else
                strSourcePath = My.Settings.LogFile
            End If
            objSSW = File.AppendText(strSourcePath)
            ' Using closes the file after a failed write too.
            Using objSSW
                For Each strLine As String In arrLogLines
                    objSSW.WriteLine(strLine)
                Next
                objSSW.Flush()
                objSSW.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation) 'File write error"
        Finally
            ' The buffer is emptied whether or not the write worked, so lines from a failed write
            ' are dropped rather than retried on the next tick.
            arrLogLines.Clear()
            objSSW = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Drops the form's references to the shared ping options and payload buffer as the window
    ''' closes.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        POptions = Nothing
        bytBuffer = Nothing
    End Sub

    ''' <summary>
    ''' Reads up to twenty numbers, one a line, into arrAgentData(1) to (20), but only when the
    ''' file's write time is later than at the last poll. Val turns text that isn't a number into 0,
    ''' and lines past the twentieth are not read. If the file does not exist, nothing changes and
    ''' no failure is counted.
    ''' </summary>
    Public Sub LoadAgentData()
        Dim X As Integer = 0
        Dim strAgentFile As String
        If Trim(Path.GetDirectoryName(My.Settings.AgentFile)) = "" Then
            strAgentFile = Path.GetDirectoryName(Application.ExecutablePath) & "\" & My.Settings.AgentFile
        Else
            strAgentFile = My.Settings.AgentFile
        End If
        If IO.File.Exists(strAgentFile) Then
            Dim agentFileData As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strAgentFile)
            If agentFileData.LastWriteTime > dtLastAgentWrite Then
                Dim objFRS As IO.StreamReader
                Try
                    objFRS = New StreamReader(strAgentFile)
                Catch ex As IOException
                    ' The agent is writing the file. Its write time is not kept, so the next poll
                    ' reads it.
                    Exit Sub
                End Try
                Dim strIn As String = ""
                Do
                    X = X + 1
                    ' X is raised before this check, so reading stops after index 20 is stored.
                    If X > 20 Then Exit Do
                    strIn = objFRS.ReadLine
                    If strIn IsNot Nothing Then arrAgentData(X) = Val(strIn)
                Loop Until strIn Is Nothing = True
                objFRS.Close()
                ' A fresh read clears the stale count.
                intAgentFailures = 0
            Else
                ' For an unchanged file with AllowedFailures = 3, stale counts 0 to 3 keep the
                ' last values, 4 to 6 set every entry (index 0 too) to 3000, and 7 or more set -4.
                ' The count grows after the check, so the first stale poll sees 0.
                If intAgentFailures > My.Settings.AllowedFailures * 2 Then
                    For X = 0 To 20
                        arrAgentData(X) = -4
                    Next
                ElseIf intAgentFailures > My.Settings.AllowedFailures Then
                    For X = 0 To 20
                        arrAgentData(X) = 3000
                    Next
                End If
                intAgentFailures += 1
                ' Keeps the counter bounded; past 5000 it drops to AllowedFailures + 1, which
                ' lands it in the 3000 band again until it climbs past twice the limit.
                If intAgentFailures > 5000 Then intAgentFailures = My.Settings.AllowedFailures + 1
            End If
            ' Stored on every poll of an existing file, after a read or a stale check alike, so
            ' the next poll compares against this time.
            dtLastAgentWrite = agentFileData.LastWriteTime
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Runs every AgentInterval ms.
        LoadAgentData()
    End Sub

    ''' <summary>
    ''' The running check threads, one a slot, kept so that StopThreads can end them.
    ''' </summary>
    Dim arrThreads As New Collections.Generic.List(Of Threading.Thread)

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 to 20: the slots use 1 to 20, and LoadAgentData also fills index 0.
        ReDim arrFailedTimes(20), arrLastStatus(20), arrAgentData(20)
        arrLogLines = New Collections.Generic.List(Of String)
        ' Order matters here. The arrays and log buffer exist before anything writes them, and
        ' LoadSettings sets the strServer fields, POptions and bytBuffer before any thread starts.
        ' The timers start last, so no tick runs on unset state.
        LoadSettings()
        LoadAgentData()
        RunThreads()
        Timer1.Start()
        Timer2.Start()
        Timer3.Start()
        If My.Settings.StartMax Then Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Applies the settings to the window: the hosts (from the sensor file when it exists), the
    ''' ping options, the timer intervals, and the colours and fonts.
    ''' </summary>
    Public Sub LoadSettings()
        ' A marker value; LoadServerData overwrites it only if a host file is read through.
        strSource = "Settings File"
        ' Runs first so the Server settings copied next already hold the file's hosts.
        LoadServerData()
        ' Copies each host into its strServerN field; Timer2 calls this method on every refresh,
        ' so a host file edit reaches these fields within one RefreshInterval.
        strServer1 = My.Settings.Server1
        strServer2 = My.Settings.Server2
        strServer3 = My.Settings.Server3
        strServer4 = My.Settings.Server4
        strServer5 = My.Settings.Server5
        strServer6 = My.Settings.Server6
        strServer7 = My.Settings.Server7
        strServer8 = My.Settings.Server8
        strServer9 = My.Settings.Server9
        strServer10 = My.Settings.Server10
        strServer11 = My.Settings.Server11
        strServer12 = My.Settings.Server12
        strServer13 = My.Settings.Server13
        strServer14 = My.Settings.Server14
        strServer15 = My.Settings.Server15
        strServer16 = My.Settings.Server16
        strServer17 = My.Settings.Server17
        strServer18 = My.Settings.Server18
        strServer19 = My.Settings.Server19
        strServer20 = My.Settings.Server20
        UpdateLabels()

        ' A 32-byte payload; both it and the options object are new objects after each refresh,
        ' built from the current settings.
        bytBuffer = New Byte(31) {}
        POptions = New PingOptions(My.Settings.TTL, My.Settings.NoFragment)
        ' Setting the intervals here, which runs on each Timer2 tick, applies interval changes
        ' without a restart.
        Timer1.Interval = My.Settings.TestInterval
        Timer2.Interval = My.Settings.RefreshInterval
        Timer3.Interval = My.Settings.AgentInterval

        Me.BackColor = My.Settings.BackColor
        ' Controls are found by name: PictureBoxN is slot N's graph, LabelN its value and
        ' Label(N+20) its header. A renamed control makes the lookup return Nothing and this loop
        ' throw.
        For X As Integer = 1 To 20
            Me.Controls("PictureBox" & X).BackColor = My.Settings.GraphBColor
            Me.Controls("Label" & (X + 20)).ForeColor = My.Settings.ULabelsColor
            Me.Controls("Label" & X).ForeColor = My.Settings.LLabelsColor
            Me.Controls("Label" & X).Font = New Font(My.Settings.LLFont, My.Settings.LabelsFontSize)
        Next
    End Sub

    ''' <summary>
    ''' Starts one background thread on each of Thread1PingIt to Thread20PingIt.
    ''' </summary>
    Public Sub RunThreads()
        ' Twenty entry points in slot order, one thread each.
        Dim arrStarts() As Threading.ThreadStart = {AddressOf Thread1PingIt, AddressOf Thread2PingIt, AddressOf Thread3PingIt, AddressOf Thread4PingIt, AddressOf Thread5PingIt, _
            AddressOf Thread6PingIt, AddressOf Thread7PingIt, AddressOf Thread8PingIt, AddressOf Thread9PingIt, AddressOf Thread10PingIt, _
            AddressOf Thread11PingIt, AddressOf Thread12PingIt, AddressOf Thread13PingIt, AddressOf Thread14PingIt, AddressOf Thread15PingIt, _
            AddressOf Thread16PingIt, AddressOf Thread17PingIt, AddressOf Thread18PingIt, AddressOf Thread19PingIt, AddressOf Thread20PingIt}
        For Each tsStart As Threading.ThreadStart In arrStarts
            Dim thPing As New Threading.Thread(tsStart)
            ' Background threads do not keep the process alive, so closing the form ends the
            ' program while they are still running.
            thPing.IsBackground = True
            thPing.Start()
            ' Kept so StopThreads can reach them; each call adds twenty more threads, so calling
            ' RunThreads again without StopThreads doubles the set.
            arrThreads.Add(thPing)
        Next
    End Sub

    ''' <summary>
    ''' Ends every check thread, so that RunThreads can start them again with new settings.
    ''' </summary>
    Public Sub StopThreads()
        For Each thPing As Threading.Thread In arrThreads
            ' Thread.Abort raises ThreadAbortException in each thread, wherever it is running.
            thPing.Abort()
        Next
        ' Emptied so a following RunThreads starts from an empty list.
        arrThreads.Clear()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Re-reads the host file and reapplies all settings every RefreshInterval ms; the threads
        ' are not restarted here.
        LoadSettings()
    End Sub

    ''' <summary>
    ''' The display tick: counts timeouts, moves each graph on by one bar, shows each value, then
    ''' flushes the buffered log lines.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A snapshot of the twenty time fields taken once per tick, with a 0 at index 0 so that
        ' index X is slot X.
        Dim arrPingMS() As Long = {0, intPingMS1, intPingMS2, intPingMS3, intPingMS4, intPingMS5, intPingMS6, intPingMS7, _
            intPingMS8, intPingMS9, intPingMS10, intPingMS11, intPingMS12, intPingMS13, intPingMS14, _
            intPingMS15, intPingMS16, intPingMS17, intPingMS18, intPingMS19, intPingMS20}
        For X As Integer = 1 To 20
            ' arrFailedTimes(X) counts consecutive ticks that saw a timeout; any other value,
            ' error codes included, resets it.
            If arrPingMS(X) = -1 Then
                arrFailedTimes(X) += 1
            Else
                arrFailedTimes(X) = 0
            End If
            DrawGraph(Me.Controls("PictureBox" & X), arrPingMS(X))
            With Me.Controls("Label" & X)
                ' 0 and above is a time in ms, -1 a timeout and any other negative an error, each
                ' with its own text and colour from the settings.
                If arrPingMS(X) >= 0 Then
                    .Text = arrPingMS(X) & " ms"
                    .ForeColor = My.Settings.LLabelsColor
                ElseIf arrPingMS(X) = -1 Then
                    .Text = My.Settings.TimeoutText
                    .ForeColor = My.Settings.TimeoutColor
                Else
                    .Text = My.Settings.ErrorText
                    .ForeColor = My.Settings.ErrorColor
                End If
            End With
        Next
        ' Writes only when AddToLog buffered something since the last tick.
        If arrLogLines.Count > 0 Then WriteLog()
    End Sub

    ''' <summary>
    ''' Moves the graph left by LineWidth px and draws the new result at its right edge: a bar from
    ''' the bottom, full height at 1000 ms, or a full bar in TimeoutColor for a timeout. Any other
    ''' negative result draws no bar.
    ''' </summary>
    Private Sub DrawGraph(ByVal picGraph As PictureBox, ByVal lngPingMS As Long)
        Dim intWidth As Integer = My.Settings.LineWidth
        ' A new bitmap on each call, sized to the box as it is now; each side is at least 1
        ' because a Bitmap needs positive sizes, as with a minimised window's zero client area.
        Dim bmpGraph As New Bitmap(Math.Max(picGraph.ClientSize.Width, 1), Math.Max(picGraph.ClientSize.Height, 1))
        Dim bmpOld As Image = picGraph.Image
        Dim intHeight As Integer = 0
        Dim colBar As Color = My.Settings.TimeoutColor
        Using grGraph As Graphics = Graphics.FromImage(bmpGraph)
            grGraph.Clear(My.Settings.GraphBColor)
            ' Drawing the old image intWidth px to the left scrolls the history: its leftmost
            ' strip falls off, and the freed right strip shows the background, which stays blank
            ' when no bar is drawn.
            If bmpOld IsNot Nothing Then grGraph.DrawImageUnscaled(bmpOld, -intWidth, 0)
            If lngPingMS = -1 Then
                intHeight = bmpGraph.Height
            ElseIf lngPingMS >= 0 Then
                ' Height scales linearly up to 1000 ms, is clipped above it and is at least 1 px.
                ' In a 100 px box, 250 ms gives 250*100\1000 = 25 px, 3 ms gives 0 raised to 1 and
                ' 5000 ms is capped at 100.
                intHeight = Math.Max(1, Math.Min(lngPingMS, 1000) * bmpGraph.Height \ 1000)
                colBar = LineColor(lngPingMS)
            End If
            If intHeight > 0 Then
                Using brBar As New SolidBrush(colBar)
                    grGraph.FillRectangle(brBar, bmpGraph.Width - intWidth, bmpGraph.Height - intHeight, intWidth, intHeight)
                End Using
            End If
        End Using
        picGraph.Image = bmpGraph
        ' The old image is disposed only after the box holds the new one, so the box is never left
        ' showing a disposed image.
        If bmpOld IsNot Nothing Then bmpOld.Dispose()
    End Sub

    ''' <summary>
    ''' The bar colour for a time, by the ranges of the Properties dialog's GUI tab.
    ''' </summary>
    Private Function LineColor(ByVal lngPingMS As Long) As Color
        ' Bands are checked in order with inclusive upper bounds: up to 10 ms is Line1Col, 11 to
        ' 120 Line2Col, 121 to 250 Line3Col, 251 to 700 Line4Col and above 700 Line5Col.
        Select Case lngPingMS
            Case Is <= 10
                Return My.Settings.Line1Col
            Case Is <= 120
                Return My.Settings.Line2Col
            Case Is <= 250
                Return My.Settings.Line3Col
            Case Is <= 700
                Return My.Settings.Line4Col
            Case Else
                Return My.Settings.Line5Col
        End Select
    End Function

    Private Sub Properties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, PropertiesToolStripMenuItem.Click
        ' Shown modally, and Using disposes the dialog after it closes. Nothing here reapplies the
        ' settings, so changes reach this window at the next Timer2 refresh.
        Using dlgSetup As New frmSetup
            dlgSetup.ShowDialog()
        End Using
    End Sub

    Private Sub Maximize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, MaximizeToolStripMenuItem.Click
        ' Toggles between maximised and normal; a minimised window becomes maximised.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, CloseToolStripMenuItem.Click
        ' Raises FormClosing, which releases the ping options and buffer.
        Me.Close()
    End Sub

End Class
