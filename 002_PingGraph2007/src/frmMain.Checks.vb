' Seven endless background loops each watch one slot (1 to 7) and share the helpers and fields in
' this class. Each pass reads the slot's check type and measures its target: an HTTP fetch
' (checkURL), an ICMP echo (pingServer), or a copy of the slot's entry in arrAgentData. The result
' is a time in milliseconds (0 or more), -1 for a timeout, -2 for any error, or -3 for an unknown
' type. The loop then sleeps, folds the result into a status of 1, -1 or 0, and may write a log
' entry when that status changes. Last, it stores the result in the slot's intPingMS field.
' GetMessage turns a ping status into display text.
Imports System.Math
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MaximizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label41 As System.Windows.Forms.Label

#Region "Ping server / URL"

    'Returns -1 if timeout, -2 if any other error
    Private Function checkURL(ByVal strLink As String, ByVal RandomIt As Boolean, ByVal intSlot As Int16) As Int16
        ' Starting at -1 means a reply whose first five characters are not numeric, such as an
        ' HTML page, is reported the same as a timeout.
        Dim intReturnVal As Int16 = -1

        Dim objWC As New Net.WebClient()
        
        'Create a web client
        objWC.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

        'Download the data at that url and store in a byte array
        Dim bytCheckURLdata As Byte() = Nothing
        Dim strPingResult = ""
        ' DownloadData raises a WebException for name, connection and HTTP error status failures,
        ' so all of those end in the Catch as -2.
        Try
            'Synchronously send the request
            bytCheckURLdata = objWC.DownloadData(strLink)

            'Get the string from the byte array
            strPingResult = Encoding.ASCII.GetString(bytCheckURLdata)

            'Get only the 5 first chars
            strPingResult = Trim(Mid(strPingResult, 1, 5))

            ' Only the first five characters count, after trimming spaces: a body of "87" gives
            ' 87, but "123 ms" becomes "123 m", which is not numeric and leaves -1. CInt rounds
            ' "12.7" to 13, and a five-digit value above 32767 such as "40000" overflows the Int16
            ' and is caught as -2.
            If IsNumeric(strPingResult) Then
                'Set the return value to the number we got
                intReturnVal = CInt(strPingResult)

                'If all went well...
                If intReturnVal > 0 Then
                    If RandomIt Then
                        ' Rnd returns a value from 0 up to but not including 1, so with
                        ' RandomVariation 10 a reply of 87 becomes a value from 87 to 97 after the
                        ' sum is rounded into the Int16. For example, 87 + 9.6 stores 97.
                        intReturnVal = intReturnVal + My.Settings.RandomVariation * Rnd()
                    End If
                Else
                    'If the reply time was <= 0 then flag timeout
                    intReturnVal = -1
                End If
            End If

        Catch ex As Exception
            ' Any exception from the download, the decoding or the conversion lands here, whatever
            ' partial value was set before.
            intReturnVal = -2
        Finally
            'Cleanup
            bytCheckURLdata = Nothing
            objWC = Nothing
        End Try

        Return intReturnVal
    End Function

    'Returns -1 if timeout, -2 if any other error
    Private Function pingServer(ByVal strServer As String, ByVal RandomIt As Boolean) As Int16

        ' Each call creates its own Ping and disposes it in the Finally, so the slot threads
        ' running this at the same time never share a Ping instance.
        Dim ping As New Ping
        Dim reply As PingReply
        ' The result holder is local, since the check threads run this at once. Being a Short, it
        ' holds at most 32767.
        Dim intReturnVal As Short

        Try

            ' With no network available the method returns -2 without sending, so a lost
            ' connection shows as an error rather than a timeout.
            If My.Computer.Network.IsAvailable() Then
                ' Send blocks the calling slot thread for up to Timeout milliseconds. bytBuffer
                ' and POptions are form fields shared by every ICMP slot, so a change to them
                ' affects the next ping of all slots.
                reply = ping.Send(strServer, My.Settings.Timeout, bytBuffer, POptions)

                Select Case reply.Status

                    ' Only a successful reply yields a round-trip time.
                    Case IPStatus.Success


                        If RandomIt Then 'Randomvariation 
                            ' RoundtripTime is a Long and is narrowed into the Short holder. A
                            ' value above 32767 throws and is returned as -2.
                            intReturnVal = reply.RoundtripTime + My.Settings.RandomVariation * Rnd()
                        Else
                            intReturnVal = reply.RoundtripTime
                        End If


                    Case IPStatus.TimedOut
                        intReturnVal = -1
                    ' Statuses such as unreachable host or expired TTL all become -2 here, so only
                    ' success and timeout stay distinguishable in the result.
                    Case Else
                        intReturnVal = -2
                End Select
            Else

                intReturnVal = -2
            End If
        Catch ex As Exception
            ' Exceptions from Send, such as a PingException for a host name that cannot be
            ' resolved, become -2, and their message goes only to debug output.
            intReturnVal = -2
            Debug.Print(ex.Message)

        Finally
            ' Disposing in the Finally releases the Ping on every path, including the exception
            ' path.
            ping.Dispose()
            reply = Nothing


        End Try

        Return intReturnVal


    End Function


