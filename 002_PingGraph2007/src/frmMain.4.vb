Imports System.Timers
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports Microsoft.Win32
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public strSource As String
    Dim strLastLogMsg As String
    Dim arrLogLines As Collections.Generic.List(Of String)
    ''' <summary>
    ''' Starts at DateTime.MinValue and holds the agent file's write time from the last poll.
    ''' </summary>
    Dim dtLastAgentWrite As DateTime
    ''' <summary>
    ''' Counts polls in a row that found the agent file unchanged.
    ''' </summary>
    Dim intAgentFailures As Integer

    ''' <summary>
    ''' Label21 to Label40 show server slots 1 to 20 in order. ShowLabels picks the label text or
    ''' the host name for all of them at once.
    ''' </summary>
    Private Sub UpdateLabels()
        If My.Settings.ShowLabels = True Then
            Label21.Text = My.Settings.Label1
        Else
            Label21.Text = My.Settings.Server1
        End If
        ' ShowLabels is read again for each slot, so all twenty use the same choice only if the
        ' setting does not change during this call.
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
        Dim objFRS As IO.StreamReader
        Dim arrItems() As String
        Try
            ' A bare file name, with no directory part, is resolved against the executable's
            ' folder.
            If Trim(Path.GetDirectoryName(My.Settings.InputFile)) = "" Then
                strSourcePath = Path.GetDirectoryName(Application.ExecutablePath.ToString) & "\" & My.Settings.InputFile
            Else
                strSourcePath = My.Settings.InputFile
            End If
            strLine = ""
            Dim ArrLoadedData As New ArrayList()

            If File.Exists(strSourcePath) Then
                objFRS = New StreamReader(strSourcePath)

                ' The body runs once before Peek is tested, so an empty file gives ReadLine
                ' Nothing, and the guard below skips it.
                Do
                    strLine = objFRS.ReadLine
                    If strLine IsNot Nothing Then
                        ArrLoadedData.Add(strLine)
                        intLines += 1
                        ' The split is on every comma, so no field can contain one.
                        arrItems = Split(strLine, ",")
                        ' The line number picks the server slot. Lines after the twentieth fall
                        ' through with no case and are only counted.
                        Select Case intLines
                            Case 1
                                ' A line with a blank first field keeps the settings that slot
                                ' already had.
                                If Trim(arrItems(0)) <> "" Then
                                    My.Settings.Server1 = Trim(arrItems(0))
                                    ' A non-blank line needs at least three comma-separated
                                    ' fields. Fewer throws here and jumps to the message box, and
                                    ' later lines are not loaded.
                                    My.Settings.Label1 = Trim(arrItems(1))
                                    ' The type is uppercased so later comparisons do not depend on
                                    ' case.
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
                ' strSource and the on-screen labels are updated only after the whole file is read
                ' without error. A missing file leaves both unchanged.
                strSource = My.Settings.InputFile
                objFRS.Close()
                UpdateLabels()
            End If
        Catch ex As Exception
            MsgBox("Exception:  " & ex.Message & vbCrLf & "Problem detected with your input file: " & My.Settings.InputFile & _
            "   " & vbCrLf & "Please edit or delete this file.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Buffers one status-change line per call. WriteLog flushes the buffer to disk.
    ''' </summary>
    Private Sub AddToLog(ByVal strServer As String, ByVal intResult As Integer)
        Try
            ' Only the previous call is compared, across all servers, so the same result for one
            ' server is logged again when another server was logged in between.
            If strLastLogMsg = strServer & intResult Then
                'Do nothing
            Else
                Select Case intResult
                    Case -1
                        ' Only -1 and -2 are mapped to failures. Every other value is logged as
                        ' Test OK.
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
            ' This is in Finally, so the last key is recorded even if the add failed. arrLogLines
            ' must already be created before this runs.
            strLastLogMsg = strServer & intResult
        End Try
    End Sub

    Private Sub WriteLog()
        Dim strSourcePath As String
        Dim objSSW As StreamWriter
        Try
            ' This resolves the path the same way as the input file: a bare name goes into the
            ' executable's folder.
            If Trim(Path.GetDirectoryName(My.Settings.LogFile)) = "" Then
                strSourcePath = Path.GetDirectoryName(Application.ExecutablePath.ToString) & "\" & My.Settings.LogFile
            Else
                strSourcePath = My.Settings.LogFile
            End If
            ' AppendText creates the file if it does not exist and adds to the end if it does.
            objSSW = File.AppendText(strSourcePath)
            For Each strLine As String In arrLogLines
                objSSW.WriteLine(strLine)
            Next
            objSSW.Flush()
            objSSW.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation) 'File write error"
        Finally
            ' The buffer is cleared even after a failed write, so those lines are dropped, not
            ' retried.
            arrLogLines.Clear()
            objSSW = Nothing
        End Try
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        POptions = Nothing
        bytBuffer = Nothing
    End Sub

    Public Sub LoadAgentData()
        Dim X As Integer = 0
        Dim strAgentFile As String
        If Trim(Path.GetDirectoryName(My.Settings.AgentFile)) = "" Then
            strAgentFile = Path.GetDirectoryName(Application.ExecutablePath.ToString) & "\" & My.Settings.AgentFile
        Else
            strAgentFile = My.Settings.AgentFile
        End If
        ' If the agent file is missing, nothing changes: the slots keep their values and the
        ' failure count does not grow.
        If IO.File.Exists(strAgentFile) Then
            Dim agentFileData As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strAgentFile)
            ' The file is re-read only when its write time is newer than the last one seen. The
            ' field starts at DateTime.MinValue, so the first poll always reads an existing file.
            If agentFileData.LastWriteTime > dtLastAgentWrite Then
                Dim objFRS As IO.StreamReader = New StreamReader(strAgentFile)
                Dim strIn As String = ""
                Do
                    X = X + 1
                    If X > 20 Then Exit Do
                    ' Agent line N goes to slot N: X is raised before use, so the file fills slots
                    ' 1 to 20 and slot 0 is written only by the fill loops below. Lines after the
                    ' twentieth are ignored.
                    strIn = objFRS.ReadLine
                    ' Val turns a line with no leading number into 0.
                    If strIn IsNot Nothing Then arrAgentData(X) = Val(strIn)
                Loop Until strIn Is Nothing = True
                objFRS.Close()
                ' Any newer write clears the stale count, so escalation starts over.
                intAgentFailures = 0
            Else
                ' The count is checked before it is raised. With AllowedFailures = 3, stale polls
                ' at counts 0 to 3 leave the data alone, counts 4 to 6 set 3000, and count 7 and
                ' above set -4.
                If intAgentFailures > My.Settings.AllowedFailures * 2 Then
                    ' These loops write index 20 as well as index 0, so arrAgentData needs an
                    ' upper bound of at least 20.
                    For X = 0 To 20
                        arrAgentData(X) = -4
                    Next
                ElseIf intAgentFailures > My.Settings.AllowedFailures Then
                    For X = 0 To 20
                        arrAgentData(X) = 3000
                    Next
                End If
                intAgentFailures += 1
                ' This caps the count so it cannot overflow. It resets to AllowedFailures + 1, so
                ' when AllowedFailures is at least 1, the next polls write 3000 again until the
                ' count passes twice AllowedFailures.
                If intAgentFailures > 5000 Then intAgentFailures = My.Settings.AllowedFailures + 1
            End If
            dtLastAgentWrite = agentFileData.LastWriteTime
        End If
    End Sub

    ''' <summary>
    ''' Each tick is one agent poll, so the stale thresholds are in ticks: the timer interval times
    ''' AllowedFailures.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        LoadAgentData()
    End Sub

End Class