#End Region

#Region "Threads (7)"
    ''' <summary>
    ''' These arrays are indexed by slot number 1 to 7. arrLastStatus holds the last status each
    ''' loop recorded for logging. arrFailedTimes is a count the loops compare against
    ''' LogFailedTimes but never change. arrAgentData supplies the value of AGENT slots. All three
    ''' must be allocated with an upper bound of at least 7 before the threads start.
    ''' </summary>
    Dim arrFailedTimes(), arrLastStatus(), arrAgentData() As Integer

    ''' <summary>
    ''' Holds each slot's latest result. It is written only by that slot's own thread, at the end of
    ''' every pass, after the sleep.
    ''' </summary>
    Dim intPingMS1, intPingMS2, intPingMS3, intPingMS4, intPingMS5, intPingMS6, intPingMS7 As Long
    ''' <summary>
    ''' Holds the target host or URL per slot. It is read at the top of every pass, so a new value
    ''' is used on the next check.
    ''' </summary>
    Dim strServer1, strServer2, strServer3, strServer4, strServer5, strServer6, strServer7 As String
    ''' <summary>
    ''' Holds the payload sent with every ICMP echo, for all slots.
    ''' </summary>
    Dim bytBuffer As Byte()
    ''' <summary>
    ''' Holds the ping options passed with every ICMP echo, for all slots.
    ''' </summary>
    Dim POptions As PingOptions
    ''' <summary>
    ''' Maps a ping status to short display text. Any status value not listed falls to the Case Else
    ''' and returns "Unspecified".
    ''' </summary>
    Public Function GetMessage(ByVal status As IPStatus) As String
        Select Case status
            Case IPStatus.Success
                Return "Success"

            Case IPStatus.BadDestination
                Return "Bad Destination"

            Case IPStatus.BadOption
                Return "Bad Option"

            Case IPStatus.BadRoute
                Return "Bad Route"

            Case IPStatus.BadHeader
                Return "Bad Header"

            Case IPStatus.DestinationNetworkUnreachable
                Return "Destination Net Unreachable"

            Case IPStatus.DestinationHostUnreachable
                Return "Destination Host Unreachable"

            Case IPStatus.DestinationProtocolUnreachable
                Return "Destination Protocol Unreachable"

            ' The same value as DestinationProtocolUnreachable, so the case above answers it first.
            Case IPStatus.DestinationProhibited
                Return "Dest Prohibited"

            Case IPStatus.DestinationPortUnreachable
                Return "Destination Port Unreachable"

            Case IPStatus.DestinationScopeMismatch
                Return "Dest Scope Mismatch"

            Case IPStatus.DestinationUnreachable
                Return "Destination Unreachable"

            Case IPStatus.HardwareError
                Return "Hardware Error"

            Case IPStatus.PacketTooBig
                Return "Packet Too Big"

            Case IPStatus.TimedOut
                Return "Request Timed Out"

            Case IPStatus.HardwareError
                Return "Hardware Error"

            Case IPStatus.IcmpError
                Return "ICMP Error"

            Case IPStatus.NoResources
                Return "No Resources"

            Case IPStatus.ParameterProblem
                Return "Parameter Problem"

            Case IPStatus.SourceQuench
                Return "Souce Quench"

            Case IPStatus.TimeExceeded
                Return "Time Exceeded"

            Case IPStatus.TtlExpired
                Return "TimeToLive Expired"

            Case IPStatus.TtlReassemblyTimeExceeded
                Return "TimeToLiveReassembly Expired"

            ' Shares the text "Bad Header" with IPStatus.BadHeader, so the two cannot be told
            ' apart from the returned message.
            Case IPStatus.UnrecognizedNextHeader
                Return "Bad Header"

            Case IPStatus.Unknown
                Return "Unknown"

            Case Else
                Return "Unspecified"

        End Select
    End Function

    ''' <summary>
    ''' Runs forever for slot 1. Each pass checks the target, sleeps, classifies the result, may log
    ''' it and then publishes it. The loop has no exit; it ends only when the thread itself is
    ''' ended.
    ''' </summary>
    Private Sub Thread1PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        ' Read once before the loop, so changing RndS1 affects this slot only after the thread is
        ' restarted.
        blnRnS = My.Settings.RndS1

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer1
            intLocalSpikeStatus = intPingMS1


            Try
                ' Read on every pass, so switching the slot between HTTP, ICMP and AGENT takes
                ' effect on the next check without a restart.
                tmpServerType = My.Settings.Server1Type


                If tmpServerType = "HTTP" Then
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 1)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    ' The AGENT case sends no traffic from this loop; it copies whatever
                    ' arrAgentData(1) holds, or lands in the Catch as -2 if that array is not
                    ' allocated.
                    intLocalPingMS = arrAgentData(1)
                Else
                    ' An unrecognised type gives -3, which the classification below treats like an
                    ' error (status 0).
                    intLocalPingMS = -3
                End If

                ' The sleep comes after the check, so a result is published only once the interval
                ' has passed. With a TestInterval of 1000, a ping measured at t=0 reaches
                ' intPingMS1 at about t=1000 plus the ping time. Interrupting the thread during
                ' the sleep is caught as -2 and the loop carries on.
                Thread.Sleep(My.Settings.TestInterval)

            Catch ex As Exception
                intLocalPingMS = -2

            Finally

                ' Folds the result into three states: -1 (timeout) stays -1, any time of 0 or more
                ' becomes 1, and -2 or -3 becomes 0. For example, 45 ms gives 1 and -3 gives 0.
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If


                ' Logging happens only when both the global SaveLog and this slot's LogS1 are set.
                If My.Settings.SaveLog And My.Settings.LogS1 Then

                    ' In spike mode every status change is logged once. For results 40, 42, -1,
                    ' 38, entries are written for the -1 and for the 38, plus for the 40 if
                    ' arrLastStatus(1) still held 0.
                    If My.Settings.LogSpikes Then
                        If arrLastStatus(1) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(1) = intLocalSpikeStatus
                    Else

                        ' In threshold mode a timeout is logged only after the failure count
                        ' passes LogFailedTimes. Until then arrLastStatus(1) is left alone, so a
                        ' short outage followed by recovery leaves no entry at all.
                        If intLocalSpikeStatus = -1 Then
                            ' With LogFailedTimes 3, a timeout while arrFailedTimes(1) is 2 is
                            ' ignored. Once the count is 4, the first timeout is logged and later
                            ' ones are not, since the status no longer changes.
                            If arrFailedTimes(1) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(1) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(1) = intLocalSpikeStatus
                            End If
                        Else

                            ' Non-timeout statuses are logged on change, as in spike mode; the
                            ' recovery after a logged timeout therefore writes one entry.
                            If arrLastStatus(1) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(1) = intLocalSpikeStatus
                        End If

                    End If

                End If

                ' Publishing happens in the Finally, so even a failed pass stores its code. An
                ' exception raised inside this Finally, such as from an unallocated arrLastStatus,
                ' is not caught and ends the thread.
                intPingMS1 = intLocalPingMS
            End Try
        End While

    End Sub

    ''' <summary>
    ''' Runs the same endless pass as Thread1PingIt for slot 2, using strServer2, Server2Type,
    ''' RndS2, LogS2 and index 2 of the shared arrays.
    ''' </summary>
    Private Sub Thread2PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        ' Read only once, so a change to RndS2 needs a thread restart.
        blnRnS = My.Settings.RndS2

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer2
            intLocalSpikeStatus = intPingMS2

            Try
                tmpServerType = My.Settings.Server2Type
                If tmpServerType = "HTTP" Then
                    ' The slot number passed here does not change how checkURL builds its result.
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 2)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    intLocalPingMS = arrAgentData(2)
                Else
                    intLocalPingMS = -3
                End If

                ' Sleeping inside the Try means the published value for slot 2 lags its
                ' measurement by one TestInterval.
                Thread.Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2

            Finally

                Debug.Print(My.Settings.Server5Type)

                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If


                If My.Settings.SaveLog And My.Settings.LogS2 Then

                    If My.Settings.LogSpikes Then
                        If arrLastStatus(2) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(2) = intLocalSpikeStatus
                    Else

                        If intLocalSpikeStatus = -1 Then
                            ' A timeout on slot 2 is logged only when arrFailedTimes(2) exceeds
                            ' LogFailedTimes; equal is not enough.
                            If arrFailedTimes(2) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(2) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(2) = intLocalSpikeStatus
                            End If
                        Else

                            If arrLastStatus(2) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(2) = intLocalSpikeStatus
                        End If

                    End If


                End If
                ' Stores the slot's latest result for use beyond this loop; it is the only write
                ' to intPingMS2.
                intPingMS2 = intLocalPingMS


            End Try

        End While

    End Sub

    ''' <summary>
    ''' Runs the same endless pass for slot 3, using strServer3, Server3Type, RndS3, LogS3 and index
    ''' 3 of the shared arrays.
    ''' </summary>
    Private Sub Thread3PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        blnRnS = My.Settings.RndS3

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer3
            intLocalSpikeStatus = intPingMS3

            Try
                tmpServerType = My.Settings.Server3Type
                If tmpServerType = "HTTP" Then
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 3)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    ' Reads arrAgentData(3) once per pass, so a value that changes several times
                    ' during one TestInterval shows only its state at check time.
                    intLocalPingMS = arrAgentData(3)
                Else
                    intLocalPingMS = -3
                End If

                Thread.Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2

            Finally
                ' Reading arrAgentData(3) here, inside the Finally, escapes the Catch, so an
                ' unallocated array ends this thread.
                Debug.Print("==" & arrAgentData(3) & "===" & My.Settings.Server3Type)
                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If


                ' Both SaveLog and LogS3 must be set for any logging on slot 3.
                If My.Settings.SaveLog And My.Settings.LogS3 Then

                    If My.Settings.LogSpikes Then
                        If arrLastStatus(3) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(3) = intLocalSpikeStatus
                    Else

                        If intLocalSpikeStatus = -1 Then
                            If arrFailedTimes(3) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(3) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(3) = intLocalSpikeStatus
                            End If
                        Else

                            If arrLastStatus(3) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(3) = intLocalSpikeStatus
                        End If

                    End If


                End If

                ' Publishes the result as in the other slots.
                intPingMS3 = intLocalPingMS


            End Try

        End While

    End Sub

    ''' <summary>
    ''' Runs the same endless pass for slot 4, using strServer4, Server4Type, RndS4, LogS4 and index
    ''' 4 of the shared arrays.
    ''' </summary>
    Private Sub Thread4PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        blnRnS = My.Settings.RndS4

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer4
            intLocalSpikeStatus = intPingMS4

            Try
                tmpServerType = My.Settings.Server4Type
                If tmpServerType = "HTTP" Then
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 4)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    intLocalPingMS = arrAgentData(4)
                Else
                    intLocalPingMS = -3
                End If

                ' For ICMP, a pass takes the ping time, up to Timeout, plus TestInterval. With
                ' Timeout 2000 and TestInterval 1000, a dead host is reported about every 3
                ' seconds.
                Thread.Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally

                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If

                ' The per-slot switch LogS4 lets slot 4 be left out of the log while the others
                ' still write to it.
                If My.Settings.SaveLog And My.Settings.LogS4 Then
                    If My.Settings.LogSpikes Then
                        If arrLastStatus(4) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(4) = intLocalSpikeStatus
                    Else

                        If intLocalSpikeStatus = -1 Then
                            If arrFailedTimes(4) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(4) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(4) = intLocalSpikeStatus
                            End If
                        Else

                            If arrLastStatus(4) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(4) = intLocalSpikeStatus
                        End If

                    End If

                End If

                ' Publishes the result as in the other slots.
                intPingMS4 = intLocalPingMS

            End Try

        End While

    End Sub


    ''' <summary>
    ''' Runs the same endless pass for slot 5, using strServer5, Server5Type, RndS5, LogS5 and index
    ''' 5 of the shared arrays.
    ''' </summary>
    Private Sub Thread5PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        blnRnS = My.Settings.RndS5

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer5
            intLocalSpikeStatus = intPingMS5

            Try
                tmpServerType = My.Settings.Server5Type


                If tmpServerType = "HTTP" Then
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 5)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    intLocalPingMS = arrAgentData(5)
                Else
                    ' Any Server5Type other than exactly "HTTP", "ICMP" or "AGENT" gives -3; the
                    ' comparison uses the file's default string comparison.
                    intLocalPingMS = -3
                End If

                Thread.Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally

                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If

                ' Both SaveLog and LogS5 must be set for any logging on slot 5.
                If My.Settings.SaveLog And My.Settings.LogS5 Then

                    If My.Settings.LogSpikes Then
                        If arrLastStatus(5) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(5) = intLocalSpikeStatus
                    Else

                        If intLocalSpikeStatus = -1 Then
                            If arrFailedTimes(5) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(5) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(5) = intLocalSpikeStatus
                            End If
                        Else

                            If arrLastStatus(5) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(5) = intLocalSpikeStatus
                        End If

                    End If

                End If

                ' Publishes the result as in the other slots.
                intPingMS5 = intLocalPingMS
            End Try

        End While

    End Sub

    ''' <summary>
    ''' Runs the same endless pass for slot 6, using strServer6, Server6Type, RndS6, LogS6 and index
    ''' 6 of the shared arrays.
    ''' </summary>
    Private Sub Thread6PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        blnRnS = My.Settings.RndS6

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer6
            intLocalSpikeStatus = intPingMS6

            Try
                tmpServerType = My.Settings.Server6Type


                If tmpServerType = "HTTP" Then
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 6)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    intLocalPingMS = arrAgentData(6)
                Else
                    intLocalPingMS = -3
                End If

                ' Sleeps after the check, like every slot, so slot 6's published value lags its
                ' measurement by one TestInterval.
                Thread.Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally


                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If

                If My.Settings.SaveLog And My.Settings.LogS6 Then

                    If My.Settings.LogSpikes Then
                        If arrLastStatus(6) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(6) = intLocalSpikeStatus
                    Else

                        If intLocalSpikeStatus = -1 Then
                            ' With LogFailedTimes 0, the first timeout logs as soon as
                            ' arrFailedTimes(6) is at least 1.
                            If arrFailedTimes(6) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(6) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(6) = intLocalSpikeStatus
                            End If
                        Else

                            If arrLastStatus(6) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(6) = intLocalSpikeStatus
                        End If

                    End If

                End If

                ' Publishes the result as in the other slots.
                intPingMS6 = intLocalPingMS
            End Try

        End While

    End Sub


    ''' <summary>
    ''' Runs the same endless pass for slot 7, the highest index the shared arrays must hold, using
    ''' strServer7, Server7Type, RndS7 and LogS7.
    ''' </summary>
    Private Sub Thread7PingIt()
        Dim intLocalPingMS As Integer

        Dim intLocalSpikeStatus As Integer
        Dim tmpServer, tmpServerType As String

        Dim blnRnS As Boolean

        blnRnS = My.Settings.RndS7

        While True

            'Use a dummy server to not confuse the listboxes at system error
            tmpServer = strServer7
            intLocalSpikeStatus = intPingMS7

            Try
                tmpServerType = My.Settings.Server7Type


                If tmpServerType = "HTTP" Then
                    intLocalPingMS = checkURL(tmpServer, blnRnS, 7)
                ElseIf tmpServerType = "ICMP" Then
                    intLocalPingMS = pingServer(tmpServer, blnRnS)
                ElseIf tmpServerType = "AGENT" Then
                    ' Needs arrAgentData to have an upper bound of at least 7; a shorter array
                    ' raises an exception that is caught as -2 for this pass.
                    intLocalPingMS = arrAgentData(7)
                Else
                    intLocalPingMS = -3
                End If


                Thread.Sleep(My.Settings.TestInterval)
            Catch ex As Exception
                intLocalPingMS = -2
            Finally

                If intLocalPingMS = -1 Then
                    intLocalSpikeStatus = -1
                ElseIf intLocalPingMS > -1 Then
                    intLocalSpikeStatus = 1
                Else
                    intLocalSpikeStatus = 0
                End If


                ' Both SaveLog and LogS7 must be set for any logging on slot 7.
                If My.Settings.SaveLog And My.Settings.LogS7 Then

                    If My.Settings.LogSpikes Then
                        If arrLastStatus(7) <> intLocalSpikeStatus Then
                            AddToLog(tmpServer, intLocalPingMS)
                        End If
                        arrLastStatus(7) = intLocalSpikeStatus
                    Else

                        If intLocalSpikeStatus = -1 Then
                            If arrFailedTimes(7) > My.Settings.LogFailedTimes Then
                                If arrLastStatus(7) <> intLocalSpikeStatus Then
                                    AddToLog(tmpServer, intLocalPingMS)
                                End If
                                arrLastStatus(7) = intLocalSpikeStatus
                            End If
                        Else

                            If arrLastStatus(7) <> intLocalSpikeStatus Then
                                AddToLog(tmpServer, intLocalPingMS)
                            End If
                            arrLastStatus(7) = intLocalSpikeStatus
                        End If

                    End If

                End If

                ' Publishes the result as in the other slots; it is the only write to intPingMS7.
                intPingMS7 = intLocalPingMS
            End Try

        End While

    End Sub

#End Region


End Class
